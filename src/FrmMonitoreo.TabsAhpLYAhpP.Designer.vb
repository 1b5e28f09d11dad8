Partial Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(456, 170)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(38, 19)
        Me.Label192.TabIndex = 130
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(456, 152)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(38, 19)
        Me.Label193.TabIndex = 129
        Me.Label193.Text = "1"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(456, 134)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(38, 19)
        Me.Label194.TabIndex = 128
        Me.Label194.Text = "1"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(456, 116)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(38, 19)
        Me.Label195.TabIndex = 127
        Me.Label195.Text = "1"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(419, 206)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(38, 19)
        Me.Label196.TabIndex = 126
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(419, 188)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(38, 19)
        Me.Label197.TabIndex = 125
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(419, 170)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(38, 19)
        Me.Label198.TabIndex = 124
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(419, 152)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(38, 19)
        Me.Label199.TabIndex = 123
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(419, 134)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(38, 19)
        Me.Label200.TabIndex = 122
        Me.Label200.Text = "1"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(419, 116)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(38, 19)
        Me.Label201.TabIndex = 121
        Me.Label201.Text = "1"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label202.Enabled = False
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(382, 206)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(38, 19)
        Me.Label202.TabIndex = 120
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label203.Enabled = False
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(382, 188)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(38, 19)
        Me.Label203.TabIndex = 119
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label204.Enabled = False
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.Location = New System.Drawing.Point(382, 170)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(38, 19)
        Me.Label204.TabIndex = 118
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label205.Enabled = False
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(382, 152)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(38, 19)
        Me.Label205.TabIndex = 117
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label206.Enabled = False
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(382, 134)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(38, 19)
        Me.Label206.TabIndex = 116
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(382, 116)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(38, 19)
        Me.Label207.TabIndex = 115
        Me.Label207.Text = "1"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label208
        '
        Me.Label208.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(22, 206)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(236, 19)
        Me.Label208.TabIndex = 114
        Me.Label208.Text = vbCrLf
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(22, 188)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(236, 19)
        Me.Label209.TabIndex = 113
        Me.Label209.Text = vbCrLf
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(22, 170)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(236, 19)
        Me.Label210.TabIndex = 112
        Me.Label210.Text = vbCrLf
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(22, 152)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(236, 19)
        Me.Label211.TabIndex = 111
        Me.Label211.Text = vbCrLf
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(22, 134)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(236, 19)
        Me.Label212.TabIndex = 110
        Me.Label212.Text = "Instalacion de Luminaria"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.Location = New System.Drawing.Point(22, 116)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(236, 19)
        Me.Label213.TabIndex = 109
        Me.Label213.Text = "Instalacion de Pastoral"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBAhpL
        '
        Me.LblBAhpL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAhpL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAhpL.Location = New System.Drawing.Point(509, 16)
        Me.LblBAhpL.Name = "LblBAhpL"
        Me.LblBAhpL.Size = New System.Drawing.Size(133, 68)
        Me.LblBAhpL.TabIndex = 164
        Me.LblBAhpL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage4.Controls.Add(Me.Label295)
        Me.TabPage4.Controls.Add(Me.Label296)
        Me.TabPage4.Controls.Add(Me.Label297)
        Me.TabPage4.Controls.Add(Me.Label298)
        Me.TabPage4.Controls.Add(Me.Label299)
        Me.TabPage4.Controls.Add(Me.Label300)
        Me.TabPage4.Controls.Add(Me.Label317)
        Me.TabPage4.Controls.Add(Me.Label372)
        Me.TabPage4.Controls.Add(Me.Label373)
        Me.TabPage4.Controls.Add(Me.Label374)
        Me.TabPage4.Controls.Add(Me.Label375)
        Me.TabPage4.Controls.Add(Me.Label376)
        Me.TabPage4.Controls.Add(Me.Label377)
        Me.TabPage4.Controls.Add(Me.Label378)
        Me.TabPage4.Controls.Add(Me.TrackBarAhpP)
        Me.TabPage4.Controls.Add(Me.Label222)
        Me.TabPage4.Controls.Add(Me.Label223)
        Me.TabPage4.Controls.Add(Me.Label224)
        Me.TabPage4.Controls.Add(Me.Label225)
        Me.TabPage4.Controls.Add(Me.Label226)
        Me.TabPage4.Controls.Add(Me.Label227)
        Me.TabPage4.Controls.Add(Me.Label228)
        Me.TabPage4.Controls.Add(Me.Label229)
        Me.TabPage4.Controls.Add(Me.Label230)
        Me.TabPage4.Controls.Add(Me.Label231)
        Me.TabPage4.Controls.Add(Me.Label232)
        Me.TabPage4.Controls.Add(Me.Label233)
        Me.TabPage4.Controls.Add(Me.Label234)
        Me.TabPage4.Controls.Add(Me.Label235)
        Me.TabPage4.Controls.Add(Me.Label236)
        Me.TabPage4.Controls.Add(Me.Label237)
        Me.TabPage4.Controls.Add(Me.LblAAhpP)
        Me.TabPage4.Controls.Add(Me.Label239)
        Me.TabPage4.Controls.Add(Me.Label240)
        Me.TabPage4.Controls.Add(Me.Label241)
        Me.TabPage4.Controls.Add(Me.Label242)
        Me.TabPage4.Controls.Add(Me.Label243)
        Me.TabPage4.Controls.Add(Me.Label244)
        Me.TabPage4.Controls.Add(Me.Label245)
        Me.TabPage4.Controls.Add(Me.Label246)
        Me.TabPage4.Controls.Add(Me.Label247)
        Me.TabPage4.Controls.Add(Me.Label248)
        Me.TabPage4.Controls.Add(Me.Label249)
        Me.TabPage4.Controls.Add(Me.Label250)
        Me.TabPage4.Controls.Add(Me.Label251)
        Me.TabPage4.Controls.Add(Me.Label252)
        Me.TabPage4.Controls.Add(Me.Label253)
        Me.TabPage4.Controls.Add(Me.Label254)
        Me.TabPage4.Controls.Add(Me.Label255)
        Me.TabPage4.Controls.Add(Me.Label256)
        Me.TabPage4.Controls.Add(Me.Label257)
        Me.TabPage4.Controls.Add(Me.Label258)
        Me.TabPage4.Controls.Add(Me.Label259)
        Me.TabPage4.Controls.Add(Me.Label260)
        Me.TabPage4.Controls.Add(Me.Label261)
        Me.TabPage4.Controls.Add(Me.Label262)
        Me.TabPage4.Controls.Add(Me.Label263)
        Me.TabPage4.Controls.Add(Me.Label264)
        Me.TabPage4.Controls.Add(Me.Label265)
        Me.TabPage4.Controls.Add(Me.Label266)
        Me.TabPage4.Controls.Add(Me.Label267)
        Me.TabPage4.Controls.Add(Me.Label268)
        Me.TabPage4.Controls.Add(Me.Label269)
        Me.TabPage4.Controls.Add(Me.Label270)
        Me.TabPage4.Controls.Add(Me.Label271)
        Me.TabPage4.Controls.Add(Me.Label272)
        Me.TabPage4.Controls.Add(Me.Label273)
        Me.TabPage4.Controls.Add(Me.Label274)
        Me.TabPage4.Controls.Add(Me.Label275)
        Me.TabPage4.Controls.Add(Me.Label276)
        Me.TabPage4.Controls.Add(Me.Label277)
        Me.TabPage4.Controls.Add(Me.Label278)
        Me.TabPage4.Controls.Add(Me.Label279)
        Me.TabPage4.Controls.Add(Me.Label280)
        Me.TabPage4.Controls.Add(Me.Label281)
        Me.TabPage4.Controls.Add(Me.Label282)
        Me.TabPage4.Controls.Add(Me.Label283)
        Me.TabPage4.Controls.Add(Me.Label284)
        Me.TabPage4.Controls.Add(Me.Label285)
        Me.TabPage4.Controls.Add(Me.Label286)
        Me.TabPage4.Controls.Add(Me.Label287)
        Me.TabPage4.Controls.Add(Me.Label288)
        Me.TabPage4.Controls.Add(Me.Label289)
        Me.TabPage4.Controls.Add(Me.Label290)
        Me.TabPage4.Controls.Add(Me.Label291)
        Me.TabPage4.Controls.Add(Me.Label292)
        Me.TabPage4.Controls.Add(Me.LblBAhpP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(662, 248)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "AhpP"
        '
        'Label295
        '
        Me.Label295.BackColor = System.Drawing.Color.White
        Me.Label295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label295.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label295.Location = New System.Drawing.Point(260, 117)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(55, 19)
        Me.Label295.TabIndex = 184
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label296
        '
        Me.Label296.BackColor = System.Drawing.Color.White
        Me.Label296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label296.Location = New System.Drawing.Point(260, 135)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(55, 19)
        Me.Label296.TabIndex = 185
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label297
        '
        Me.Label297.BackColor = System.Drawing.Color.White
        Me.Label297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label297.Location = New System.Drawing.Point(260, 153)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(55, 19)
        Me.Label297.TabIndex = 186
        Me.Label297.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label298
        '
        Me.Label298.BackColor = System.Drawing.Color.White
        Me.Label298.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label298.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label298.Location = New System.Drawing.Point(316, 117)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(28, 19)
        Me.Label298.TabIndex = 191
        Me.Label298.Text = "%"
        Me.Label298.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label299
        '
        Me.Label299.BackColor = System.Drawing.Color.White
        Me.Label299.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label299.Location = New System.Drawing.Point(260, 171)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(55, 19)
        Me.Label299.TabIndex = 187
        Me.Label299.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label300
        '
        Me.Label300.BackColor = System.Drawing.Color.White
        Me.Label300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label300.Location = New System.Drawing.Point(260, 189)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(55, 19)
        Me.Label300.TabIndex = 188
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label317
        '
        Me.Label317.BackColor = System.Drawing.Color.White
        Me.Label317.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label317.Location = New System.Drawing.Point(316, 225)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(28, 19)
        Me.Label317.TabIndex = 197
        Me.Label317.Text = "%"
        Me.Label317.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label372
        '
        Me.Label372.BackColor = System.Drawing.Color.White
        Me.Label372.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label372.Location = New System.Drawing.Point(260, 207)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(55, 19)
        Me.Label372.TabIndex = 189
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label373
        '
        Me.Label373.BackColor = System.Drawing.Color.White
        Me.Label373.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label373.Location = New System.Drawing.Point(260, 225)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(55, 19)
        Me.Label373.TabIndex = 190
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label374
        '
        Me.Label374.BackColor = System.Drawing.Color.White
        Me.Label374.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label374.Location = New System.Drawing.Point(316, 207)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(28, 19)
        Me.Label374.TabIndex = 196
        Me.Label374.Text = "%"
        Me.Label374.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label375
        '
        Me.Label375.BackColor = System.Drawing.Color.White
        Me.Label375.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label375.Location = New System.Drawing.Point(316, 189)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(28, 19)
        Me.Label375.TabIndex = 195
        Me.Label375.Text = "%"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label376
        '
        Me.Label376.BackColor = System.Drawing.Color.White
        Me.Label376.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label376.Location = New System.Drawing.Point(316, 171)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(28, 19)
        Me.Label376.TabIndex = 194
        Me.Label376.Text = "%"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label377
        '
        Me.Label377.BackColor = System.Drawing.Color.White
        Me.Label377.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label377.Location = New System.Drawing.Point(316, 153)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(28, 19)
        Me.Label377.TabIndex = 193
        Me.Label377.Text = "%"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label378
        '
        Me.Label378.BackColor = System.Drawing.Color.White
        Me.Label378.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label378.Location = New System.Drawing.Point(316, 135)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(28, 19)
        Me.Label378.TabIndex = 192
        Me.Label378.Text = "%"
        Me.Label378.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarAhpP
        '
        Me.TrackBarAhpP.AutoSize = False
        Me.TrackBarAhpP.LargeChange = 1
        Me.TrackBarAhpP.Location = New System.Drawing.Point(169, 34)
        Me.TrackBarAhpP.Maximum = 197
        Me.TrackBarAhpP.Minimum = 1
        Me.TrackBarAhpP.Name = "TrackBarAhpP"
        Me.TrackBarAhpP.Size = New System.Drawing.Size(321, 45)
        Me.TrackBarAhpP.TabIndex = 183
        Me.TrackBarAhpP.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarAhpP.Value = 99
        '
        'Label222
        '
        Me.Label222.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.Location = New System.Drawing.Point(604, 225)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(38, 19)
        Me.Label222.TabIndex = 182
        Me.Label222.Text = "1"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label223
        '
        Me.Label223.BackColor = System.Drawing.SystemColors.Menu
        Me.Label223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(345, 225)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(38, 19)
        Me.Label223.TabIndex = 181
        Me.Label223.Text = "G"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label224
        '
        Me.Label224.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(567, 225)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(38, 19)
        Me.Label224.TabIndex = 180
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label225
        '
        Me.Label225.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(530, 225)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(38, 19)
        Me.Label225.TabIndex = 179
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label226
        '
        Me.Label226.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(493, 225)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(38, 19)
        Me.Label226.TabIndex = 178
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label227
        '
        Me.Label227.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.Location = New System.Drawing.Point(456, 225)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(38, 19)
        Me.Label227.TabIndex = 177
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label228
        '
        Me.Label228.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.Location = New System.Drawing.Point(419, 225)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(38, 19)
        Me.Label228.TabIndex = 176
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Me.Label229.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label229.Enabled = False
        Me.Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.Location = New System.Drawing.Point(382, 225)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(38, 19)
        Me.Label229.TabIndex = 175
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Me.Label230.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.Location = New System.Drawing.Point(22, 225)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(236, 19)
        Me.Label230.TabIndex = 174
        Me.Label230.Text = vbCrLf
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label231
        '
        Me.Label231.BackColor = System.Drawing.SystemColors.Menu
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(604, 99)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(38, 19)
        Me.Label231.TabIndex = 173
        Me.Label231.Text = "G"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label232
        '
        Me.Label232.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.Location = New System.Drawing.Point(604, 207)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(38, 19)
        Me.Label232.TabIndex = 172
        Me.Label232.Text = "1"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label233
        '
        Me.Label233.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.Location = New System.Drawing.Point(604, 189)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(38, 19)
        Me.Label233.TabIndex = 171
        Me.Label233.Text = "1"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Me.Label234.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.Location = New System.Drawing.Point(604, 171)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(38, 19)
        Me.Label234.TabIndex = 170
        Me.Label234.Text = "1"
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.Location = New System.Drawing.Point(604, 153)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(38, 19)
        Me.Label235.TabIndex = 169
        Me.Label235.Text = "1"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(604, 135)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(38, 19)
        Me.Label236.TabIndex = 168
        Me.Label236.Text = "1"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(604, 117)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(38, 19)
        Me.Label237.TabIndex = 167
        Me.Label237.Text = "1"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAhpP
        '
        Me.LblAAhpP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAhpP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAhpP.Location = New System.Drawing.Point(22, 15)
        Me.LblAAhpP.Name = "LblAAhpP"
        Me.LblAAhpP.Size = New System.Drawing.Size(133, 68)
        Me.LblAAhpP.TabIndex = 165
        Me.LblAAhpP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label239
        '
        Me.Label239.BackColor = System.Drawing.SystemColors.Menu
        Me.Label239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.Location = New System.Drawing.Point(345, 207)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(38, 19)
        Me.Label239.TabIndex = 164
        Me.Label239.Text = "F"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label240
        '
        Me.Label240.BackColor = System.Drawing.SystemColors.Menu
        Me.Label240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.Location = New System.Drawing.Point(345, 189)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(38, 19)
        Me.Label240.TabIndex = 163
        Me.Label240.Text = "E"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label241
        '
        Me.Label241.BackColor = System.Drawing.SystemColors.Menu
        Me.Label241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(345, 171)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(38, 19)
        Me.Label241.TabIndex = 162
        Me.Label241.Text = "D"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label242
        '
        Me.Label242.BackColor = System.Drawing.SystemColors.Menu
        Me.Label242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.Location = New System.Drawing.Point(345, 153)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(38, 19)
        Me.Label242.TabIndex = 161
        Me.Label242.Text = "C"
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label243
        '
        Me.Label243.BackColor = System.Drawing.SystemColors.Menu
        Me.Label243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.Location = New System.Drawing.Point(345, 135)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(38, 19)
        Me.Label243.TabIndex = 160
        Me.Label243.Text = "B"
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label244
        '
        Me.Label244.BackColor = System.Drawing.SystemColors.Menu
        Me.Label244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.Location = New System.Drawing.Point(345, 117)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(38, 19)
        Me.Label244.TabIndex = 159
        Me.Label244.Text = "A"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label245
        '
        Me.Label245.BackColor = System.Drawing.SystemColors.Menu
        Me.Label245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.Location = New System.Drawing.Point(567, 99)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(38, 19)
        Me.Label245.TabIndex = 158
        Me.Label245.Text = "F"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Me.Label246.BackColor = System.Drawing.SystemColors.Menu
        Me.Label246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.Location = New System.Drawing.Point(530, 99)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(38, 19)
        Me.Label246.TabIndex = 157
        Me.Label246.Text = "E"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Me.Label247.BackColor = System.Drawing.SystemColors.Menu
        Me.Label247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.Location = New System.Drawing.Point(493, 99)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(38, 19)
        Me.Label247.TabIndex = 156
        Me.Label247.Text = "D"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label248
        '
        Me.Label248.BackColor = System.Drawing.SystemColors.Menu
        Me.Label248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.Location = New System.Drawing.Point(456, 99)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(38, 19)
        Me.Label248.TabIndex = 155
        Me.Label248.Text = "C"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label249
        '
        Me.Label249.BackColor = System.Drawing.SystemColors.Menu
        Me.Label249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.Location = New System.Drawing.Point(419, 99)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(38, 19)
        Me.Label249.TabIndex = 154
        Me.Label249.Text = "B"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label250
        '
        Me.Label250.BackColor = System.Drawing.SystemColors.Menu
        Me.Label250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.Location = New System.Drawing.Point(382, 99)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(38, 19)
        Me.Label250.TabIndex = 153
        Me.Label250.Text = "A"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label251
        '
        Me.Label251.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.Location = New System.Drawing.Point(567, 207)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(38, 19)
        Me.Label251.TabIndex = 152
        Me.Label251.Text = "1"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label252
        '
        Me.Label252.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.Location = New System.Drawing.Point(567, 189)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(38, 19)
        Me.Label252.TabIndex = 151
        Me.Label252.Text = "1"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Me.Label253.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.Location = New System.Drawing.Point(567, 171)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(38, 19)
        Me.Label253.TabIndex = 150
        Me.Label253.Text = "1"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(567, 153)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(38, 19)
        Me.Label254.TabIndex = 149
        Me.Label254.Text = "1"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Me.Label255.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.Location = New System.Drawing.Point(567, 135)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(38, 19)
        Me.Label255.TabIndex = 148
        Me.Label255.Text = "1"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label256
        '
        Me.Label256.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.Location = New System.Drawing.Point(567, 117)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(38, 19)
        Me.Label256.TabIndex = 147
        Me.Label256.Text = "1"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label257
        '
        Me.Label257.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.Location = New System.Drawing.Point(530, 207)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(38, 19)
        Me.Label257.TabIndex = 146
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label258
        '
        Me.Label258.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label258.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.Location = New System.Drawing.Point(530, 189)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(38, 19)
        Me.Label258.TabIndex = 145
        Me.Label258.Text = "1"
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label259
        '
        Me.Label259.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label259.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.Location = New System.Drawing.Point(530, 171)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(38, 19)
        Me.Label259.TabIndex = 144
        Me.Label259.Text = "1"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label260
        '
        Me.Label260.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label260.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.Location = New System.Drawing.Point(530, 153)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(38, 19)
        Me.Label260.TabIndex = 143
        Me.Label260.Text = "1"
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label261
        '
        Me.Label261.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label261.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.Location = New System.Drawing.Point(530, 135)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(38, 19)
        Me.Label261.TabIndex = 142
        Me.Label261.Text = "1"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label262
        '
        Me.Label262.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.Location = New System.Drawing.Point(530, 117)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(38, 19)
        Me.Label262.TabIndex = 141
        Me.Label262.Text = "1"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label263
        '
        Me.Label263.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label263.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.Location = New System.Drawing.Point(493, 207)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(38, 19)
        Me.Label263.TabIndex = 140
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.Location = New System.Drawing.Point(493, 189)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(38, 19)
        Me.Label264.TabIndex = 139
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Me.Label265.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.Location = New System.Drawing.Point(493, 171)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(38, 19)
        Me.Label265.TabIndex = 138
        Me.Label265.Text = "1"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Me.Label266.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.Location = New System.Drawing.Point(493, 153)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(38, 19)
        Me.Label266.TabIndex = 137
        Me.Label266.Text = "1"
        Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label267
        '
        Me.Label267.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.Location = New System.Drawing.Point(493, 135)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(38, 19)
        Me.Label267.TabIndex = 136
        Me.Label267.Text = "1"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label268
        '
        Me.Label268.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.Location = New System.Drawing.Point(493, 117)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(38, 19)
        Me.Label268.TabIndex = 135
        Me.Label268.Text = "1"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label269
        '
        Me.Label269.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label269.Location = New System.Drawing.Point(456, 207)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(38, 19)
        Me.Label269.TabIndex = 134
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label270
        '
        Me.Label270.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label270.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label270.Location = New System.Drawing.Point(456, 189)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(38, 19)
        Me.Label270.TabIndex = 133
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label271
        '
        Me.Label271.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label271.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.Location = New System.Drawing.Point(456, 171)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(38, 19)
        Me.Label271.TabIndex = 132
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.Location = New System.Drawing.Point(456, 153)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(38, 19)
        Me.Label272.TabIndex = 131
        Me.Label272.Text = "1"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label273
        '
        Me.Label273.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label273.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.Location = New System.Drawing.Point(456, 135)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(38, 19)
        Me.Label273.TabIndex = 130
        Me.Label273.Text = "1"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label274.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.Location = New System.Drawing.Point(456, 117)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(38, 19)
        Me.Label274.TabIndex = 129
        Me.Label274.Text = "1"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Me.Label275.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label275.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label275.Location = New System.Drawing.Point(419, 207)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(38, 19)
        Me.Label275.TabIndex = 128
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label276
        '
        Me.Label276.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label276.Location = New System.Drawing.Point(419, 189)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(38, 19)
        Me.Label276.TabIndex = 127
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label277
        '
        Me.Label277.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.Location = New System.Drawing.Point(419, 171)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(38, 19)
        Me.Label277.TabIndex = 126
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label278
        '
        Me.Label278.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label278.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label278.Location = New System.Drawing.Point(419, 153)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(38, 19)
        Me.Label278.TabIndex = 125
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label279
        '
        Me.Label279.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label279.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label279.Location = New System.Drawing.Point(419, 135)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(38, 19)
        Me.Label279.TabIndex = 124
        Me.Label279.Text = "1"
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label280
        '
        Me.Label280.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
