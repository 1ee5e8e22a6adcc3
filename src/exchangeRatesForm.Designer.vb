<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class exchangeRatesForm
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
        Me.labCurrency = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labExr = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labExz = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labExy = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "CURRENCY"
        '
        'labCurrency
        '
        Me.labCurrency.Location = New System.Drawing.Point(140, 15)
        Me.labCurrency.Name = "labCurrency"
        Me.labCurrency.Size = New System.Drawing.Size(140, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "EXR"
        '
        'labExr
        '
        Me.labExr.Location = New System.Drawing.Point(140, 40)
        Me.labExr.Name = "labExr"
        Me.labExr.Size = New System.Drawing.Size(140, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "EXZ"
        '
        'labExz
        '
        Me.labExz.Location = New System.Drawing.Point(140, 65)
        Me.labExz.Name = "labExz"
        Me.labExz.Size = New System.Drawing.Size(140, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "EXY (US DOLLAR)"
        '
        'labExy
        '
        Me.labExy.Location = New System.Drawing.Point(140, 90)
        Me.labExy.Name = "labExy"
        Me.labExy.Size = New System.Drawing.Size(140, 20)
        '
        'exchangeRatesForm
        '
        Me.ClientSize = New System.Drawing.Size(300, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labCurrency)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labExr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labExz)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.labExy)
        Me.Name = "exchangeRatesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EXCHANGE RATES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labCurrency As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labExr As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labExz As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labExy As System.Windows.Forms.Label
End Class
