<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Question
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labText = New System.Windows.Forms.Label()
        Me.pnlLogin = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtComm = New System.Windows.Forms.TextBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlLogin.SuspendLayout()
        Me.SuspendLayout()
        '
        'labText
        '
        Me.labText.Location = New System.Drawing.Point(12, 9)
        Me.labText.Size = New System.Drawing.Size(336, 160)
        Me.labText.UseMnemonic = False
        Me.labText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogin
        '
        Me.pnlLogin.Controls.Add(Me.Label1)
        Me.pnlLogin.Controls.Add(Me.txtComm)
        Me.pnlLogin.Controls.Add(Me.Label2)
        Me.pnlLogin.Controls.Add(Me.txtUser)
        Me.pnlLogin.Controls.Add(Me.Label3)
        Me.pnlLogin.Controls.Add(Me.txtPass)
        Me.pnlLogin.Location = New System.Drawing.Point(12, 172)
        Me.pnlLogin.Size = New System.Drawing.Size(336, 84)
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "COMMUNITY"
        Me.txtComm.Location = New System.Drawing.Point(110, 0)
        Me.txtComm.Size = New System.Drawing.Size(220, 20)
        Me.Label2.Location = New System.Drawing.Point(0, 31)
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "USER"
        Me.txtUser.Location = New System.Drawing.Point(110, 28)
        Me.txtUser.Size = New System.Drawing.Size(220, 20)
        Me.Label3.Location = New System.Drawing.Point(0, 59)
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "PASSWORD"
        Me.txtPass.Location = New System.Drawing.Point(110, 56)
        Me.txtPass.Size = New System.Drawing.Size(220, 20)
        Me.txtPass.UseSystemPasswordChar = True
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(12, 200)
        Me.txtText.Size = New System.Drawing.Size(336, 20)
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(60, 266)
        Me.btnOK.Size = New System.Drawing.Size(110, 30)
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(190, 266)
        Me.btnCancel.Size = New System.Drawing.Size(110, 30)
        '
        'Question
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(360, 308)
        Me.Controls.Add(Me.labText)
        Me.Controls.Add(Me.pnlLogin)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Question"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlLogin.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents labText As System.Windows.Forms.Label
    Friend WithEvents pnlLogin As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtComm As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
