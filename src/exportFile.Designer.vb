<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class exportFile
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
        Me.btnExport = New System.Windows.Forms.Button()
        Me.labResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(12, 12)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(120, 30)
        Me.btnExport.Text = "EXPORT"
        '
        'labResult
        '
        Me.labResult.Location = New System.Drawing.Point(12, 50)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(396, 50)
        '
        'exportFile
        '
        Me.ClientSize = New System.Drawing.Size(420, 110)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.labResult)
        Me.Name = "exportFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EXPORT TRANSACTIONS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
