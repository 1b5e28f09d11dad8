Partial Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(530, 116)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(38, 19)
        Me.Label104.TabIndex = 137
        Me.Label104.Text = "1"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(493, 206)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(38, 19)
        Me.Label105.TabIndex = 136
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(493, 188)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 19)
        Me.Label106.TabIndex = 135
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(493, 170)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(38, 19)
        Me.Label107.TabIndex = 134
        Me.Label107.Text = "1"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(493, 152)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(38, 19)
        Me.Label108.TabIndex = 133
        Me.Label108.Text = "1"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(493, 134)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(38, 19)
        Me.Label109.TabIndex = 132
        Me.Label109.Text = "1"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(493, 116)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(38, 19)
        Me.Label110.TabIndex = 131
        Me.Label110.Text = "1"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(456, 206)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(38, 19)
        Me.Label111.TabIndex = 130
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(456, 188)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(38, 19)
        Me.Label112.TabIndex = 129
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(456, 170)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(38, 19)
        Me.Label113.TabIndex = 128
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(456, 152)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(38, 19)
        Me.Label114.TabIndex = 127
        Me.Label114.Text = "1"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(456, 134)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(38, 19)
        Me.Label115.TabIndex = 126
        Me.Label115.Text = "1"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(456, 116)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(38, 19)
        Me.Label116.TabIndex = 125
        Me.Label116.Text = "1"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(419, 206)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(38, 19)
        Me.Label117.TabIndex = 124
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(419, 188)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(38, 19)
        Me.Label118.TabIndex = 123
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(419, 170)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(38, 19)
        Me.Label119.TabIndex = 122
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(419, 152)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(38, 19)
        Me.Label120.TabIndex = 121
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(419, 134)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(38, 19)
        Me.Label121.TabIndex = 120
        Me.Label121.Text = "1"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(419, 116)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(38, 19)
        Me.Label122.TabIndex = 119
        Me.Label122.Text = "1"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Enabled = False
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(382, 206)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(38, 19)
        Me.Label123.TabIndex = 118
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Enabled = False
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(382, 188)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(38, 19)
        Me.Label124.TabIndex = 117
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Enabled = False
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(382, 170)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(38, 19)
        Me.Label125.TabIndex = 116
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Enabled = False
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(382, 152)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(38, 19)
        Me.Label126.TabIndex = 115
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Enabled = False
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(382, 134)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(38, 19)
        Me.Label127.TabIndex = 114
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(382, 116)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(38, 19)
        Me.Label128.TabIndex = 113
        Me.Label128.Text = "1"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(22, 206)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(236, 19)
        Me.Label129.TabIndex = 112
        Me.Label129.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(22, 188)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(236, 19)
        Me.Label130.TabIndex = 111
        Me.Label130.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(22, 170)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(236, 19)
        Me.Label131.TabIndex = 110
        Me.Label131.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(22, 152)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(236, 19)
        Me.Label132.TabIndex = 109
        Me.Label132.Text = "Contraste de Medidor"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(22, 134)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(236, 19)
        Me.Label133.TabIndex = 108
        Me.Label133.Text = "Instalacion de Medidor"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(22, 116)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(236, 19)
        Me.Label134.TabIndex = 107
        Me.Label134.Text = "Conexion de Acometida Domiciliaria"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBAhpCoD
        '
        Me.LblBAhpCoD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAhpCoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAhpCoD.Location = New System.Drawing.Point(509, 16)
        Me.LblBAhpCoD.Name = "LblBAhpCoD"
        Me.LblBAhpCoD.Size = New System.Drawing.Size(133, 68)
        Me.LblBAhpCoD.TabIndex = 162
        Me.LblBAhpCoD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage3.Controls.Add(Me.Label141)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.Label159)
        Me.TabPage3.Controls.Add(Me.Label214)
        Me.TabPage3.Controls.Add(Me.Label215)
        Me.TabPage3.Controls.Add(Me.Label216)
        Me.TabPage3.Controls.Add(Me.Label217)
        Me.TabPage3.Controls.Add(Me.Label218)
        Me.TabPage3.Controls.Add(Me.Label219)
        Me.TabPage3.Controls.Add(Me.Label220)
        Me.TabPage3.Controls.Add(Me.Label221)
        Me.TabPage3.Controls.Add(Me.Label238)
        Me.TabPage3.Controls.Add(Me.Label293)
        Me.TabPage3.Controls.Add(Me.Label294)
        Me.TabPage3.Controls.Add(Me.TrackBarAhpL)
        Me.TabPage3.Controls.Add(Me.Label143)
        Me.TabPage3.Controls.Add(Me.Label144)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.Label146)
        Me.TabPage3.Controls.Add(Me.Label147)
        Me.TabPage3.Controls.Add(Me.Label148)
        Me.TabPage3.Controls.Add(Me.Label149)
        Me.TabPage3.Controls.Add(Me.Label150)
        Me.TabPage3.Controls.Add(Me.Label151)
        Me.TabPage3.Controls.Add(Me.Label152)
        Me.TabPage3.Controls.Add(Me.Label153)
        Me.TabPage3.Controls.Add(Me.Label154)
        Me.TabPage3.Controls.Add(Me.Label155)
        Me.TabPage3.Controls.Add(Me.Label156)
        Me.TabPage3.Controls.Add(Me.Label157)
        Me.TabPage3.Controls.Add(Me.Label158)
        Me.TabPage3.Controls.Add(Me.LblAAhpL)
        Me.TabPage3.Controls.Add(Me.Label160)
        Me.TabPage3.Controls.Add(Me.Label161)
        Me.TabPage3.Controls.Add(Me.Label162)
        Me.TabPage3.Controls.Add(Me.Label163)
        Me.TabPage3.Controls.Add(Me.Label164)
        Me.TabPage3.Controls.Add(Me.Label165)
        Me.TabPage3.Controls.Add(Me.Label166)
        Me.TabPage3.Controls.Add(Me.Label167)
        Me.TabPage3.Controls.Add(Me.Label168)
        Me.TabPage3.Controls.Add(Me.Label169)
        Me.TabPage3.Controls.Add(Me.Label170)
        Me.TabPage3.Controls.Add(Me.Label171)
        Me.TabPage3.Controls.Add(Me.Label172)
        Me.TabPage3.Controls.Add(Me.Label173)
        Me.TabPage3.Controls.Add(Me.Label174)
        Me.TabPage3.Controls.Add(Me.Label175)
        Me.TabPage3.Controls.Add(Me.Label176)
        Me.TabPage3.Controls.Add(Me.Label177)
        Me.TabPage3.Controls.Add(Me.Label178)
        Me.TabPage3.Controls.Add(Me.Label179)
        Me.TabPage3.Controls.Add(Me.Label180)
        Me.TabPage3.Controls.Add(Me.Label181)
        Me.TabPage3.Controls.Add(Me.Label182)
        Me.TabPage3.Controls.Add(Me.Label183)
        Me.TabPage3.Controls.Add(Me.Label184)
        Me.TabPage3.Controls.Add(Me.Label185)
        Me.TabPage3.Controls.Add(Me.Label186)
        Me.TabPage3.Controls.Add(Me.Label187)
        Me.TabPage3.Controls.Add(Me.Label188)
        Me.TabPage3.Controls.Add(Me.Label189)
        Me.TabPage3.Controls.Add(Me.Label190)
        Me.TabPage3.Controls.Add(Me.Label191)
        Me.TabPage3.Controls.Add(Me.Label192)
        Me.TabPage3.Controls.Add(Me.Label193)
        Me.TabPage3.Controls.Add(Me.Label194)
        Me.TabPage3.Controls.Add(Me.Label195)
        Me.TabPage3.Controls.Add(Me.Label196)
        Me.TabPage3.Controls.Add(Me.Label197)
        Me.TabPage3.Controls.Add(Me.Label198)
        Me.TabPage3.Controls.Add(Me.Label199)
        Me.TabPage3.Controls.Add(Me.Label200)
        Me.TabPage3.Controls.Add(Me.Label201)
        Me.TabPage3.Controls.Add(Me.Label202)
        Me.TabPage3.Controls.Add(Me.Label203)
        Me.TabPage3.Controls.Add(Me.Label204)
        Me.TabPage3.Controls.Add(Me.Label205)
        Me.TabPage3.Controls.Add(Me.Label206)
        Me.TabPage3.Controls.Add(Me.Label207)
        Me.TabPage3.Controls.Add(Me.Label208)
        Me.TabPage3.Controls.Add(Me.Label209)
        Me.TabPage3.Controls.Add(Me.Label210)
        Me.TabPage3.Controls.Add(Me.Label211)
        Me.TabPage3.Controls.Add(Me.Label212)
        Me.TabPage3.Controls.Add(Me.Label213)
        Me.TabPage3.Controls.Add(Me.LblBAhpL)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(662, 248)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "AhpL"
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.White
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(260, 116)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(55, 19)
        Me.Label141.TabIndex = 182
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Location = New System.Drawing.Point(260, 134)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(55, 19)
        Me.Label142.TabIndex = 183
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.White
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label159.Location = New System.Drawing.Point(260, 152)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(55, 19)
        Me.Label159.TabIndex = 184
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.Color.White
        Me.Label214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label214.Location = New System.Drawing.Point(316, 116)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(28, 19)
        Me.Label214.TabIndex = 189
        Me.Label214.Text = "%"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.Color.White
        Me.Label215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label215.Location = New System.Drawing.Point(260, 170)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(55, 19)
        Me.Label215.TabIndex = 185
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label216
        '
        Me.Label216.BackColor = System.Drawing.Color.White
        Me.Label216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label216.Location = New System.Drawing.Point(260, 188)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(55, 19)
        Me.Label216.TabIndex = 186
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label217
        '
        Me.Label217.BackColor = System.Drawing.Color.White
        Me.Label217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label217.Location = New System.Drawing.Point(316, 224)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(28, 19)
        Me.Label217.TabIndex = 195
        Me.Label217.Text = "%"
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label218
        '
        Me.Label218.BackColor = System.Drawing.Color.White
        Me.Label218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label218.Location = New System.Drawing.Point(260, 206)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(55, 19)
        Me.Label218.TabIndex = 187
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label219
        '
        Me.Label219.BackColor = System.Drawing.Color.White
        Me.Label219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label219.Location = New System.Drawing.Point(260, 224)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(55, 19)
        Me.Label219.TabIndex = 188
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label220
        '
        Me.Label220.BackColor = System.Drawing.Color.White
        Me.Label220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label220.Location = New System.Drawing.Point(316, 206)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(28, 19)
        Me.Label220.TabIndex = 194
        Me.Label220.Text = "%"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label221
        '
        Me.Label221.BackColor = System.Drawing.Color.White
        Me.Label221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label221.Location = New System.Drawing.Point(316, 188)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(28, 19)
        Me.Label221.TabIndex = 193
        Me.Label221.Text = "%"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.Color.White
        Me.Label238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label238.Location = New System.Drawing.Point(316, 170)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(28, 19)
        Me.Label238.TabIndex = 192
        Me.Label238.Text = "%"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label293
        '
        Me.Label293.BackColor = System.Drawing.Color.White
        Me.Label293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label293.Location = New System.Drawing.Point(316, 152)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(28, 19)
        Me.Label293.TabIndex = 191
        Me.Label293.Text = "%"
        Me.Label293.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label294
        '
        Me.Label294.BackColor = System.Drawing.Color.White
        Me.Label294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label294.Location = New System.Drawing.Point(316, 134)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(28, 19)
        Me.Label294.TabIndex = 190
        Me.Label294.Text = "%"
        Me.Label294.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarAhpL
        '
        Me.TrackBarAhpL.AutoSize = False
        Me.TrackBarAhpL.LargeChange = 1
        Me.TrackBarAhpL.Location = New System.Drawing.Point(169, 35)
        Me.TrackBarAhpL.Maximum = 197
        Me.TrackBarAhpL.Minimum = 1
        Me.TrackBarAhpL.Name = "TrackBarAhpL"
        Me.TrackBarAhpL.Size = New System.Drawing.Size(321, 45)
        Me.TrackBarAhpL.TabIndex = 181
        Me.TrackBarAhpL.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarAhpL.Value = 99
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(604, 224)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(38, 19)
        Me.Label143.TabIndex = 180
        Me.Label143.Text = "1"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.SystemColors.Menu
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(345, 224)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(38, 19)
        Me.Label144.TabIndex = 179
        Me.Label144.Text = "G"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(567, 224)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(38, 19)
        Me.Label145.TabIndex = 178
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(530, 224)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(38, 19)
        Me.Label146.TabIndex = 177
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(493, 224)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(38, 19)
        Me.Label147.TabIndex = 176
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(456, 224)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(38, 19)
        Me.Label148.TabIndex = 175
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(419, 224)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(38, 19)
        Me.Label149.TabIndex = 174
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label150.Enabled = False
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(382, 224)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(38, 19)
        Me.Label150.TabIndex = 173
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(22, 224)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(236, 19)
        Me.Label151.TabIndex = 172
        Me.Label151.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.SystemColors.Menu
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(604, 98)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(38, 19)
        Me.Label152.TabIndex = 171
        Me.Label152.Text = "G"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(604, 206)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(38, 19)
        Me.Label153.TabIndex = 170
        Me.Label153.Text = "1"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(604, 188)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(38, 19)
        Me.Label154.TabIndex = 169
        Me.Label154.Text = "1"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(604, 170)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(38, 19)
        Me.Label155.TabIndex = 168
        Me.Label155.Text = "1"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(604, 152)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(38, 19)
        Me.Label156.TabIndex = 167
        Me.Label156.Text = "1"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(604, 134)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(38, 19)
        Me.Label157.TabIndex = 166
        Me.Label157.Text = "1"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(604, 116)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(38, 19)
        Me.Label158.TabIndex = 165
        Me.Label158.Text = "1"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAhpL
        '
        Me.LblAAhpL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAhpL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAhpL.Location = New System.Drawing.Point(22, 16)
        Me.LblAAhpL.Name = "LblAAhpL"
        Me.LblAAhpL.Size = New System.Drawing.Size(133, 68)
        Me.LblAAhpL.TabIndex = 163
        Me.LblAAhpL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.SystemColors.Menu
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(345, 206)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(38, 19)
        Me.Label160.TabIndex = 162
        Me.Label160.Text = "F"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.SystemColors.Menu
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(345, 188)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(38, 19)
        Me.Label161.TabIndex = 161
        Me.Label161.Text = "E"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.SystemColors.Menu
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(345, 170)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(38, 19)
        Me.Label162.TabIndex = 160
        Me.Label162.Text = "D"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.SystemColors.Menu
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(345, 152)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(38, 19)
        Me.Label163.TabIndex = 159
        Me.Label163.Text = "C"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.SystemColors.Menu
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(345, 134)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(38, 19)
        Me.Label164.TabIndex = 158
        Me.Label164.Text = "B"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.SystemColors.Menu
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(345, 116)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(38, 19)
        Me.Label165.TabIndex = 157
        Me.Label165.Text = "A"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.SystemColors.Menu
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(567, 98)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(38, 19)
        Me.Label166.TabIndex = 156
        Me.Label166.Text = "F"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.SystemColors.Menu
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(530, 98)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(38, 19)
        Me.Label167.TabIndex = 155
        Me.Label167.Text = "E"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.SystemColors.Menu
        Me.Label168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(493, 98)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(38, 19)
        Me.Label168.TabIndex = 154
        Me.Label168.Text = "D"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.SystemColors.Menu
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(456, 98)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(38, 19)
        Me.Label169.TabIndex = 153
        Me.Label169.Text = "C"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.SystemColors.Menu
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(419, 98)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(38, 19)
        Me.Label170.TabIndex = 152
        Me.Label170.Text = "B"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.SystemColors.Menu
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(382, 98)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(38, 19)
        Me.Label171.TabIndex = 151
        Me.Label171.Text = "A"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(567, 206)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(38, 19)
        Me.Label172.TabIndex = 150
        Me.Label172.Text = "1"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(567, 188)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(38, 19)
        Me.Label173.TabIndex = 149
        Me.Label173.Text = "1"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(567, 170)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(38, 19)
        Me.Label174.TabIndex = 148
        Me.Label174.Text = "1"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(567, 152)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(38, 19)
        Me.Label175.TabIndex = 147
        Me.Label175.Text = "1"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(567, 134)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(38, 19)
        Me.Label176.TabIndex = 146
        Me.Label176.Text = "1"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(567, 116)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(38, 19)
        Me.Label177.TabIndex = 145
        Me.Label177.Text = "1"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(530, 206)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(38, 19)
        Me.Label178.TabIndex = 144
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(530, 188)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(38, 19)
        Me.Label179.TabIndex = 143
        Me.Label179.Text = "1"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(530, 170)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(38, 19)
        Me.Label180.TabIndex = 142
        Me.Label180.Text = "1"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(530, 152)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(38, 19)
        Me.Label181.TabIndex = 141
        Me.Label181.Text = "1"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(530, 134)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(38, 19)
        Me.Label182.TabIndex = 140
        Me.Label182.Text = "1"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(530, 116)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(38, 19)
        Me.Label183.TabIndex = 139
        Me.Label183.Text = "1"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(493, 206)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(38, 19)
        Me.Label184.TabIndex = 138
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(493, 188)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(38, 19)
        Me.Label185.TabIndex = 137
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(493, 170)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(38, 19)
        Me.Label186.TabIndex = 136
        Me.Label186.Text = "1"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(493, 152)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(38, 19)
        Me.Label187.TabIndex = 135
        Me.Label187.Text = "1"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(493, 134)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(38, 19)
        Me.Label188.TabIndex = 134
        Me.Label188.Text = "1"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(493, 116)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(38, 19)
        Me.Label189.TabIndex = 133
        Me.Label189.Text = "1"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(456, 206)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(38, 19)
        Me.Label190.TabIndex = 132
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(456, 188)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(38, 19)
        Me.Label191.TabIndex = 131
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.SystemColors.InactiveCaptionText
    End Sub
End Class
