<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SndMsg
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
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.labResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(12, 12)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(396, 130)
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(12, 150)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(120, 30)
        Me.btnSend.Text = "SEND"
        '
        'labResult
        '
        Me.labResult.Location = New System.Drawing.Point(12, 190)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(396, 24)
        Me.txtMessage.Multiline = True
        '
        'SndMsg
        '
        Me.ClientSize = New System.Drawing.Size(420, 230)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.labResult)
        Me.Name = "SndMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SEND MESSAGE"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
