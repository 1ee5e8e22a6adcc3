''' <summary>
''' The modal prompt. Mode 0 asks community, user and password; mode 2 asks one text; mode 3 shows
''' the text with OK; mode 4 asks Yes or No.
''' </summary>
Public Class Question
    Public commOut As String = ""
    Public userOut As String = ""
    Public passOut As String = ""
    Public textOut As String = ""

    ''' <summary>The title is the caption and '|' in text starts a new line. Returns True on OK or Yes.</summary>
    Public Function message(mode As Integer, title As String, text As String) As Boolean
        Me.Text = title
        labText.Text = text.Replace("|", vbCrLf)
        pnlLogin.Visible = (mode = 0)
        txtText.Visible = (mode = 2)
        txtText.Text = ""
        txtPass.Text = ""
        btnCancel.Visible = (mode <> 3)
        btnOK.Text = If(mode = 4, "YES", "OK")
        btnCancel.Text = If(mode = 4, "NO", "CANCEL")
        Dim ok As Boolean = (ShowDialog() = DialogResult.OK)
        commOut = txtComm.Text
        userOut = txtUser.Text
        passOut = txtPass.Text
        textOut = txtText.Text
        Return ok
    End Function
End Class
