Imports System.Net
Imports System.Reflection

''' <summary>
''' Starts the program's main form against the wager host stand-in, run in this process on fresh
''' seed data, and answers its modal prompts the way a user does, in the order they are queued.
''' </summary>
Public Class Harness
    Implements IDisposable

    Private Shared host As Program.Listener
    Public Main As TermComsMain
    ''' <summary>The text of every prompt shown, in order.</summary>
    Public ReadOnly Prompts As New List(Of String)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private WithEvents pump As New Timer With {.Interval = 30}

    Public Shared ReadOnly Property Data As Store
        Get
            Return host.Data
        End Get
    End Property

    Public Sub New(Optional cmy As String = "IBN", Optional usr As String = "manager", Optional pss As String = "secret1")
        If host Is Nothing Then
            host = New Program.Listener(Nothing, 18765)
            Dim t As New Threading.Thread(AddressOf host.Run) With {.IsBackground = True}
            t.Start()
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", 18765)
        End If
        host.Data = Store.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))
        Global.TermComsDORLERIA.My.MySettings.Default.reportMode = "0"
        pump.Start()
        If cmy Is Nothing Then Exit Sub
        Login(cmy, usr, pss)
        Start()
    End Sub

    ''' <summary>Creates and shows the main window, whose Load asks for the login.</summary>
    Public Sub Start()
        Main = New TermComsMain()
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Login(cmy As String, usr As String, pss As String)
        Answer(Of Question)(Sub(q)
                                q.txtComm.Text = cmy
                                q.txtUser.Text = usr
                                q.txtPass.Text = pss
                                q.btnOK.PerformClick()
                            End Sub)
    End Sub

    ''' <summary>OK or Yes.</summary>
    Public Sub Yes()
        Answer(Of Question)(Sub(q) q.btnOK.PerformClick())
    End Sub

    ''' <summary>Cancel or No.</summary>
    Public Sub No()
        Answer(Of Question)(Sub(q) q.btnCancel.PerformClick())
    End Sub

    Public Sub Type(text As String)
        Answer(Of Question)(Sub(q)
                                q.txtText.Text = text
                                q.btnOK.PerformClick()
                            End Sub)
    End Sub

    Public Sub Dates(start As String, finish As String)
        Answer(Of Calendar)(Sub(c)
                                c.dtpStart.Value = Date.Parse(start)
                                c.dtpEnd.Value = Date.Parse(finish)
                                c.btnOK.PerformClick()
                            End Sub)
    End Sub

    Public Sub Answer(Of T As Form)(act As Action(Of T))
        answers.Enqueue(Sub(f) act(DirectCast(f, T)))
    End Sub

    Private Sub pump_Tick(sender As Object, e As EventArgs) Handles pump.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then
                If TypeOf f Is Question Then Prompts.Add(DirectCast(f, Question).labText.Text.Replace(vbCrLf, "|"))
                If answers.Count = 0 Then
                    f.DialogResult = DialogResult.Cancel
                    Throw New InvalidOperationException("unanswered prompt " & f.Text)
                End If
                answers.Dequeue()(f)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Every answer queued was given.</summary>
    Public Sub AssertAnswered()
        Assert.Empty(answers)
    End Sub

    ''' <summary>Clicks a button, list or box as the mouse would, through its Click event.</summary>
    Public Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Shared Sub Key(c As Control, ch As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(ch)})
    End Sub

    Public Shared Sub KeyDown(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>The label's text, wrapped to its width, is no taller than the label.</summary>
    Public Shared Function Fits(l As Label) As Boolean
        Return TextRenderer.MeasureText(l.Text, l.Font, New Drawing.Size(l.Width, 0), TextFormatFlags.WordBreak).Height <= l.Height
    End Function

    ''' <summary>Selects the list row with that text and clicks it.</summary>
    Public Sub Pick(list As ListBox, text As String)
        list.SelectedIndex = list.Items.IndexOf(text)
        Click(list)
    End Sub

    Public Sub Pick(list As ListView, text As String)
        list.SelectedItems.Clear()
        For Each it As ListViewItem In list.Items
            If it.Text = text Then it.Selected = True
        Next
        Click(list)
    End Sub

    ''' <summary>Organization, group and venue, as a user clicks them.</summary>
    Public Sub SelectVenue(o As String, Optional g As String = Nothing, Optional v As String = Nothing)
        Pick(Main.lstOrg, o)
        If g IsNot Nothing Then Pick(Main.lstGrp, g)
        If v IsNot Nothing Then Pick(Main.lstVen, v)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        pump.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Main Then f.Dispose()
        Next
        Main.Dispose()
    End Sub
End Class
