Partial Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Label447.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label447.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label447.Location = New System.Drawing.Point(22, 171)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(236, 19)
        Me.Label447.TabIndex = 118
        Me.Label447.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label448
        '
        Me.Label448.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label448.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label448.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label448.Location = New System.Drawing.Point(22, 153)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(236, 19)
        Me.Label448.TabIndex = 117
        Me.Label448.Text = "Relleno y Compactacion de Retenida"
        Me.Label448.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label449
        '
        Me.Label449.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label449.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label449.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label449.Location = New System.Drawing.Point(22, 135)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(236, 19)
        Me.Label449.TabIndex = 116
        Me.Label449.Text = "Instalacion de Retenida"
        Me.Label449.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label450
        '
        Me.Label450.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label450.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label450.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label450.Location = New System.Drawing.Point(22, 117)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(236, 19)
        Me.Label450.TabIndex = 115
        Me.Label450.Text = "Excavacion para Retenida"
        Me.Label450.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBAhpR
        '
        Me.LblBAhpR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAhpR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAhpR.Location = New System.Drawing.Point(509, 16)
        Me.LblBAhpR.Name = "LblBAhpR"
        Me.LblBAhpR.Size = New System.Drawing.Size(133, 68)
        Me.LblBAhpR.TabIndex = 170
        Me.LblBAhpR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage6.Controls.Add(Me.Label463)
        Me.TabPage6.Controls.Add(Me.Label464)
        Me.TabPage6.Controls.Add(Me.Label465)
        Me.TabPage6.Controls.Add(Me.Label466)
        Me.TabPage6.Controls.Add(Me.Label467)
        Me.TabPage6.Controls.Add(Me.Label468)
        Me.TabPage6.Controls.Add(Me.Label469)
        Me.TabPage6.Controls.Add(Me.Label470)
        Me.TabPage6.Controls.Add(Me.Label471)
        Me.TabPage6.Controls.Add(Me.Label472)
        Me.TabPage6.Controls.Add(Me.Label473)
        Me.TabPage6.Controls.Add(Me.Label474)
        Me.TabPage6.Controls.Add(Me.Label475)
        Me.TabPage6.Controls.Add(Me.Label476)
        Me.TabPage6.Controls.Add(Me.TrackBarAhpPa)
        Me.TabPage6.Controls.Add(Me.Label301)
        Me.TabPage6.Controls.Add(Me.Label302)
        Me.TabPage6.Controls.Add(Me.Label303)
        Me.TabPage6.Controls.Add(Me.Label304)
        Me.TabPage6.Controls.Add(Me.Label305)
        Me.TabPage6.Controls.Add(Me.Label306)
        Me.TabPage6.Controls.Add(Me.Label307)
        Me.TabPage6.Controls.Add(Me.Label308)
        Me.TabPage6.Controls.Add(Me.Label309)
        Me.TabPage6.Controls.Add(Me.Label310)
        Me.TabPage6.Controls.Add(Me.Label311)
        Me.TabPage6.Controls.Add(Me.Label312)
        Me.TabPage6.Controls.Add(Me.Label313)
        Me.TabPage6.Controls.Add(Me.Label314)
        Me.TabPage6.Controls.Add(Me.Label315)
        Me.TabPage6.Controls.Add(Me.Label316)
        Me.TabPage6.Controls.Add(Me.LblAAhpPa)
        Me.TabPage6.Controls.Add(Me.Label318)
        Me.TabPage6.Controls.Add(Me.Label319)
        Me.TabPage6.Controls.Add(Me.Label320)
        Me.TabPage6.Controls.Add(Me.Label321)
        Me.TabPage6.Controls.Add(Me.Label322)
        Me.TabPage6.Controls.Add(Me.Label323)
        Me.TabPage6.Controls.Add(Me.Label324)
        Me.TabPage6.Controls.Add(Me.Label325)
        Me.TabPage6.Controls.Add(Me.Label326)
        Me.TabPage6.Controls.Add(Me.Label327)
        Me.TabPage6.Controls.Add(Me.Label328)
        Me.TabPage6.Controls.Add(Me.Label329)
        Me.TabPage6.Controls.Add(Me.Label330)
        Me.TabPage6.Controls.Add(Me.Label331)
        Me.TabPage6.Controls.Add(Me.Label332)
        Me.TabPage6.Controls.Add(Me.Label333)
        Me.TabPage6.Controls.Add(Me.Label334)
        Me.TabPage6.Controls.Add(Me.Label335)
        Me.TabPage6.Controls.Add(Me.Label336)
        Me.TabPage6.Controls.Add(Me.Label337)
        Me.TabPage6.Controls.Add(Me.Label338)
        Me.TabPage6.Controls.Add(Me.Label339)
        Me.TabPage6.Controls.Add(Me.Label340)
        Me.TabPage6.Controls.Add(Me.Label341)
        Me.TabPage6.Controls.Add(Me.Label342)
        Me.TabPage6.Controls.Add(Me.Label343)
        Me.TabPage6.Controls.Add(Me.Label344)
        Me.TabPage6.Controls.Add(Me.Label345)
        Me.TabPage6.Controls.Add(Me.Label346)
        Me.TabPage6.Controls.Add(Me.Label347)
        Me.TabPage6.Controls.Add(Me.Label348)
        Me.TabPage6.Controls.Add(Me.Label349)
        Me.TabPage6.Controls.Add(Me.Label350)
        Me.TabPage6.Controls.Add(Me.Label351)
        Me.TabPage6.Controls.Add(Me.Label352)
        Me.TabPage6.Controls.Add(Me.Label353)
        Me.TabPage6.Controls.Add(Me.Label354)
        Me.TabPage6.Controls.Add(Me.Label355)
        Me.TabPage6.Controls.Add(Me.Label356)
        Me.TabPage6.Controls.Add(Me.Label357)
        Me.TabPage6.Controls.Add(Me.Label358)
        Me.TabPage6.Controls.Add(Me.Label359)
        Me.TabPage6.Controls.Add(Me.Label360)
        Me.TabPage6.Controls.Add(Me.Label361)
        Me.TabPage6.Controls.Add(Me.Label362)
        Me.TabPage6.Controls.Add(Me.Label363)
        Me.TabPage6.Controls.Add(Me.Label364)
        Me.TabPage6.Controls.Add(Me.Label365)
        Me.TabPage6.Controls.Add(Me.Label366)
        Me.TabPage6.Controls.Add(Me.Label367)
        Me.TabPage6.Controls.Add(Me.Label368)
        Me.TabPage6.Controls.Add(Me.Label369)
        Me.TabPage6.Controls.Add(Me.Label370)
        Me.TabPage6.Controls.Add(Me.Label371)
        Me.TabPage6.Controls.Add(Me.LblBAhpPa)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(662, 248)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "AhpPa"
        '
        'Label463
        '
        Me.Label463.BackColor = System.Drawing.Color.White
        Me.Label463.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label463.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label463.Location = New System.Drawing.Point(260, 118)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(55, 19)
        Me.Label463.TabIndex = 186
        Me.Label463.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label464
        '
        Me.Label464.BackColor = System.Drawing.Color.White
        Me.Label464.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label464.Location = New System.Drawing.Point(260, 136)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(55, 19)
        Me.Label464.TabIndex = 187
        Me.Label464.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label465
        '
        Me.Label465.BackColor = System.Drawing.Color.White
        Me.Label465.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label465.Location = New System.Drawing.Point(260, 154)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(55, 19)
        Me.Label465.TabIndex = 188
        Me.Label465.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label466
        '
        Me.Label466.BackColor = System.Drawing.Color.White
        Me.Label466.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label466.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label466.Location = New System.Drawing.Point(316, 118)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(28, 19)
        Me.Label466.TabIndex = 193
        Me.Label466.Text = "%"
        Me.Label466.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label467
        '
        Me.Label467.BackColor = System.Drawing.Color.White
        Me.Label467.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label467.Location = New System.Drawing.Point(260, 172)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(55, 19)
        Me.Label467.TabIndex = 189
        Me.Label467.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label468
        '
        Me.Label468.BackColor = System.Drawing.Color.White
        Me.Label468.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label468.Location = New System.Drawing.Point(260, 190)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(55, 19)
        Me.Label468.TabIndex = 190
        Me.Label468.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label469
        '
        Me.Label469.BackColor = System.Drawing.Color.White
        Me.Label469.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label469.Location = New System.Drawing.Point(316, 226)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(28, 19)
        Me.Label469.TabIndex = 199
        Me.Label469.Text = "%"
        Me.Label469.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label470
        '
        Me.Label470.BackColor = System.Drawing.Color.White
        Me.Label470.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label470.Location = New System.Drawing.Point(260, 208)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(55, 19)
        Me.Label470.TabIndex = 191
        Me.Label470.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label471
        '
        Me.Label471.BackColor = System.Drawing.Color.White
        Me.Label471.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label471.Location = New System.Drawing.Point(260, 226)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(55, 19)
        Me.Label471.TabIndex = 192
        Me.Label471.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label472
        '
        Me.Label472.BackColor = System.Drawing.Color.White
        Me.Label472.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label472.Location = New System.Drawing.Point(316, 208)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(28, 19)
        Me.Label472.TabIndex = 198
        Me.Label472.Text = "%"
        Me.Label472.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label473
        '
        Me.Label473.BackColor = System.Drawing.Color.White
        Me.Label473.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label473.Location = New System.Drawing.Point(316, 190)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(28, 19)
        Me.Label473.TabIndex = 197
        Me.Label473.Text = "%"
        Me.Label473.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label474
        '
        Me.Label474.BackColor = System.Drawing.Color.White
        Me.Label474.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label474.Location = New System.Drawing.Point(316, 172)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(28, 19)
        Me.Label474.TabIndex = 196
        Me.Label474.Text = "%"
        Me.Label474.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label475
        '
        Me.Label475.BackColor = System.Drawing.Color.White
        Me.Label475.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label475.Location = New System.Drawing.Point(316, 154)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(28, 19)
        Me.Label475.TabIndex = 195
        Me.Label475.Text = "%"
        Me.Label475.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label476
        '
        Me.Label476.BackColor = System.Drawing.Color.White
        Me.Label476.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label476.Location = New System.Drawing.Point(316, 136)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(28, 19)
        Me.Label476.TabIndex = 194
        Me.Label476.Text = "%"
        Me.Label476.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarAhpPa
        '
        Me.TrackBarAhpPa.AutoSize = False
        Me.TrackBarAhpPa.LargeChange = 1
        Me.TrackBarAhpPa.Location = New System.Drawing.Point(169, 34)
        Me.TrackBarAhpPa.Maximum = 197
        Me.TrackBarAhpPa.Minimum = 1
        Me.TrackBarAhpPa.Name = "TrackBarAhpPa"
        Me.TrackBarAhpPa.Size = New System.Drawing.Size(321, 45)
        Me.TrackBarAhpPa.TabIndex = 185
        Me.TrackBarAhpPa.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarAhpPa.Value = 99
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label301.Location = New System.Drawing.Point(604, 226)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(38, 19)
        Me.Label301.TabIndex = 184
        Me.Label301.Text = "1"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.BackColor = System.Drawing.SystemColors.Menu
        Me.Label302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label302.Location = New System.Drawing.Point(345, 226)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(38, 19)
        Me.Label302.TabIndex = 183
        Me.Label302.Text = "G"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label303
        '
        Me.Label303.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.Location = New System.Drawing.Point(567, 226)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(38, 19)
        Me.Label303.TabIndex = 182
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label304
        '
        Me.Label304.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label304.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label304.Location = New System.Drawing.Point(530, 226)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(38, 19)
        Me.Label304.TabIndex = 181
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label305
        '
        Me.Label305.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.Location = New System.Drawing.Point(493, 226)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(38, 19)
        Me.Label305.TabIndex = 180
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label306
        '
        Me.Label306.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label306.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label306.Location = New System.Drawing.Point(456, 226)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(38, 19)
        Me.Label306.TabIndex = 179
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label307
        '
        Me.Label307.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.Location = New System.Drawing.Point(419, 226)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(38, 19)
        Me.Label307.TabIndex = 178
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label308
        '
        Me.Label308.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label308.Enabled = False
        Me.Label308.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label308.Location = New System.Drawing.Point(382, 226)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(38, 19)
        Me.Label308.TabIndex = 177
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label309
        '
        Me.Label309.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label309.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(22, 226)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(236, 19)
        Me.Label309.TabIndex = 176
        Me.Label309.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label309.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label310
        '
        Me.Label310.BackColor = System.Drawing.SystemColors.Menu
        Me.Label310.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label310.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label310.Location = New System.Drawing.Point(604, 100)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(38, 19)
        Me.Label310.TabIndex = 175
        Me.Label310.Text = "G"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label311
        '
        Me.Label311.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label311.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label311.Location = New System.Drawing.Point(604, 208)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(38, 19)
        Me.Label311.TabIndex = 174
        Me.Label311.Text = "1"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label312
        '
        Me.Label312.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label312.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label312.Location = New System.Drawing.Point(604, 190)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(38, 19)
        Me.Label312.TabIndex = 173
        Me.Label312.Text = "1"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label313
        '
        Me.Label313.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label313.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label313.Location = New System.Drawing.Point(604, 172)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(38, 19)
        Me.Label313.TabIndex = 172
        Me.Label313.Text = "1"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label314
        '
        Me.Label314.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label314.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label314.Location = New System.Drawing.Point(604, 154)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(38, 19)
        Me.Label314.TabIndex = 171
        Me.Label314.Text = "1"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label315
        '
        Me.Label315.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label315.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label315.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label315.Location = New System.Drawing.Point(604, 136)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(38, 19)
        Me.Label315.TabIndex = 170
        Me.Label315.Text = "1"
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label316
        '
        Me.Label316.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label316.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label316.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label316.Location = New System.Drawing.Point(604, 118)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(38, 19)
        Me.Label316.TabIndex = 169
        Me.Label316.Text = "1"
        Me.Label316.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAhpPa
        '
        Me.LblAAhpPa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAhpPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAhpPa.Location = New System.Drawing.Point(22, 15)
        Me.LblAAhpPa.Name = "LblAAhpPa"
        Me.LblAAhpPa.Size = New System.Drawing.Size(133, 68)
        Me.LblAAhpPa.TabIndex = 167
        Me.LblAAhpPa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label318
        '
        Me.Label318.BackColor = System.Drawing.SystemColors.Menu
        Me.Label318.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label318.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label318.Location = New System.Drawing.Point(345, 208)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(38, 19)
        Me.Label318.TabIndex = 166
        Me.Label318.Text = "F"
        Me.Label318.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label319
        '
        Me.Label319.BackColor = System.Drawing.SystemColors.Menu
        Me.Label319.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label319.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label319.Location = New System.Drawing.Point(345, 190)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(38, 19)
        Me.Label319.TabIndex = 165
        Me.Label319.Text = "E"
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label320
        '
        Me.Label320.BackColor = System.Drawing.SystemColors.Menu
        Me.Label320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label320.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label320.Location = New System.Drawing.Point(345, 172)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(38, 19)
        Me.Label320.TabIndex = 164
        Me.Label320.Text = "D"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label321
        '
        Me.Label321.BackColor = System.Drawing.SystemColors.Menu
        Me.Label321.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label321.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label321.Location = New System.Drawing.Point(345, 154)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(38, 19)
        Me.Label321.TabIndex = 163
        Me.Label321.Text = "C"
        Me.Label321.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label322
        '
        Me.Label322.BackColor = System.Drawing.SystemColors.Menu
        Me.Label322.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label322.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label322.Location = New System.Drawing.Point(345, 136)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(38, 19)
        Me.Label322.TabIndex = 162
        Me.Label322.Text = "B"
        Me.Label322.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label323
        '
        Me.Label323.BackColor = System.Drawing.SystemColors.Menu
        Me.Label323.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label323.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label323.Location = New System.Drawing.Point(345, 118)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(38, 19)
        Me.Label323.TabIndex = 161
        Me.Label323.Text = "A"
        Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label324
        '
        Me.Label324.BackColor = System.Drawing.SystemColors.Menu
        Me.Label324.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label324.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label324.Location = New System.Drawing.Point(567, 100)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(38, 19)
        Me.Label324.TabIndex = 160
        Me.Label324.Text = "F"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label325
        '
        Me.Label325.BackColor = System.Drawing.SystemColors.Menu
        Me.Label325.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label325.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label325.Location = New System.Drawing.Point(530, 100)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(38, 19)
        Me.Label325.TabIndex = 159
        Me.Label325.Text = "E"
        Me.Label325.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label326
        '
        Me.Label326.BackColor = System.Drawing.SystemColors.Menu
        Me.Label326.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label326.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label326.Location = New System.Drawing.Point(493, 100)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(38, 19)
        Me.Label326.TabIndex = 158
        Me.Label326.Text = "D"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label327
        '
        Me.Label327.BackColor = System.Drawing.SystemColors.Menu
        Me.Label327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label327.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label327.Location = New System.Drawing.Point(456, 100)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(38, 19)
        Me.Label327.TabIndex = 157
        Me.Label327.Text = "C"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label328
        '
        Me.Label328.BackColor = System.Drawing.SystemColors.Menu
        Me.Label328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label328.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label328.Location = New System.Drawing.Point(419, 100)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(38, 19)
        Me.Label328.TabIndex = 156
        Me.Label328.Text = "B"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label329
        '
        Me.Label329.BackColor = System.Drawing.SystemColors.Menu
        Me.Label329.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label329.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label329.Location = New System.Drawing.Point(382, 100)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(38, 19)
        Me.Label329.TabIndex = 155
        Me.Label329.Text = "A"
        Me.Label329.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label330
        '
        Me.Label330.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label330.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label330.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label330.Location = New System.Drawing.Point(567, 208)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(38, 19)
        Me.Label330.TabIndex = 154
        Me.Label330.Text = "1"
        Me.Label330.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label331
        '
        Me.Label331.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label331.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label331.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label331.Location = New System.Drawing.Point(567, 190)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(38, 19)
        Me.Label331.TabIndex = 153
        Me.Label331.Text = "1"
        Me.Label331.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label332
        '
        Me.Label332.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label332.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label332.Location = New System.Drawing.Point(567, 172)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(38, 19)
        Me.Label332.TabIndex = 152
        Me.Label332.Text = "1"
        Me.Label332.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label333
        '
        Me.Label333.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label333.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label333.Location = New System.Drawing.Point(567, 154)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(38, 19)
        Me.Label333.TabIndex = 151
        Me.Label333.Text = "1"
        Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label334
        '
        Me.Label334.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label334.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label334.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label334.Location = New System.Drawing.Point(567, 136)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(38, 19)
        Me.Label334.TabIndex = 150
        Me.Label334.Text = "1"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label335
        '
        Me.Label335.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label335.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label335.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label335.Location = New System.Drawing.Point(567, 118)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(38, 19)
        Me.Label335.TabIndex = 149
        Me.Label335.Text = "1"
        Me.Label335.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label336
        '
        Me.Label336.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label336.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label336.Location = New System.Drawing.Point(530, 208)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(38, 19)
        Me.Label336.TabIndex = 148
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label337
        '
        Me.Label337.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label337.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label337.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label337.Location = New System.Drawing.Point(530, 190)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(38, 19)
        Me.Label337.TabIndex = 147
        Me.Label337.Text = "1"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label338
        '
        Me.Label338.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label338.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label338.Location = New System.Drawing.Point(530, 172)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(38, 19)
        Me.Label338.TabIndex = 146
        Me.Label338.Text = "1"
        Me.Label338.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label339
        '
        Me.Label339.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label339.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label339.Location = New System.Drawing.Point(530, 154)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(38, 19)
        Me.Label339.TabIndex = 145
        Me.Label339.Text = "1"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label340
        '
        Me.Label340.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label340.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label340.Location = New System.Drawing.Point(530, 136)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(38, 19)
        Me.Label340.TabIndex = 144
        Me.Label340.Text = "1"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label341
        '
        Me.Label341.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label341.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label341.Location = New System.Drawing.Point(530, 118)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(38, 19)
        Me.Label341.TabIndex = 143
        Me.Label341.Text = "1"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label342
        '
        Me.Label342.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label342.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label342.Location = New System.Drawing.Point(493, 208)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(38, 19)
        Me.Label342.TabIndex = 142
        Me.Label342.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label343
        '
        Me.Label343.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label343.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label343.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label343.Location = New System.Drawing.Point(493, 190)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(38, 19)
        Me.Label343.TabIndex = 141
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label344
        '
        Me.Label344.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label344.Location = New System.Drawing.Point(493, 172)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(38, 19)
        Me.Label344.TabIndex = 140
        Me.Label344.Text = "1"
        Me.Label344.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label345
        '
        Me.Label345.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label345.Location = New System.Drawing.Point(493, 154)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(38, 19)
        Me.Label345.TabIndex = 139
        Me.Label345.Text = "1"
        Me.Label345.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label346
        '
        Me.Label346.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label346.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label346.Location = New System.Drawing.Point(493, 136)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(38, 19)
        Me.Label346.TabIndex = 138
        Me.Label346.Text = "1"
        Me.Label346.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label347
        '
        Me.Label347.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label347.Location = New System.Drawing.Point(493, 118)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(38, 19)
        Me.Label347.TabIndex = 137
        Me.Label347.Text = "1"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label348
        '
        Me.Label348.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label348.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label348.Location = New System.Drawing.Point(456, 208)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(38, 19)
        Me.Label348.TabIndex = 136
        Me.Label348.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label349
        '
        Me.Label349.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label349.Location = New System.Drawing.Point(456, 190)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(38, 19)
        Me.Label349.TabIndex = 135
        Me.Label349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label350
        '
        Me.Label350.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label350.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label350.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label350.Location = New System.Drawing.Point(456, 172)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(38, 19)
        Me.Label350.TabIndex = 134
        Me.Label350.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label351
        '
        Me.Label351.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label351.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label351.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label351.Location = New System.Drawing.Point(456, 154)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(38, 19)
        Me.Label351.TabIndex = 133
        Me.Label351.Text = "1"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label352
        '
        Me.Label352.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label352.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label352.Location = New System.Drawing.Point(456, 136)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(38, 19)
        Me.Label352.TabIndex = 132
        Me.Label352.Text = "1"
        Me.Label352.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label353
        '
        Me.Label353.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label353.Location = New System.Drawing.Point(456, 118)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(38, 19)
        Me.Label353.TabIndex = 131
        Me.Label353.Text = "1"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label354
        '
        Me.Label354.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label354.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label354.Location = New System.Drawing.Point(419, 208)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(38, 19)
        Me.Label354.TabIndex = 130
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label355
        '
        Me.Label355.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label355.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label355.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label355.Location = New System.Drawing.Point(419, 190)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(38, 19)
        Me.Label355.TabIndex = 129
        Me.Label355.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label356
        '
        Me.Label356.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label356.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label356.Location = New System.Drawing.Point(419, 172)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(38, 19)
        Me.Label356.TabIndex = 128
        Me.Label356.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label357
        '
        Me.Label357.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label357.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label357.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label357.Location = New System.Drawing.Point(419, 154)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(38, 19)
        Me.Label357.TabIndex = 127
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label358
        '
        Me.Label358.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label358.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label358.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label358.Location = New System.Drawing.Point(419, 136)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(38, 19)
        Me.Label358.TabIndex = 126
        Me.Label358.Text = "1"
        Me.Label358.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label359
        '
        Me.Label359.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label359.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label359.Location = New System.Drawing.Point(419, 118)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(38, 19)
        Me.Label359.TabIndex = 125
        Me.Label359.Text = "1"
        Me.Label359.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label360
        '
        Me.Label360.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label360.Enabled = False
        Me.Label360.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label360.Location = New System.Drawing.Point(382, 208)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(38, 19)
        Me.Label360.TabIndex = 124
        Me.Label360.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label361
        '
        Me.Label361.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label361.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label361.Enabled = False
        Me.Label361.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label361.Location = New System.Drawing.Point(382, 190)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(38, 19)
        Me.Label361.TabIndex = 123
        Me.Label361.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label362
        '
        Me.Label362.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label362.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label362.Enabled = False
        Me.Label362.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label362.Location = New System.Drawing.Point(382, 172)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(38, 19)
        Me.Label362.TabIndex = 122
        Me.Label362.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label363
        '
        Me.Label363.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label363.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label363.Enabled = False
        Me.Label363.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label363.Location = New System.Drawing.Point(382, 154)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(38, 19)
        Me.Label363.TabIndex = 121
        Me.Label363.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label364
        '
        Me.Label364.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label364.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label364.Enabled = False
        Me.Label364.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label364.Location = New System.Drawing.Point(382, 136)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(38, 19)
        Me.Label364.TabIndex = 120
        Me.Label364.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label365
        '
        Me.Label365.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label365.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label365.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label365.Location = New System.Drawing.Point(382, 118)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(38, 19)
        Me.Label365.TabIndex = 119
        Me.Label365.Text = "1"
        Me.Label365.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label366
        '
        Me.Label366.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label366.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label366.Location = New System.Drawing.Point(22, 208)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(236, 19)
        Me.Label366.TabIndex = 118
        Me.Label366.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label366.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label367
        '
        Me.Label367.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label367.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label367.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label367.Location = New System.Drawing.Point(22, 190)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(236, 19)
        Me.Label367.TabIndex = 117
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label368
        '
        Me.Label368.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label368.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label368.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label368.Location = New System.Drawing.Point(22, 172)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(236, 19)
        Me.Label368.TabIndex = 116
        Me.Label368.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label369
        '
        Me.Label369.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label369.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label369.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label369.Location = New System.Drawing.Point(22, 154)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(236, 19)
        Me.Label369.TabIndex = 115
        Me.Label369.Text = "Izaje identificacion y senalizacion"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label370
        '
        Me.Label370.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label370.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label370.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label370.Location = New System.Drawing.Point(22, 136)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(236, 19)
        Me.Label370.TabIndex = 114
        Me.Label370.Text = "Excavacion"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label371
        '
        Me.Label371.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label371.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label371.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label371.Location = New System.Drawing.Point(22, 118)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(236, 19)
        Me.Label371.TabIndex = 113
        Me.Label371.Text = "Excavacion para Puesta a Tierra"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBAhpPa
        '
        Me.LblBAhpPa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAhpPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAhpPa.Location = New System.Drawing.Point(509, 15)
        Me.LblBAhpPa.Name = "LblBAhpPa"
        Me.LblBAhpPa.Size = New System.Drawing.Size(133, 68)
        Me.LblBAhpPa.TabIndex = 168
        Me.LblBAhpPa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage7.Controls.Add(Me.LblVal4)
        Me.TabPage7.Controls.Add(Me.LblVal3)
        Me.TabPage7.Controls.Add(Me.LblVal2)
        Me.TabPage7.Controls.Add(Me.LblVal1)
        Me.TabPage7.Controls.Add(Me.Lblahp4)
        Me.TabPage7.Controls.Add(Me.Lblahp3)
        Me.TabPage7.Controls.Add(Me.Lblahp2)
        Me.TabPage7.Controls.Add(Me.Lblahp1)
        Me.TabPage7.Controls.Add(Me.AhpCoD)
        Me.TabPage7.Controls.Add(Me.AhpL)
        Me.TabPage7.Controls.Add(Me.AhpPa)
        Me.TabPage7.Controls.Add(Me.AhpC)
        Me.TabPage7.Controls.Add(Me.AhpA)
        Me.TabPage7.Controls.Add(Me.AhpR)
        Me.TabPage7.Controls.Add(Me.AhpP)
        Me.TabPage7.Controls.Add(Me.LblAhpCoD)
        Me.TabPage7.Controls.Add(Me.LblAhpL)
        Me.TabPage7.Controls.Add(Me.LblAhpPa)
        Me.TabPage7.Controls.Add(Me.LblAhpC)
        Me.TabPage7.Controls.Add(Me.LblAhpA)
        Me.TabPage7.Controls.Add(Me.LblAhpR)
        Me.TabPage7.Controls.Add(Me.LblAhpP)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(662, 248)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Main"
        '
        'LblVal4
        '
        Me.LblVal4.BackColor = System.Drawing.SystemColors.ControlLightLight
    End Sub
End Class
