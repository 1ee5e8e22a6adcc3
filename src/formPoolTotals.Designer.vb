<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPoolTotals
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
        Me.labRace = New System.Windows.Forms.Label()
        Me.lstPools = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'labRace
        '
        Me.labRace.Location = New System.Drawing.Point(12, 12)
        Me.labRace.Name = "labRace"
        Me.labRace.Size = New System.Drawing.Size(336, 20)
        '
        'lstPools
        '
        Me.lstPools.Location = New System.Drawing.Point(12, 36)
        Me.lstPools.Name = "lstPools"
        Me.lstPools.Size = New System.Drawing.Size(336, 172)
        Me.lstPools.View = System.Windows.Forms.View.Details
        Me.lstPools.Columns.Add("BET TYPE", 120)
        Me.lstPools.Columns.Add("TICKETS", 80)
        Me.lstPools.Columns.Add("AMOUNT", 110)
        '
        'formPoolTotals
        '
        Me.ClientSize = New System.Drawing.Size(360, 220)
        Me.Controls.Add(Me.labRace)
        Me.Controls.Add(Me.lstPools)
        Me.Name = "formPoolTotals"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "POOL TOTALS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents labRace As System.Windows.Forms.Label
    Friend WithEvents lstPools As System.Windows.Forms.ListView
End Class
