Public Class StartTests
    <Fact>
    Public Sub MainFormIsCreatedAndVenueBoxesAnswerToTheirTags()
        Dim app As New Global.TermComsDORLERIA.My.MyApplication()
        GetType(Global.TermComsDORLERIA.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As TermComsMain = Assert.IsType(Of TermComsMain)(GetType(Global.TermComsDORLERIA.My.MyApplication).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app))
        main.b7.Text = ""
        Harness.Key(main.b7, Chr(13))
        Assert.Equal("0", main.b7.Text)
        main.b3.Text = "north bar"
        Harness.Key(main.b3, Chr(13))
        Assert.Equal("North Bar", main.b3.Text)
        main.Dispose()
    End Sub
End Class
