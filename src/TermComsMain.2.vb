' Builds the form's starting state and its text box lookup table, and releases its designer
' components when the form is disposed.
Option Strict Off

Imports System.Data.OleDb

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.draw
Imports System.Windows.Forms.ListViewItem
Imports MySql.Data.MySqlClient

Partial Public Class TermComsMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        idleSec = 0
        acT = New accountTransfers()
        ' The array has fourteen slots (0 to 13); only slots 1 to 13 are filled below, so index 0
        ' stays Nothing.
        box = New System.Windows.Forms.TextBox(13) {}
        tk = New IBN.Tracks()
        trk = String.Empty
        tdx = 0
        stx = 0
        ShowVens = False
        InitializeComponent()
        ' These assignments must follow InitializeComponent, since b1 to b13 are Nothing until it
        ' creates them.
        box(1) = b1
        box(2) = b2
        box(3) = b3
        box(4) = b4
        box(5) = b5
        box(6) = b6
        box(7) = b7
        box(8) = b8
        box(9) = b9
        box(10) = b10
        box(11) = b11
        box(12) = b12
        box(13) = b13
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit dispose; the base call runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
