<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.myL = New System.Windows.Forms.PictureBox
        Me.myR = New System.Windows.Forms.PictureBox
        Me.btnMove1 = New System.Windows.Forms.Button
        Me.BtnMove2 = New System.Windows.Forms.Button
        Me.btnMove3 = New System.Windows.Forms.Button
        Me.BtnMove4 = New System.Windows.Forms.Button
        CType(Me.myL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'myL
        '
        Me.myL.Location = New System.Drawing.Point(8, 8)
        Me.myL.Name = "myL"
        Me.myL.Size = New System.Drawing.Size(80, 100)
        Me.myL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myL.TabStop = False
        '
        'myR
        '
        Me.myR.Location = New System.Drawing.Point(261, 8)
        Me.myR.Name = "myR"
        Me.myR.Size = New System.Drawing.Size(80, 100)
        Me.myR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myR.TabStop = False
        '
        'btnMove1
        '
        Me.btnMove1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMove1.Location = New System.Drawing.Point(96, 20)
        Me.btnMove1.Name = "btnMove1"
        Me.btnMove1.Size = New System.Drawing.Size(76, 24)
        Me.btnMove1.TabIndex = 0
        Me.btnMove1.Text = "← 1本"
        Me.btnMove1.UseVisualStyleBackColor = True
        '
        'BtnMove2
        '
        Me.BtnMove2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMove2.Location = New System.Drawing.Point(96, 56)
        Me.BtnMove2.Name = "BtnMove2"
        Me.BtnMove2.Size = New System.Drawing.Size(76, 24)
        Me.BtnMove2.TabIndex = 1
        Me.BtnMove2.Text = "← 2本"
        Me.BtnMove2.UseVisualStyleBackColor = True
        '
        'btnMove3
        '
        Me.btnMove3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMove3.Location = New System.Drawing.Point(176, 20)
        Me.btnMove3.Name = "btnMove3"
        Me.btnMove3.Size = New System.Drawing.Size(76, 24)
        Me.btnMove3.TabIndex = 2
        Me.btnMove3.Text = "1本 →"
        Me.btnMove3.UseVisualStyleBackColor = True
        '
        'BtnMove4
        '
        Me.BtnMove4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMove4.Location = New System.Drawing.Point(176, 56)
        Me.BtnMove4.Name = "BtnMove4"
        Me.BtnMove4.Size = New System.Drawing.Size(76, 24)
        Me.BtnMove4.TabIndex = 3
        Me.BtnMove4.Text = "2本 →"
        Me.BtnMove4.UseVisualStyleBackColor = True
        '
        'myForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(349, 116)
        Me.Controls.Add(Me.BtnMove4)
        Me.Controls.Add(Me.btnMove3)
        Me.Controls.Add(Me.BtnMove2)
        Me.Controls.Add(Me.btnMove1)
        Me.Controls.Add(Me.myR)
        Me.Controls.Add(Me.myL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "myForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.myL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents myL As System.Windows.Forms.PictureBox
    Friend WithEvents myR As System.Windows.Forms.PictureBox
    Friend WithEvents btnMove1 As System.Windows.Forms.Button
    Friend WithEvents BtnMove2 As System.Windows.Forms.Button
    Friend WithEvents btnMove3 As System.Windows.Forms.Button
    Friend WithEvents BtnMove4 As System.Windows.Forms.Button
End Class
