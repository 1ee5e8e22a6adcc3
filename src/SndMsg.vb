''' <summary>Sends a message to the terminals of the main window's selection; blank organization and
''' group and lid 0 reach the whole community.</summary>
Public Class SndMsg
    Private Sub SndMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtMessage.Text = My.Settings.messageText
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If txtMessage.Text.Trim = "" Then
            labResult.Text = "ENTER A MESSAGE"
            Exit Sub
        End If
        labResult.Text = wsd.SendMessage(CmyName, org, grp, lid, txtMessage.Text)
        My.Settings.messageText = txtMessage.Text
    End Sub
End Class
