<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class taxRatesForm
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
        Me.labWinTax = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labSalesTax = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 20)
        Me.Label1.Text = "WINNING TAX"
        '
        'labWinTax
        '
        Me.labWinTax.Location = New System.Drawing.Point(160, 15)
        Me.labWinTax.Name = "labWinTax"
        Me.labWinTax.Size = New System.Drawing.Size(120, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 20)
        Me.Label2.Text = "SALES TAX"
        '
        'labSalesTax
        '
        Me.labSalesTax.Location = New System.Drawing.Point(160, 45)
        Me.labSalesTax.Name = "labSalesTax"
        Me.labSalesTax.Size = New System.Drawing.Size(120, 20)
        '
        'taxRatesForm
        '
        Me.ClientSize = New System.Drawing.Size(300, 90)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labWinTax)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labSalesTax)
        Me.Name = "taxRatesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TAX RATES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labWinTax As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labSalesTax As System.Windows.Forms.Label
End Class
