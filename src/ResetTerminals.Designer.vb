<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetTerminals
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
        Me.lstVenues = New System.Windows.Forms.CheckedListBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lstVenues
        '
        Me.lstVenues.Location = New System.Drawing.Point(12, 12)
        Me.lstVenues.Name = "lstVenues"
        Me.lstVenues.Size = New System.Drawing.Size(396, 150)
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(12, 170)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(120, 30)
        Me.btnReset.Text = "RESET"
        '
        'lstResults
        '
        Me.lstResults.Location = New System.Drawing.Point(12, 210)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(396, 108)
        Me.lstVenues.CheckOnClick = True
        '
        'ResetTerminals
        '
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.lstVenues)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lstResults)
        Me.Name = "ResetTerminals"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RESET TERMINALS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lstVenues As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lstResults As System.Windows.Forms.ListBox
End Class
