<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formTellerLogin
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
        Me.lstVenues = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPin = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.labResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lstVenues
        '
        Me.lstVenues.Location = New System.Drawing.Point(12, 12)
        Me.lstVenues.Name = "lstVenues"
        Me.lstVenues.Size = New System.Drawing.Size(180, 180)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(205, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "ACCOUNT"
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(290, 12)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(118, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(205, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "PIN"
        '
        'txtPin
        '
        Me.txtPin.Location = New System.Drawing.Point(290, 42)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.Size = New System.Drawing.Size(118, 20)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(290, 75)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(118, 30)
        Me.btnSave.Text = "SAVE"
        '
        'labResult
        '
        Me.labResult.Location = New System.Drawing.Point(12, 200)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(396, 24)
        '
        'formTellerLogin
        '
        Me.ClientSize = New System.Drawing.Size(420, 240)
        Me.Controls.Add(Me.lstVenues)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAccount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPin)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.labResult)
        Me.Name = "formTellerLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SETUP TELLER"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lstVenues As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
