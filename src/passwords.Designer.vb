<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class passwords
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
        Me.lstPasswords = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'lstPasswords
        '
        Me.lstPasswords.Location = New System.Drawing.Point(12, 12)
        Me.lstPasswords.Name = "lstPasswords"
        Me.lstPasswords.Size = New System.Drawing.Size(436, 296)
        Me.lstPasswords.View = System.Windows.Forms.View.Details
        Me.lstPasswords.Columns.Add("LID", 80)
        Me.lstPasswords.Columns.Add("VENUE", 160)
        Me.lstPasswords.Columns.Add("ACCOUNT", 110)
        Me.lstPasswords.Columns.Add("PIN", 70)
        '
        'passwords
        '
        Me.ClientSize = New System.Drawing.Size(460, 320)
        Me.Controls.Add(Me.lstPasswords)
        Me.Name = "passwords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PASSWORDS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lstPasswords As System.Windows.Forms.ListView
End Class
