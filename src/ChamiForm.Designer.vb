<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamiForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChamiForm))
        Me.ChamiMouth = New System.Windows.Forms.PictureBox
        Me.ChamiMouth1 = New System.Windows.Forms.PictureBox
        Me.ChamiMouth2 = New System.Windows.Forms.PictureBox
        Me.ChamiMouth3 = New System.Windows.Forms.PictureBox
        Me.ChamiRH = New System.Windows.Forms.PictureBox
        Me.ChamiLH = New System.Windows.Forms.PictureBox
        Me.RH0 = New System.Windows.Forms.PictureBox
        Me.LH0 = New System.Windows.Forms.PictureBox
        Me.LH1 = New System.Windows.Forms.PictureBox
        Me.RH1 = New System.Windows.Forms.PictureBox
        Me.LH2 = New System.Windows.Forms.PictureBox
        Me.RH2 = New System.Windows.Forms.PictureBox
        Me.LH3 = New System.Windows.Forms.PictureBox
        Me.RH3 = New System.Windows.Forms.PictureBox
        Me.LH5 = New System.Windows.Forms.PictureBox
        Me.RH5 = New System.Windows.Forms.PictureBox
        Me.LH4 = New System.Windows.Forms.PictureBox
        Me.RH4 = New System.Windows.Forms.PictureBox
        Me.btnAttackLR = New System.Windows.Forms.Button
        Me.btnAttackRL = New System.Windows.Forms.Button
        Me.btnAttackRR = New System.Windows.Forms.Button
        Me.btnAttackLL = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BlinkBox = New System.Windows.Forms.PictureBox
        CType(Me.ChamiMouth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChamiMouth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChamiMouth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChamiMouth3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChamiRH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChamiLH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlinkBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChamiMouth
        '
        Me.ChamiMouth.BackColor = System.Drawing.Color.Transparent
        Me.ChamiMouth.Location = New System.Drawing.Point(92, 131)
        Me.ChamiMouth.Name = "ChamiMouth"
        Me.ChamiMouth.Size = New System.Drawing.Size(60, 20)
        Me.ChamiMouth.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiMouth.TabIndex = 0
        Me.ChamiMouth.TabStop = False
        '
        'ChamiMouth1
        '
        Me.ChamiMouth1.Image = CType(resources.GetObject("ChamiMouth1.Image"), System.Drawing.Image)
        Me.ChamiMouth1.Location = New System.Drawing.Point(504, 8)
        Me.ChamiMouth1.Name = "ChamiMouth1"
        Me.ChamiMouth1.Size = New System.Drawing.Size(60, 20)
        Me.ChamiMouth1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiMouth1.TabIndex = 1
        Me.ChamiMouth1.TabStop = False
        '
        'ChamiMouth2
        '
        Me.ChamiMouth2.Image = CType(resources.GetObject("ChamiMouth2.Image"), System.Drawing.Image)
        Me.ChamiMouth2.Location = New System.Drawing.Point(504, 36)
        Me.ChamiMouth2.Name = "ChamiMouth2"
        Me.ChamiMouth2.Size = New System.Drawing.Size(60, 20)
        Me.ChamiMouth2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiMouth2.TabIndex = 2
        Me.ChamiMouth2.TabStop = False
        '
        'ChamiMouth3
        '
        Me.ChamiMouth3.Image = CType(resources.GetObject("ChamiMouth3.Image"), System.Drawing.Image)
        Me.ChamiMouth3.Location = New System.Drawing.Point(504, 64)
        Me.ChamiMouth3.Name = "ChamiMouth3"
        Me.ChamiMouth3.Size = New System.Drawing.Size(60, 20)
        Me.ChamiMouth3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiMouth3.TabIndex = 3
        Me.ChamiMouth3.TabStop = False
        '
        'ChamiRH
        '
        Me.ChamiRH.BackColor = System.Drawing.Color.Transparent
        Me.ChamiRH.Location = New System.Drawing.Point(8, 155)
        Me.ChamiRH.Name = "ChamiRH"
        Me.ChamiRH.Size = New System.Drawing.Size(80, 100)
        Me.ChamiRH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiRH.TabIndex = 4
        Me.ChamiRH.TabStop = False
        '
        'ChamiLH
        '
        Me.ChamiLH.BackColor = System.Drawing.Color.Transparent
        Me.ChamiLH.Location = New System.Drawing.Point(168, 155)
        Me.ChamiLH.Name = "ChamiLH"
        Me.ChamiLH.Size = New System.Drawing.Size(80, 100)
        Me.ChamiLH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChamiLH.TabIndex = 5
        Me.ChamiLH.TabStop = False
        '
        'RH0
        '
        Me.RH0.BackColor = System.Drawing.Color.Transparent
        Me.RH0.Image = CType(resources.GetObject("RH0.Image"), System.Drawing.Image)
        Me.RH0.Location = New System.Drawing.Point(260, 4)
        Me.RH0.Name = "RH0"
        Me.RH0.Size = New System.Drawing.Size(80, 100)
        Me.RH0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH0.TabIndex = 6
        Me.RH0.TabStop = False
        '
        'LH0
        '
        Me.LH0.BackColor = System.Drawing.Color.Transparent
        Me.LH0.Image = CType(resources.GetObject("LH0.Image"), System.Drawing.Image)
        Me.LH0.Location = New System.Drawing.Point(344, 4)
        Me.LH0.Name = "LH0"
        Me.LH0.Size = New System.Drawing.Size(80, 100)
        Me.LH0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH0.TabIndex = 7
        Me.LH0.TabStop = False
        '
        'LH1
        '
        Me.LH1.BackColor = System.Drawing.Color.Transparent
        Me.LH1.Image = CType(resources.GetObject("LH1.Image"), System.Drawing.Image)
        Me.LH1.Location = New System.Drawing.Point(344, 64)
        Me.LH1.Name = "LH1"
        Me.LH1.Size = New System.Drawing.Size(80, 100)
        Me.LH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH1.TabIndex = 9
        Me.LH1.TabStop = False
        '
        'RH1
        '
        Me.RH1.BackColor = System.Drawing.Color.Transparent
        Me.RH1.Image = CType(resources.GetObject("RH1.Image"), System.Drawing.Image)
        Me.RH1.Location = New System.Drawing.Point(260, 64)
        Me.RH1.Name = "RH1"
        Me.RH1.Size = New System.Drawing.Size(80, 100)
        Me.RH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH1.TabIndex = 8
        Me.RH1.TabStop = False
        '
        'LH2
        '
        Me.LH2.BackColor = System.Drawing.Color.Transparent
        Me.LH2.Image = CType(resources.GetObject("LH2.Image"), System.Drawing.Image)
        Me.LH2.Location = New System.Drawing.Point(344, 116)
        Me.LH2.Name = "LH2"
        Me.LH2.Size = New System.Drawing.Size(80, 100)
        Me.LH2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH2.TabIndex = 11
        Me.LH2.TabStop = False
        '
        'RH2
        '
        Me.RH2.BackColor = System.Drawing.Color.Transparent
        Me.RH2.Image = CType(resources.GetObject("RH2.Image"), System.Drawing.Image)
        Me.RH2.Location = New System.Drawing.Point(260, 116)
        Me.RH2.Name = "RH2"
        Me.RH2.Size = New System.Drawing.Size(80, 100)
        Me.RH2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH2.TabIndex = 10
        Me.RH2.TabStop = False
        '
        'LH3
        '
        Me.LH3.BackColor = System.Drawing.Color.Transparent
        Me.LH3.Image = CType(resources.GetObject("LH3.Image"), System.Drawing.Image)
        Me.LH3.Location = New System.Drawing.Point(344, 172)
        Me.LH3.Name = "LH3"
        Me.LH3.Size = New System.Drawing.Size(80, 100)
        Me.LH3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH3.TabIndex = 13
        Me.LH3.TabStop = False
        '
        'RH3
        '
        Me.RH3.BackColor = System.Drawing.Color.Transparent
        Me.RH3.Image = CType(resources.GetObject("RH3.Image"), System.Drawing.Image)
        Me.RH3.Location = New System.Drawing.Point(260, 172)
        Me.RH3.Name = "RH3"
        Me.RH3.Size = New System.Drawing.Size(80, 100)
        Me.RH3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH3.TabIndex = 12
        Me.RH3.TabStop = False
        '
        'LH5
        '
        Me.LH5.BackColor = System.Drawing.Color.Transparent
        Me.LH5.Image = CType(resources.GetObject("LH5.Image"), System.Drawing.Image)
        Me.LH5.Location = New System.Drawing.Point(512, 168)
        Me.LH5.Name = "LH5"
        Me.LH5.Size = New System.Drawing.Size(80, 100)
        Me.LH5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH5.TabIndex = 17
        Me.LH5.TabStop = False
        '
        'RH5
        '
        Me.RH5.BackColor = System.Drawing.Color.Transparent
        Me.RH5.Image = CType(resources.GetObject("RH5.Image"), System.Drawing.Image)
        Me.RH5.Location = New System.Drawing.Point(428, 168)
        Me.RH5.Name = "RH5"
        Me.RH5.Size = New System.Drawing.Size(80, 100)
        Me.RH5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH5.TabIndex = 16
        Me.RH5.TabStop = False
        '
        'LH4
        '
        Me.LH4.BackColor = System.Drawing.Color.Transparent
        Me.LH4.Image = CType(resources.GetObject("LH4.Image"), System.Drawing.Image)
        Me.LH4.Location = New System.Drawing.Point(512, 112)
        Me.LH4.Name = "LH4"
        Me.LH4.Size = New System.Drawing.Size(80, 100)
        Me.LH4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LH4.TabIndex = 15
        Me.LH4.TabStop = False
        '
        'RH4
        '
        Me.RH4.BackColor = System.Drawing.Color.Transparent
        Me.RH4.Image = CType(resources.GetObject("RH4.Image"), System.Drawing.Image)
        Me.RH4.Location = New System.Drawing.Point(428, 112)
        Me.RH4.Name = "RH4"
        Me.RH4.Size = New System.Drawing.Size(80, 100)
        Me.RH4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RH4.TabIndex = 14
        Me.RH4.TabStop = False
        '
        'btnAttackLR
        '
        Me.btnAttackLR.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAttackLR.Location = New System.Drawing.Point(4, 324)
        Me.btnAttackLR.Name = "btnAttackLR"
        Me.btnAttackLR.Size = New System.Drawing.Size(90, 24)
        Me.btnAttackLR.TabIndex = 18
        Me.btnAttackLR.Text = "左手でこうげき"
        Me.btnAttackLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttackLR.UseVisualStyleBackColor = True
        '
        'btnAttackRL
        '
        Me.btnAttackRL.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAttackRL.Location = New System.Drawing.Point(152, 324)
        Me.btnAttackRL.Name = "btnAttackRL"
        Me.btnAttackRL.Size = New System.Drawing.Size(90, 24)
        Me.btnAttackRL.TabIndex = 19
        Me.btnAttackRL.Text = "右手でこうげき"
        Me.btnAttackRL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAttackRL.UseVisualStyleBackColor = True
        '
        'btnAttackRR
        '
        Me.btnAttackRR.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAttackRR.Location = New System.Drawing.Point(24, 348)
        Me.btnAttackRR.Name = "btnAttackRR"
        Me.btnAttackRR.Size = New System.Drawing.Size(90, 24)
        Me.btnAttackRR.TabIndex = 20
        Me.btnAttackRR.Text = "右手でこうげき"
        Me.btnAttackRR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttackRR.UseVisualStyleBackColor = True
        '
        'btnAttackLL
        '
        Me.btnAttackLL.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAttackLL.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAttackLL.Location = New System.Drawing.Point(132, 348)
        Me.btnAttackLL.Name = "btnAttackLL"
        Me.btnAttackLL.Size = New System.Drawing.Size(90, 24)
        Me.btnAttackLL.TabIndex = 21
        Me.btnAttackLL.Text = "左手でこうげき"
        Me.btnAttackLL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAttackLL.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "↑"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(196, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "↑"
        '
        'BlinkBox
        '
        Me.BlinkBox.Image = CType(resources.GetObject("BlinkBox.Image"), System.Drawing.Image)
        Me.BlinkBox.Location = New System.Drawing.Point(424, 8)
        Me.BlinkBox.Name = "BlinkBox"
        Me.BlinkBox.Size = New System.Drawing.Size(80, 100)
        Me.BlinkBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BlinkBox.TabIndex = 24
        Me.BlinkBox.TabStop = False
        '
        'ChamiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(249, 376)
        Me.Controls.Add(Me.BlinkBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAttackLL)
        Me.Controls.Add(Me.btnAttackRR)
        Me.Controls.Add(Me.btnAttackRL)
        Me.Controls.Add(Me.btnAttackLR)
        Me.Controls.Add(Me.LH5)
        Me.Controls.Add(Me.RH5)
        Me.Controls.Add(Me.LH4)
        Me.Controls.Add(Me.RH4)
        Me.Controls.Add(Me.LH3)
        Me.Controls.Add(Me.RH3)
        Me.Controls.Add(Me.LH2)
        Me.Controls.Add(Me.RH2)
        Me.Controls.Add(Me.LH1)
        Me.Controls.Add(Me.RH1)
        Me.Controls.Add(Me.LH0)
        Me.Controls.Add(Me.RH0)
        Me.Controls.Add(Me.ChamiLH)
        Me.Controls.Add(Me.ChamiRH)
        Me.Controls.Add(Me.ChamiMouth3)
        Me.Controls.Add(Me.ChamiMouth2)
        Me.Controls.Add(Me.ChamiMouth1)
        Me.Controls.Add(Me.ChamiMouth)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ChamiForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "めちゃもん マッチ"
        CType(Me.ChamiMouth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChamiMouth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChamiMouth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChamiMouth3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChamiRH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChamiLH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlinkBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChamiMouth As System.Windows.Forms.PictureBox
    Friend WithEvents ChamiMouth1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChamiMouth2 As System.Windows.Forms.PictureBox
    Friend WithEvents ChamiMouth3 As System.Windows.Forms.PictureBox
    Friend WithEvents ChamiRH As System.Windows.Forms.PictureBox
    Friend WithEvents ChamiLH As System.Windows.Forms.PictureBox
    Friend WithEvents RH0 As System.Windows.Forms.PictureBox
    Friend WithEvents LH0 As System.Windows.Forms.PictureBox
    Friend WithEvents LH1 As System.Windows.Forms.PictureBox
    Friend WithEvents RH1 As System.Windows.Forms.PictureBox
    Friend WithEvents LH2 As System.Windows.Forms.PictureBox
    Friend WithEvents RH2 As System.Windows.Forms.PictureBox
    Friend WithEvents LH3 As System.Windows.Forms.PictureBox
    Friend WithEvents RH3 As System.Windows.Forms.PictureBox
    Friend WithEvents LH5 As System.Windows.Forms.PictureBox
    Friend WithEvents RH5 As System.Windows.Forms.PictureBox
    Friend WithEvents LH4 As System.Windows.Forms.PictureBox
    Friend WithEvents RH4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnAttackLR As System.Windows.Forms.Button
    Friend WithEvents btnAttackRL As System.Windows.Forms.Button
    Friend WithEvents btnAttackRR As System.Windows.Forms.Button
    Friend WithEvents btnAttackLL As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BlinkBox As System.Windows.Forms.PictureBox
End Class
