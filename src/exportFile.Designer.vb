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
        Me.labFolder = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.labResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'labFolder
        '
        Me.labFolder.Location = New System.Drawing.Point(12, 15)
        Me.labFolder.Size = New System.Drawing.Size(60, 20)
        Me.labFolder.Text = "FOLDER"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(72, 12)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(336, 20)
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(12, 42)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(120, 30)
        Me.btnExport.Text = "EXPORT"
        '
        'labResult
        '
        Me.labResult.Location = New System.Drawing.Point(12, 80)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(396, 50)
        '
        'exportFile
        '
        Me.ClientSize = New System.Drawing.Size(420, 140)
        Me.Controls.Add(Me.labFolder)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.labResult)
        Me.Name = "exportFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EXPORT TRANSACTIONS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents labFolder As System.Windows.Forms.Label
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
