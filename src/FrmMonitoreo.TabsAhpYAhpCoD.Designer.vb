Partial Class FrmMonitoreo
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(346, 134)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(38, 19)
        Me.Label53.TabIndex = 57
        Me.Label53.Text = "B"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Menu
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(346, 116)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(38, 19)
        Me.Label54.TabIndex = 56
        Me.Label54.Text = "A"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAHP
        '
        Me.LblAAHP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAHP.Location = New System.Drawing.Point(23, 16)
        Me.LblAAHP.Name = "LblAAHP"
        Me.LblAAHP.Size = New System.Drawing.Size(133, 68)
        Me.LblAAHP.TabIndex = 62
        Me.LblAAHP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBAHP
        '
        Me.LblBAHP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAHP.Location = New System.Drawing.Point(512, 15)
        Me.LblBAHP.Name = "LblBAHP"
        Me.LblBAHP.Size = New System.Drawing.Size(133, 68)
        Me.LblBAHP.TabIndex = 63
        Me.LblBAHP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Menu
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(605, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 19)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "G"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl67
        '
        Me.Lbl67.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl67.Location = New System.Drawing.Point(605, 206)
        Me.Lbl67.Name = "Lbl67"
        Me.Lbl67.Size = New System.Drawing.Size(38, 19)
        Me.Lbl67.TabIndex = 69
        Me.Lbl67.Text = "1"
        Me.Lbl67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl57
        '
        Me.Lbl57.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl57.Location = New System.Drawing.Point(605, 188)
        Me.Lbl57.Name = "Lbl57"
        Me.Lbl57.Size = New System.Drawing.Size(38, 19)
        Me.Lbl57.TabIndex = 68
        Me.Lbl57.Text = "1"
        Me.Lbl57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl47
        '
        Me.Lbl47.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl47.Location = New System.Drawing.Point(605, 170)
        Me.Lbl47.Name = "Lbl47"
        Me.Lbl47.Size = New System.Drawing.Size(38, 19)
        Me.Lbl47.TabIndex = 67
        Me.Lbl47.Text = "1"
        Me.Lbl47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl37
        '
        Me.Lbl37.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl37.Location = New System.Drawing.Point(605, 152)
        Me.Lbl37.Name = "Lbl37"
        Me.Lbl37.Size = New System.Drawing.Size(38, 19)
        Me.Lbl37.TabIndex = 66
        Me.Lbl37.Text = "1"
        Me.Lbl37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl27
        '
        Me.Lbl27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl27.Location = New System.Drawing.Point(605, 134)
        Me.Lbl27.Name = "Lbl27"
        Me.Lbl27.Size = New System.Drawing.Size(38, 19)
        Me.Lbl27.TabIndex = 65
        Me.Lbl27.Text = "1"
        Me.Lbl27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl17
        '
        Me.Lbl17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl17.Location = New System.Drawing.Point(605, 116)
        Me.Lbl17.Name = "Lbl17"
        Me.Lbl17.Size = New System.Drawing.Size(38, 19)
        Me.Lbl17.TabIndex = 64
        Me.Lbl17.Text = "1"
        Me.Lbl17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(605, 224)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 19)
        Me.Label22.TabIndex = 79
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Menu
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(346, 224)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 19)
        Me.Label23.TabIndex = 78
        Me.Label23.Text = "G"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(568, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 19)
        Me.Label24.TabIndex = 77
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(531, 224)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 19)
        Me.Label29.TabIndex = 76
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(494, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 19)
        Me.Label30.TabIndex = 75
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(457, 224)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 19)
        Me.Label32.TabIndex = 74
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(420, 224)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 19)
        Me.Label33.TabIndex = 73
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Enabled = False
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(383, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 19)
        Me.Label34.TabIndex = 72
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Partida7
        '
        Me.Partida7.BackColor = System.Drawing.Color.White
        Me.Partida7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida7.Location = New System.Drawing.Point(23, 224)
        Me.Partida7.Name = "Partida7"
        Me.Partida7.Size = New System.Drawing.Size(237, 19)
        Me.Partida7.TabIndex = 71
        Me.Partida7.Text = "Conexiones Domiciliarias"
        Me.Partida7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrkbarAHP
        '
        Me.TrkbarAHP.AutoSize = False
        Me.TrkbarAHP.LargeChange = 1
        Me.TrkbarAHP.Location = New System.Drawing.Point(172, 34)
        Me.TrkbarAHP.Maximum = 197
        Me.TrkbarAHP.Minimum = 1
        Me.TrkbarAHP.Name = "TrkbarAHP"
        Me.TrkbarAHP.Size = New System.Drawing.Size(321, 45)
        Me.TrkbarAHP.TabIndex = 80
        Me.TrkbarAHP.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrkbarAHP.Value = 99
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.White
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(261, 116)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(55, 19)
        Me.Label60.TabIndex = 98
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.White
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Location = New System.Drawing.Point(261, 134)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(55, 19)
        Me.Label61.TabIndex = 99
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(261, 152)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 19)
        Me.Label62.TabIndex = 100
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.White
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(261, 170)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 19)
        Me.Label63.TabIndex = 101
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(261, 188)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 19)
        Me.Label64.TabIndex = 102
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(261, 206)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 19)
        Me.Label65.TabIndex = 103
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.White
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(261, 224)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 19)
        Me.Label66.TabIndex = 104
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(317, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 19)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(317, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 19)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "%"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(317, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 19)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(317, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 19)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "%"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(317, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 19)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "%"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(317, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 19)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "%"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(317, 134)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 19)
        Me.Label35.TabIndex = 108
        Me.Label35.Text = "%"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(-3, -21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(670, 274)
        Me.TabControl1.TabIndex = 116
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.LblAAHP)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.LblBAHP)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Partida1)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.Partida2)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Partida3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Partida4)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Partida5)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Partida6)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Lbl12)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.TrkbarAHP)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Lbl13)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Lbl23)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Lbl14)
        Me.TabPage1.Controls.Add(Me.Partida7)
        Me.TabPage1.Controls.Add(Me.Lbl24)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Lbl34)
        Me.TabPage1.Controls.Add(Me.Lbl67)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Lbl57)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Lbl47)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Lbl37)
        Me.TabPage1.Controls.Add(Me.Lbl15)
        Me.TabPage1.Controls.Add(Me.Lbl27)
        Me.TabPage1.Controls.Add(Me.Lbl25)
        Me.TabPage1.Controls.Add(Me.Lbl17)
        Me.TabPage1.Controls.Add(Me.Lbl35)
        Me.TabPage1.Controls.Add(Me.Lbl45)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Lbl16)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Lbl26)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Lbl36)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Lbl46)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Lbl56)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 248)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AHP"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.Label135)
        Me.TabPage2.Controls.Add(Me.Label136)
        Me.TabPage2.Controls.Add(Me.Label137)
        Me.TabPage2.Controls.Add(Me.Label138)
        Me.TabPage2.Controls.Add(Me.Label139)
        Me.TabPage2.Controls.Add(Me.Label140)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.TrackBarAhpCoD)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.LblAAhpCoD)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.Label95)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.Label97)
        Me.TabPage2.Controls.Add(Me.Label98)
        Me.TabPage2.Controls.Add(Me.Label99)
        Me.TabPage2.Controls.Add(Me.Label100)
        Me.TabPage2.Controls.Add(Me.Label101)
        Me.TabPage2.Controls.Add(Me.Label102)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.Label104)
        Me.TabPage2.Controls.Add(Me.Label105)
        Me.TabPage2.Controls.Add(Me.Label106)
        Me.TabPage2.Controls.Add(Me.Label107)
        Me.TabPage2.Controls.Add(Me.Label108)
        Me.TabPage2.Controls.Add(Me.Label109)
        Me.TabPage2.Controls.Add(Me.Label110)
        Me.TabPage2.Controls.Add(Me.Label111)
        Me.TabPage2.Controls.Add(Me.Label112)
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.Label114)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Controls.Add(Me.Label117)
        Me.TabPage2.Controls.Add(Me.Label118)
        Me.TabPage2.Controls.Add(Me.Label119)
        Me.TabPage2.Controls.Add(Me.Label120)
        Me.TabPage2.Controls.Add(Me.Label121)
        Me.TabPage2.Controls.Add(Me.Label122)
        Me.TabPage2.Controls.Add(Me.Label123)
        Me.TabPage2.Controls.Add(Me.Label124)
        Me.TabPage2.Controls.Add(Me.Label125)
        Me.TabPage2.Controls.Add(Me.Label126)
        Me.TabPage2.Controls.Add(Me.Label127)
        Me.TabPage2.Controls.Add(Me.Label128)
        Me.TabPage2.Controls.Add(Me.Label129)
        Me.TabPage2.Controls.Add(Me.Label130)
        Me.TabPage2.Controls.Add(Me.Label131)
        Me.TabPage2.Controls.Add(Me.Label132)
        Me.TabPage2.Controls.Add(Me.Label133)
        Me.TabPage2.Controls.Add(Me.Label134)
        Me.TabPage2.Controls.Add(Me.LblBAhpCoD)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 248)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "AhpCoD"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.White
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(316, 116)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 19)
        Me.Label80.TabIndex = 187
        Me.Label80.Text = "%"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.White
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(316, 224)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(28, 19)
        Me.Label135.TabIndex = 193
        Me.Label135.Text = "%"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.White
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Location = New System.Drawing.Point(316, 206)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(28, 19)
        Me.Label136.TabIndex = 192
        Me.Label136.Text = "%"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.White
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(316, 188)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(28, 19)
        Me.Label137.TabIndex = 191
        Me.Label137.Text = "%"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.White
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Location = New System.Drawing.Point(316, 170)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(28, 19)
        Me.Label138.TabIndex = 190
        Me.Label138.Text = "%"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.White
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Location = New System.Drawing.Point(316, 152)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(28, 19)
        Me.Label139.TabIndex = 189
        Me.Label139.Text = "%"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.White
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Location = New System.Drawing.Point(316, 134)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(28, 19)
        Me.Label140.TabIndex = 188
        Me.Label140.Text = "%"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(260, 116)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 19)
        Me.Label36.TabIndex = 180
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(260, 134)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 19)
        Me.Label39.TabIndex = 181
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(260, 152)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 19)
        Me.Label40.TabIndex = 182
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(260, 170)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 19)
        Me.Label41.TabIndex = 183
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(260, 188)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 19)
        Me.Label42.TabIndex = 184
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(260, 206)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(55, 19)
        Me.Label55.TabIndex = 185
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(260, 224)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 19)
        Me.Label56.TabIndex = 186
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBarAhpCoD
        '
        Me.TrackBarAhpCoD.AutoSize = False
        Me.TrackBarAhpCoD.LargeChange = 1
        Me.TrackBarAhpCoD.Location = New System.Drawing.Point(169, 35)
        Me.TrackBarAhpCoD.Maximum = 197
        Me.TrackBarAhpCoD.Minimum = 1
        Me.TrackBarAhpCoD.Name = "TrackBarAhpCoD"
        Me.TrackBarAhpCoD.Size = New System.Drawing.Size(321, 45)
        Me.TrackBarAhpCoD.TabIndex = 179
        Me.TrackBarAhpCoD.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarAhpCoD.Value = 99
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(604, 224)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 19)
        Me.Label57.TabIndex = 178
        Me.Label57.Text = "1"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Menu
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(345, 224)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 19)
        Me.Label58.TabIndex = 177
        Me.Label58.Text = "G"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(567, 224)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(38, 19)
        Me.Label59.TabIndex = 176
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(530, 224)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(38, 19)
        Me.Label67.TabIndex = 175
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(493, 224)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(38, 19)
        Me.Label68.TabIndex = 174
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(456, 224)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(38, 19)
        Me.Label69.TabIndex = 173
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(419, 224)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(38, 19)
        Me.Label70.TabIndex = 172
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Enabled = False
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(382, 224)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(38, 19)
        Me.Label71.TabIndex = 171
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(22, 224)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(236, 19)
        Me.Label72.TabIndex = 170
        Me.Label72.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Menu
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(604, 98)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(38, 19)
        Me.Label73.TabIndex = 169
        Me.Label73.Text = "G"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(604, 206)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(38, 19)
        Me.Label74.TabIndex = 168
        Me.Label74.Text = "1"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(604, 188)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(38, 19)
        Me.Label75.TabIndex = 167
        Me.Label75.Text = "1"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(604, 170)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(38, 19)
        Me.Label76.TabIndex = 166
        Me.Label76.Text = "1"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(604, 152)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(38, 19)
        Me.Label77.TabIndex = 165
        Me.Label77.Text = "1"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(604, 134)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(38, 19)
        Me.Label78.TabIndex = 164
        Me.Label78.Text = "1"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(604, 116)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(38, 19)
        Me.Label79.TabIndex = 163
        Me.Label79.Text = "1"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAhpCoD
        '
        Me.LblAAhpCoD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAhpCoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAhpCoD.Location = New System.Drawing.Point(22, 16)
        Me.LblAAhpCoD.Name = "LblAAhpCoD"
        Me.LblAAhpCoD.Size = New System.Drawing.Size(133, 68)
        Me.LblAAhpCoD.TabIndex = 161
        Me.LblAAhpCoD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.SystemColors.Menu
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(345, 206)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(38, 19)
        Me.Label81.TabIndex = 160
        Me.Label81.Text = "F"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.SystemColors.Menu
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(345, 188)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(38, 19)
        Me.Label82.TabIndex = 159
        Me.Label82.Text = "E"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.SystemColors.Menu
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(345, 170)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(38, 19)
        Me.Label83.TabIndex = 158
        Me.Label83.Text = "D"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.SystemColors.Menu
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(345, 152)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(38, 19)
        Me.Label84.TabIndex = 157
        Me.Label84.Text = "C"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.SystemColors.Menu
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(345, 134)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(38, 19)
        Me.Label85.TabIndex = 156
        Me.Label85.Text = "B"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.SystemColors.Menu
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(345, 116)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(38, 19)
        Me.Label86.TabIndex = 155
        Me.Label86.Text = "A"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.SystemColors.Menu
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(567, 98)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(38, 19)
        Me.Label87.TabIndex = 154
        Me.Label87.Text = "F"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.SystemColors.Menu
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(530, 98)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(38, 19)
        Me.Label88.TabIndex = 153
        Me.Label88.Text = "E"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.SystemColors.Menu
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(493, 98)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 19)
        Me.Label89.TabIndex = 152
        Me.Label89.Text = "D"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.SystemColors.Menu
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(456, 98)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(38, 19)
        Me.Label90.TabIndex = 151
        Me.Label90.Text = "C"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.SystemColors.Menu
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(419, 98)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 19)
        Me.Label91.TabIndex = 150
        Me.Label91.Text = "B"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.SystemColors.Menu
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(382, 98)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 19)
        Me.Label92.TabIndex = 149
        Me.Label92.Text = "A"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(567, 206)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(38, 19)
        Me.Label93.TabIndex = 148
        Me.Label93.Text = "1"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(567, 188)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(38, 19)
        Me.Label94.TabIndex = 147
        Me.Label94.Text = "1"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(567, 170)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(38, 19)
        Me.Label95.TabIndex = 146
        Me.Label95.Text = "1"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(567, 152)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(38, 19)
        Me.Label96.TabIndex = 145
        Me.Label96.Text = "1"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(567, 134)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(38, 19)
        Me.Label97.TabIndex = 144
        Me.Label97.Text = "1"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(567, 116)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(38, 19)
        Me.Label98.TabIndex = 143
        Me.Label98.Text = "1"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(530, 206)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(38, 19)
        Me.Label99.TabIndex = 142
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(530, 188)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(38, 19)
        Me.Label100.TabIndex = 141
        Me.Label100.Text = "1"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(530, 170)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(38, 19)
        Me.Label101.TabIndex = 140
        Me.Label101.Text = "1"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(530, 152)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(38, 19)
        Me.Label102.TabIndex = 139
        Me.Label102.Text = "1"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(530, 134)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(38, 19)
        Me.Label103.TabIndex = 138
        Me.Label103.Text = "1"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.SystemColors.InactiveCaptionText
    End Sub

End Class
