<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DORLERIAFormats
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
        Me.btnAccountActivity = New System.Windows.Forms.Button()
        Me.labError = New System.Windows.Forms.Label()
        Me.btnAccountDetail = New System.Windows.Forms.Button()
        Me.lstZipFiles = New System.Windows.Forms.ListView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnAccountActivity
        '
        Me.btnAccountActivity.BackColor = System.Drawing.Color.LightGray
        Me.btnAccountActivity.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnAccountActivity.FlatAppearance.BorderSize = 0
        Me.btnAccountActivity.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.btnAccountActivity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccountActivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAccountActivity.ForeColor = System.Drawing.Color.Black
        Me.btnAccountActivity.Location = New System.Drawing.Point(12, 44)
        Me.btnAccountActivity.Name = "btnAccountActivity"
        Me.btnAccountActivity.Size = New System.Drawing.Size(143, 33)
        Me.btnAccountActivity.TabIndex = 385
        Me.btnAccountActivity.Text = "ACCOUNT ACTIVITY"
        Me.btnAccountActivity.UseVisualStyleBackColor = False
        '
        'labError
        '
        Me.labError.AutoSize = True
        Me.labError.Location = New System.Drawing.Point(21, 9)
        Me.labError.Name = "labError"
        Me.labError.Size = New System.Drawing.Size(39, 13)
        Me.labError.TabIndex = 386
        Me.labError.Text = "Label1"
        '
        'btnAccountDetail
        '
        Me.btnAccountDetail.BackColor = System.Drawing.Color.LightGray
        Me.btnAccountDetail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnAccountDetail.FlatAppearance.BorderSize = 0
        Me.btnAccountDetail.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.btnAccountDetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccountDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAccountDetail.ForeColor = System.Drawing.Color.Black
        Me.btnAccountDetail.Location = New System.Drawing.Point(12, 83)
        Me.btnAccountDetail.Name = "btnAccountDetail"
        Me.btnAccountDetail.Size = New System.Drawing.Size(143, 33)
        Me.btnAccountDetail.TabIndex = 387
        Me.btnAccountDetail.Text = "ACCOUNT DETAIL"
        Me.btnAccountDetail.UseVisualStyleBackColor = False
        '
        'lstZipFiles
        '
        Me.lstZipFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstZipFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstZipFiles.Location = New System.Drawing.Point(482, 12)
        Me.lstZipFiles.Name = "lstZipFiles"
        Me.lstZipFiles.Size = New System.Drawing.Size(358, 332)
        Me.lstZipFiles.TabIndex = 388
        Me.lstZipFiles.UseCompatibleStateImageBehavior = False
        Me.lstZipFiles.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(283, 311)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(193, 33)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = "DOWNLOAD  SELECTED XML"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 300
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(283, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(193, 33)
        Me.Button2.TabIndex = 390
        Me.Button2.Text = "POPULATE LIST"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(280, 348)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 20)
        Me.Label1.TabIndex = 391
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DORLERIAFormats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 377)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lstZipFiles)
        Me.Controls.Add(Me.btnAccountDetail)
        Me.Controls.Add(Me.labError)
        Me.Controls.Add(Me.btnAccountActivity)
        Me.Name = "DORLERIAFormats"
        Me.Text = "LanraRo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAccountActivity As System.Windows.Forms.Button
    Friend WithEvents labError As System.Windows.Forms.Label
    Friend WithEvents btnAccountDetail As System.Windows.Forms.Button
    Friend WithEvents lstZipFiles As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
