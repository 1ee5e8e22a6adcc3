<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Results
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numRace = New System.Windows.Forms.NumericUpDown()
        Me.labTrack = New System.Windows.Forms.Label()
        Me.labResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "RACE"
        '
        'numRace
        '
        Me.numRace.Location = New System.Drawing.Point(80, 12)
        Me.numRace.Name = "numRace"
        Me.numRace.Size = New System.Drawing.Size(80, 20)
        '
        'labTrack
        '
        Me.labTrack.Location = New System.Drawing.Point(170, 15)
        Me.labTrack.Name = "labTrack"
        Me.labTrack.Size = New System.Drawing.Size(238, 20)
        '
        'labResult
        '
        Me.labResult.Location = New System.Drawing.Point(12, 45)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(396, 90)
        '
        'Results
        '
        Me.ClientSize = New System.Drawing.Size(420, 150)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numRace)
        Me.Controls.Add(Me.labTrack)
        Me.Controls.Add(Me.labResult)
        Me.Name = "Results"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RESULTS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numRace As System.Windows.Forms.NumericUpDown
    Friend WithEvents labTrack As System.Windows.Forms.Label
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
