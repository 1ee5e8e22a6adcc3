Public Class StartTests
    <Fact>
    Public Sub MainFormIsCreatedAndVenueBoxesAnswerToTheirTags()
        Using h As New Harness(Nothing)
            Dim app As New Global.TermComsDORLERIA.My.MyApplication()
            GetType(Global.TermComsDORLERIA.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
            Dim main As TermComsMain = Assert.IsType(Of TermComsMain)(GetType(Global.TermComsDORLERIA.My.MyApplication).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app))
            h.Main = main
            main.b7.Text = ""
            Harness.Key(main.b7, Chr(13))
            Assert.Equal("0", main.b7.Text)
            main.b3.Text = "north bar"
            Harness.Key(main.b3, Chr(13))
            Assert.Equal("North Bar", main.b3.Text)
            ' SAVE with an empty LID throws in UpdateVenue; the message loop hands what a handler leaves
            ' to My.Application's OnUnhandledException, which shows it and lets the program go on.
            Dim ex As Exception = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() Harness.Click(main.btnSave)).InnerException
            Dim shown As String = Nothing
            ' Mono's message box takes no answer on the pump's first look at it: OK is pressed on the next.
            h.Answer(Of Form)(Sub(f) shown = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
            h.Answer(Of Form)(Sub(f) f.Controls.OfType(Of Button).Single().PerformClick())
            Dim args As New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, ex)
            GetType(Global.TermComsDORLERIA.My.MyApplication).GetMethod("OnUnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, {args})
            Assert.Equal("Input string was not in a correct format.", shown)
            Assert.False(args.ExitApplication)
            h.AssertAnswered()
        End Using
    End Sub
End Class
