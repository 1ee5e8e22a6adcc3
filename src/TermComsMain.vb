' Declares the state of a Windows Forms window: private references to helper objects and a
' DataSet, plus the form's labels, buttons, text boxes, list view, panels and timers as WithEvents
' fields. Because the class is Partial, these fields are shared with every other part of
' TermComsMain. Importing System.IO.Stream, a class, brings its shared members into scope
' unqualified.
Imports System.IO.Stream
Imports System.Deployment
Imports System.Deployment.Application
Imports System.Web

Partial Public Class TermComsMain
    Inherits System.Windows.Forms.Form
    Private _inactiveTimeRetriever As cIdleTime
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Private idleSec As Integer
    Private acT As accountTransfers
    ''' <summary>
    ''' An array field is Nothing until it is assigned or ReDim'd, so indexing it earlier throws
    ''' NullReferenceException.
    ''' </summary>
    Private box() As TextBox
    Private tk As IBN.Tracks
    Private exp As exportFile
    ''' <summary>
    ''' A String field starts as Nothing, not an empty string, so string checks on it must allow for
    ''' Nothing.
    ''' </summary>
    Private trk As String
    Private tdx As Integer

    Private pnt As Reports
    Private pot As SetPots
    Private msg As SndMsg
    Private exchRates As exchangeRatesForm
    Private taxRates As taxRatesForm
    Private stx As Integer
    Private rat As ResetTerminals
    Private ds As System.Data.DataSet
    ''' <summary>
    ''' Public, so code outside the form can read or set it; it starts as False.
    ''' </summary>
    Public ShowVens As Boolean

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves every handler bound
    ''' through a Handles clause from the old instance to the new one.
    ''' </summary>
    Friend WithEvents labTxt As System.Windows.Forms.Label
    Friend WithEvents btnResetTerminals As System.Windows.Forms.Button
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents btnPasswords As System.Windows.Forms.Button
    Friend WithEvents grpTools As System.Windows.Forms.GroupBox
    Friend WithEvents lstCids As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnResetProgram As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.TextBox
    Friend WithEvents b12 As System.Windows.Forms.TextBox
    Friend WithEvents b11 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteGroup As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteVenue As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.TextBox
    Friend WithEvents btnAddVenue As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents b8 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b3 As System.Windows.Forms.TextBox
    Friend WithEvents b7 As System.Windows.Forms.TextBox
    Friend WithEvents btnAddGroup As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.TextBox
    Friend WithEvents b4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents b2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents b1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents SB As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents idleTimer As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents balanceTimer As System.Windows.Forms.Timer
    Friend WithEvents btnPoolTotals As System.Windows.Forms.Button
    Friend WithEvents InactivityTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A Windows Forms Timer built with this container as its constructor argument is added to it
    ''' and is disposed when the container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlReports As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkDollar As System.Windows.Forms.CheckBox
End Class
