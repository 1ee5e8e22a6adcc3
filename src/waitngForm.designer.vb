<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class waitngForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labWaitMessage = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'labWaitMessage
        '
        Me.labWaitMessage.Location = New System.Drawing.Point(25, 29)
        Me.labWaitMessage.Name = "labWaitMessage"
        Me.labWaitMessage.Size = New System.Drawing.Size(293, 20)
        Me.labWaitMessage.TabIndex = 0
        Me.labWaitMessage.Text = "DOWNLOADING REPORT PLEASE WAIT.."
        Me.labWaitMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'waitngForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 77)
        Me.ControlBox = False
        Me.Controls.Add(Me.labWaitMessage)
        Me.Name = "waitngForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labWaitMessage As System.Windows.Forms.Label
End Class
