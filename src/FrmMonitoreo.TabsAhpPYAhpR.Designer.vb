Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports Microsoft.Office.Interop.Excel
Imports System.Windows
Imports EasyNet.MySQL
Imports EasyNet.Empalmes
Partial Public Class FrmMonitoreo
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Label280.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label280.Location = New Drawing.Point(419, 117)
        Label280.Name = "Label280"
        Label280.Size = New Drawing.Size(38, 19)
        Label280.TabIndex = 123
        Label280.Text = "1"
        Label280.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label281
        '
        Label281.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label281.BorderStyle = BorderStyle.FixedSingle
        Label281.Enabled = False
        Label281.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label281.Location = New Drawing.Point(382, 207)
        Label281.Name = "Label281"
        Label281.Size = New Drawing.Size(38, 19)
        Label281.TabIndex = 122
        Label281.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label282
        '
        Label282.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label282.BorderStyle = BorderStyle.FixedSingle
        Label282.Enabled = False
        Label282.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label282.Location = New Drawing.Point(382, 189)
        Label282.Name = "Label282"
        Label282.Size = New Drawing.Size(38, 19)
        Label282.TabIndex = 121
        Label282.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label283
        '
        Label283.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label283.BorderStyle = BorderStyle.FixedSingle
        Label283.Enabled = False
        Label283.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label283.Location = New Drawing.Point(382, 171)
        Label283.Name = "Label283"
        Label283.Size = New Drawing.Size(38, 19)
        Label283.TabIndex = 120
        Label283.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label284
        '
        Label284.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label284.BorderStyle = BorderStyle.FixedSingle
        Label284.Enabled = False
        Label284.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label284.Location = New Drawing.Point(382, 153)
        Label284.Name = "Label284"
        Label284.Size = New Drawing.Size(38, 19)
        Label284.TabIndex = 119
        Label284.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label285
        '
        Label285.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label285.BorderStyle = BorderStyle.FixedSingle
        Label285.Enabled = False
        Label285.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label285.Location = New Drawing.Point(382, 135)
        Label285.Name = "Label285"
        Label285.Size = New Drawing.Size(38, 19)
        Label285.TabIndex = 118
        Label285.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label286
        '
        Label286.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label286.BorderStyle = BorderStyle.FixedSingle
        Label286.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label286.Location = New Drawing.Point(382, 117)
        Label286.Name = "Label286"
        Label286.Size = New Drawing.Size(38, 19)
        Label286.TabIndex = 117
        Label286.Text = "1"
        Label286.TextAlign = Drawing.ContentAlignment.MiddleCenter
        '
        'Label287
        '
        Label287.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label287.BorderStyle = BorderStyle.FixedSingle
        Label287.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label287.Location = New Drawing.Point(22, 207)
        Label287.Name = "Label287"
        Label287.Size = New Drawing.Size(236, 19)
        Label287.TabIndex = 116
        Label287.Text = vbCrLf
        Label287.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'Label288
        '
        Label288.BackColor = Drawing.SystemColors.InactiveCaptionText
        Label288.BorderStyle = BorderStyle.FixedSingle
        Label288.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label288.Location = New Drawing.Point(22, 189)
        Label288.Name = "Label288"
        Label288.Size = New Drawing.Size(236, 19)
        Label288.TabIndex = 115
        Label288.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'Label289
        '
        Label289.BackColor = Drawing.SystemColors.ControlLightLight
        Label289.BorderStyle = BorderStyle.FixedSingle
        Label289.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label289.Location = New Drawing.Point(22, 171)
        Label289.Name = "Label289"
        Label289.Size = New Drawing.Size(236, 19)
        Label289.TabIndex = 114
        Label289.Text = "Relleno y compactacion"
        Label289.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'Label290
        '
        Label290.BackColor = Drawing.SystemColors.ControlLightLight
        Label290.BorderStyle = BorderStyle.FixedSingle
        Label290.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label290.Location = New Drawing.Point(22, 153)
        Label290.Name = "Label290"
        Label290.Size = New Drawing.Size(236, 19)
        Label290.TabIndex = 113
        Label290.Text = "Izaje identificacion y senalizacion"
        Label290.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'Label291
        '
        Label291.BackColor = Drawing.SystemColors.ControlLightLight
        Label291.BorderStyle = BorderStyle.FixedSingle
        Label291.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label291.Location = New Drawing.Point(22, 135)
        Label291.Name = "Label291"
        Label291.Size = New Drawing.Size(236, 19)
        Label291.TabIndex = 112
        Label291.Text = "Excavacion"
        Label291.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'Label292
        '
        Label292.BackColor = Drawing.SystemColors.ControlLightLight
        Label292.BorderStyle = BorderStyle.FixedSingle
        Label292.Font = New Drawing.Font("Microsoft Sans Serif", 6.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label292.Location = New Drawing.Point(22, 117)
        Label292.Name = "Label292"
        Label292.Size = New Drawing.Size(236, 19)
        Label292.TabIndex = 111
        Label292.Text = "Transporte de Poste"
        Label292.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'LblBAhpP
        '
        Me.LblBAhpP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBAhpP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBAhpP.Location = New System.Drawing.Point(509, 15)
        Me.LblBAhpP.Name = "LblBAhpP"
        Me.LblBAhpP.Size = New System.Drawing.Size(133, 68)
        Me.LblBAhpP.TabIndex = 166
        Me.LblBAhpP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage5.Controls.Add(Me.Label379)
        Me.TabPage5.Controls.Add(Me.Label396)
        Me.TabPage5.Controls.Add(Me.Label451)
        Me.TabPage5.Controls.Add(Me.Label452)
        Me.TabPage5.Controls.Add(Me.Label453)
        Me.TabPage5.Controls.Add(Me.Label454)
        Me.TabPage5.Controls.Add(Me.Label455)
        Me.TabPage5.Controls.Add(Me.Label456)
        Me.TabPage5.Controls.Add(Me.Label457)
        Me.TabPage5.Controls.Add(Me.Label458)
        Me.TabPage5.Controls.Add(Me.Label459)
        Me.TabPage5.Controls.Add(Me.Label460)
        Me.TabPage5.Controls.Add(Me.Label461)
        Me.TabPage5.Controls.Add(Me.Label462)
        Me.TabPage5.Controls.Add(Me.TrackBarAhpR)
        Me.TabPage5.Controls.Add(Me.Label380)
        Me.TabPage5.Controls.Add(Me.Label381)
        Me.TabPage5.Controls.Add(Me.Label382)
        Me.TabPage5.Controls.Add(Me.Label383)
        Me.TabPage5.Controls.Add(Me.Label384)
        Me.TabPage5.Controls.Add(Me.Label385)
        Me.TabPage5.Controls.Add(Me.Label386)
        Me.TabPage5.Controls.Add(Me.Label387)
        Me.TabPage5.Controls.Add(Me.Label388)
        Me.TabPage5.Controls.Add(Me.Label389)
        Me.TabPage5.Controls.Add(Me.Label390)
        Me.TabPage5.Controls.Add(Me.Label391)
        Me.TabPage5.Controls.Add(Me.Label392)
        Me.TabPage5.Controls.Add(Me.Label393)
        Me.TabPage5.Controls.Add(Me.Label394)
        Me.TabPage5.Controls.Add(Me.Label395)
        Me.TabPage5.Controls.Add(Me.LblAAhpR)
        Me.TabPage5.Controls.Add(Me.Label397)
        Me.TabPage5.Controls.Add(Me.Label398)
        Me.TabPage5.Controls.Add(Me.Label399)
        Me.TabPage5.Controls.Add(Me.Label400)
        Me.TabPage5.Controls.Add(Me.Label401)
        Me.TabPage5.Controls.Add(Me.Label402)
        Me.TabPage5.Controls.Add(Me.Label403)
        Me.TabPage5.Controls.Add(Me.Label404)
        Me.TabPage5.Controls.Add(Me.Label405)
        Me.TabPage5.Controls.Add(Me.Label406)
        Me.TabPage5.Controls.Add(Me.Label407)
        Me.TabPage5.Controls.Add(Me.Label408)
        Me.TabPage5.Controls.Add(Me.Label409)
        Me.TabPage5.Controls.Add(Me.Label410)
        Me.TabPage5.Controls.Add(Me.Label411)
        Me.TabPage5.Controls.Add(Me.Label412)
        Me.TabPage5.Controls.Add(Me.Label413)
        Me.TabPage5.Controls.Add(Me.Label414)
        Me.TabPage5.Controls.Add(Me.Label415)
        Me.TabPage5.Controls.Add(Me.Label416)
        Me.TabPage5.Controls.Add(Me.Label417)
        Me.TabPage5.Controls.Add(Me.Label418)
        Me.TabPage5.Controls.Add(Me.Label419)
        Me.TabPage5.Controls.Add(Me.Label420)
        Me.TabPage5.Controls.Add(Me.Label421)
        Me.TabPage5.Controls.Add(Me.Label422)
        Me.TabPage5.Controls.Add(Me.Label423)
        Me.TabPage5.Controls.Add(Me.Label424)
        Me.TabPage5.Controls.Add(Me.Label425)
        Me.TabPage5.Controls.Add(Me.Label426)
        Me.TabPage5.Controls.Add(Me.Label427)
        Me.TabPage5.Controls.Add(Me.Label428)
        Me.TabPage5.Controls.Add(Me.Label429)
        Me.TabPage5.Controls.Add(Me.Label430)
        Me.TabPage5.Controls.Add(Me.Label431)
        Me.TabPage5.Controls.Add(Me.Label432)
        Me.TabPage5.Controls.Add(Me.Label433)
        Me.TabPage5.Controls.Add(Me.Label434)
        Me.TabPage5.Controls.Add(Me.Label435)
        Me.TabPage5.Controls.Add(Me.Label436)
        Me.TabPage5.Controls.Add(Me.Label437)
        Me.TabPage5.Controls.Add(Me.Label438)
        Me.TabPage5.Controls.Add(Me.Label439)
        Me.TabPage5.Controls.Add(Me.Label440)
        Me.TabPage5.Controls.Add(Me.Label441)
        Me.TabPage5.Controls.Add(Me.Label442)
        Me.TabPage5.Controls.Add(Me.Label443)
        Me.TabPage5.Controls.Add(Me.Label444)
        Me.TabPage5.Controls.Add(Me.Label445)
        Me.TabPage5.Controls.Add(Me.Label446)
        Me.TabPage5.Controls.Add(Me.Label447)
        Me.TabPage5.Controls.Add(Me.Label448)
        Me.TabPage5.Controls.Add(Me.Label449)
        Me.TabPage5.Controls.Add(Me.Label450)
        Me.TabPage5.Controls.Add(Me.LblBAhpR)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(662, 248)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "AhpR"
        '
        'Label379
        '
        Me.Label379.BackColor = System.Drawing.Color.White
        Me.Label379.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label379.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label379.Location = New System.Drawing.Point(260, 117)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(55, 19)
        Me.Label379.TabIndex = 188
        Me.Label379.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label396
        '
        Me.Label396.BackColor = System.Drawing.Color.White
        Me.Label396.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label396.Location = New System.Drawing.Point(260, 135)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(55, 19)
        Me.Label396.TabIndex = 189
        Me.Label396.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label451
        '
        Me.Label451.BackColor = System.Drawing.Color.White
        Me.Label451.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label451.Location = New System.Drawing.Point(260, 153)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(55, 19)
        Me.Label451.TabIndex = 190
        Me.Label451.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label452
        '
        Me.Label452.BackColor = System.Drawing.Color.White
        Me.Label452.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label452.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label452.Location = New System.Drawing.Point(316, 117)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(28, 19)
        Me.Label452.TabIndex = 195
        Me.Label452.Text = "%"
        Me.Label452.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label453
        '
        Me.Label453.BackColor = System.Drawing.Color.White
        Me.Label453.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label453.Location = New System.Drawing.Point(260, 171)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(55, 19)
        Me.Label453.TabIndex = 191
        Me.Label453.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label454
        '
        Me.Label454.BackColor = System.Drawing.Color.White
        Me.Label454.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label454.Location = New System.Drawing.Point(260, 189)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(55, 19)
        Me.Label454.TabIndex = 192
        Me.Label454.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label455
        '
        Me.Label455.BackColor = System.Drawing.Color.White
        Me.Label455.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label455.Location = New System.Drawing.Point(316, 225)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(28, 19)
        Me.Label455.TabIndex = 201
        Me.Label455.Text = "%"
        Me.Label455.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label456
        '
        Me.Label456.BackColor = System.Drawing.Color.White
        Me.Label456.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label456.Location = New System.Drawing.Point(260, 207)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(55, 19)
        Me.Label456.TabIndex = 193
        Me.Label456.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label457
        '
        Me.Label457.BackColor = System.Drawing.Color.White
        Me.Label457.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label457.Location = New System.Drawing.Point(260, 225)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(55, 19)
        Me.Label457.TabIndex = 194
        Me.Label457.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label458
        '
        Me.Label458.BackColor = System.Drawing.Color.White
        Me.Label458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label458.Location = New System.Drawing.Point(316, 207)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(28, 19)
        Me.Label458.TabIndex = 200
        Me.Label458.Text = "%"
        Me.Label458.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label459
        '
        Me.Label459.BackColor = System.Drawing.Color.White
        Me.Label459.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label459.Location = New System.Drawing.Point(316, 189)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(28, 19)
        Me.Label459.TabIndex = 199
        Me.Label459.Text = "%"
        Me.Label459.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label460
        '
        Me.Label460.BackColor = System.Drawing.Color.White
        Me.Label460.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label460.Location = New System.Drawing.Point(316, 171)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(28, 19)
        Me.Label460.TabIndex = 198
        Me.Label460.Text = "%"
        Me.Label460.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label461
        '
        Me.Label461.BackColor = System.Drawing.Color.White
        Me.Label461.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label461.Location = New System.Drawing.Point(316, 153)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(28, 19)
        Me.Label461.TabIndex = 197
        Me.Label461.Text = "%"
        Me.Label461.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label462
        '
        Me.Label462.BackColor = System.Drawing.Color.White
        Me.Label462.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label462.Location = New System.Drawing.Point(316, 135)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(28, 19)
        Me.Label462.TabIndex = 196
        Me.Label462.Text = "%"
        Me.Label462.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarAhpR
        '
        Me.TrackBarAhpR.AutoSize = False
        Me.TrackBarAhpR.LargeChange = 1
        Me.TrackBarAhpR.Location = New System.Drawing.Point(169, 35)
        Me.TrackBarAhpR.Maximum = 197
        Me.TrackBarAhpR.Minimum = 1
        Me.TrackBarAhpR.Name = "TrackBarAhpR"
        Me.TrackBarAhpR.Size = New System.Drawing.Size(321, 45)
        Me.TrackBarAhpR.TabIndex = 187
        Me.TrackBarAhpR.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarAhpR.Value = 99
        '
        'Label380
        '
        Me.Label380.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label380.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label380.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label380.Location = New System.Drawing.Point(604, 225)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(38, 19)
        Me.Label380.TabIndex = 186
        Me.Label380.Text = "1"
        Me.Label380.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label381
        '
        Me.Label381.BackColor = System.Drawing.SystemColors.Menu
        Me.Label381.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label381.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label381.Location = New System.Drawing.Point(345, 225)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(38, 19)
        Me.Label381.TabIndex = 185
        Me.Label381.Text = "G"
        Me.Label381.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label382
        '
        Me.Label382.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label382.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label382.Location = New System.Drawing.Point(567, 225)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(38, 19)
        Me.Label382.TabIndex = 184
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label383
        '
        Me.Label383.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label383.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label383.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label383.Location = New System.Drawing.Point(530, 225)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(38, 19)
        Me.Label383.TabIndex = 183
        Me.Label383.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label384
        '
        Me.Label384.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label384.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label384.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label384.Location = New System.Drawing.Point(493, 225)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(38, 19)
        Me.Label384.TabIndex = 182
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label385
        '
        Me.Label385.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label385.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label385.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label385.Location = New System.Drawing.Point(456, 225)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(38, 19)
        Me.Label385.TabIndex = 181
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label386
        '
        Me.Label386.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label386.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label386.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label386.Location = New System.Drawing.Point(419, 225)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(38, 19)
        Me.Label386.TabIndex = 180
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label387
        '
        Me.Label387.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label387.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label387.Enabled = False
        Me.Label387.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label387.Location = New System.Drawing.Point(382, 225)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(38, 19)
        Me.Label387.TabIndex = 179
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label388
        '
        Me.Label388.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label388.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label388.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label388.Location = New System.Drawing.Point(22, 225)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(236, 19)
        Me.Label388.TabIndex = 178
        Me.Label388.Text = vbCrLf
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label389
        '
        Me.Label389.BackColor = System.Drawing.SystemColors.Menu
        Me.Label389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label389.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label389.Location = New System.Drawing.Point(604, 99)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(38, 19)
        Me.Label389.TabIndex = 177
        Me.Label389.Text = "G"
        Me.Label389.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label390
        '
        Me.Label390.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label390.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.Location = New System.Drawing.Point(604, 207)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(38, 19)
        Me.Label390.TabIndex = 176
        Me.Label390.Text = "1"
        Me.Label390.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label391
        '
        Me.Label391.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label391.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label391.Location = New System.Drawing.Point(604, 189)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(38, 19)
        Me.Label391.TabIndex = 175
        Me.Label391.Text = "1"
        Me.Label391.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label392
        '
        Me.Label392.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label392.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label392.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label392.Location = New System.Drawing.Point(604, 171)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(38, 19)
        Me.Label392.TabIndex = 174
        Me.Label392.Text = "1"
        Me.Label392.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label393
        '
        Me.Label393.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label393.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label393.Location = New System.Drawing.Point(604, 153)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(38, 19)
        Me.Label393.TabIndex = 173
        Me.Label393.Text = "1"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label394
        '
        Me.Label394.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label394.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label394.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label394.Location = New System.Drawing.Point(604, 135)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(38, 19)
        Me.Label394.TabIndex = 172
        Me.Label394.Text = "1"
        Me.Label394.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label395
        '
        Me.Label395.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label395.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label395.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label395.Location = New System.Drawing.Point(604, 117)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(38, 19)
        Me.Label395.TabIndex = 171
        Me.Label395.Text = "1"
        Me.Label395.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAAhpR
        '
        Me.LblAAhpR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAAhpR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAAhpR.Location = New System.Drawing.Point(22, 16)
        Me.LblAAhpR.Name = "LblAAhpR"
        Me.LblAAhpR.Size = New System.Drawing.Size(133, 68)
        Me.LblAAhpR.TabIndex = 169
        Me.LblAAhpR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label397
        '
        Me.Label397.BackColor = System.Drawing.SystemColors.Menu
        Me.Label397.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label397.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label397.Location = New System.Drawing.Point(345, 207)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(38, 19)
        Me.Label397.TabIndex = 168
        Me.Label397.Text = "F"
        Me.Label397.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label398
        '
        Me.Label398.BackColor = System.Drawing.SystemColors.Menu
        Me.Label398.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label398.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label398.Location = New System.Drawing.Point(345, 189)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(38, 19)
        Me.Label398.TabIndex = 167
        Me.Label398.Text = "E"
        Me.Label398.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label399
        '
        Me.Label399.BackColor = System.Drawing.SystemColors.Menu
        Me.Label399.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label399.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label399.Location = New System.Drawing.Point(345, 171)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(38, 19)
        Me.Label399.TabIndex = 166
        Me.Label399.Text = "D"
        Me.Label399.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label400
        '
        Me.Label400.BackColor = System.Drawing.SystemColors.Menu
        Me.Label400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label400.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label400.Location = New System.Drawing.Point(345, 153)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(38, 19)
        Me.Label400.TabIndex = 165
        Me.Label400.Text = "C"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label401
        '
        Me.Label401.BackColor = System.Drawing.SystemColors.Menu
        Me.Label401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label401.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label401.Location = New System.Drawing.Point(345, 135)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(38, 19)
        Me.Label401.TabIndex = 164
        Me.Label401.Text = "B"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label402
        '
        Me.Label402.BackColor = System.Drawing.SystemColors.Menu
        Me.Label402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label402.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label402.Location = New System.Drawing.Point(345, 117)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(38, 19)
        Me.Label402.TabIndex = 163
        Me.Label402.Text = "A"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label403
        '
        Me.Label403.BackColor = System.Drawing.SystemColors.Menu
        Me.Label403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label403.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label403.Location = New System.Drawing.Point(567, 99)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(38, 19)
        Me.Label403.TabIndex = 162
        Me.Label403.Text = "F"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label404
        '
        Me.Label404.BackColor = System.Drawing.SystemColors.Menu
        Me.Label404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label404.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label404.Location = New System.Drawing.Point(530, 99)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(38, 19)
        Me.Label404.TabIndex = 161
        Me.Label404.Text = "E"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label405
        '
        Me.Label405.BackColor = System.Drawing.SystemColors.Menu
        Me.Label405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label405.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label405.Location = New System.Drawing.Point(493, 99)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(38, 19)
        Me.Label405.TabIndex = 160
        Me.Label405.Text = "D"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label406
        '
        Me.Label406.BackColor = System.Drawing.SystemColors.Menu
        Me.Label406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label406.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label406.Location = New System.Drawing.Point(456, 99)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(38, 19)
        Me.Label406.TabIndex = 159
        Me.Label406.Text = "C"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label407
        '
        Me.Label407.BackColor = System.Drawing.SystemColors.Menu
        Me.Label407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label407.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label407.Location = New System.Drawing.Point(419, 99)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(38, 19)
        Me.Label407.TabIndex = 158
        Me.Label407.Text = "B"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label408
        '
        Me.Label408.BackColor = System.Drawing.SystemColors.Menu
        Me.Label408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label408.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label408.Location = New System.Drawing.Point(382, 99)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(38, 19)
        Me.Label408.TabIndex = 157
        Me.Label408.Text = "A"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label409
        '
        Me.Label409.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label409.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label409.Location = New System.Drawing.Point(567, 207)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(38, 19)
        Me.Label409.TabIndex = 156
        Me.Label409.Text = "1"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label410
        '
        Me.Label410.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label410.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label410.Location = New System.Drawing.Point(567, 189)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(38, 19)
        Me.Label410.TabIndex = 155
        Me.Label410.Text = "1"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label411
        '
        Me.Label411.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label411.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label411.Location = New System.Drawing.Point(567, 171)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(38, 19)
        Me.Label411.TabIndex = 154
        Me.Label411.Text = "1"
        Me.Label411.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label412
        '
        Me.Label412.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label412.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label412.Location = New System.Drawing.Point(567, 153)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(38, 19)
        Me.Label412.TabIndex = 153
        Me.Label412.Text = "1"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label413
        '
        Me.Label413.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label413.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label413.Location = New System.Drawing.Point(567, 135)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(38, 19)
        Me.Label413.TabIndex = 152
        Me.Label413.Text = "1"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label414
        '
        Me.Label414.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label414.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label414.Location = New System.Drawing.Point(567, 117)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(38, 19)
        Me.Label414.TabIndex = 151
        Me.Label414.Text = "1"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label415
        '
        Me.Label415.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label415.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label415.Location = New System.Drawing.Point(530, 207)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(38, 19)
        Me.Label415.TabIndex = 150
        Me.Label415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label416
        '
        Me.Label416.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label416.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label416.Location = New System.Drawing.Point(530, 189)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(38, 19)
        Me.Label416.TabIndex = 149
        Me.Label416.Text = "1"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label417
        '
        Me.Label417.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label417.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label417.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label417.Location = New System.Drawing.Point(530, 171)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(38, 19)
        Me.Label417.TabIndex = 148
        Me.Label417.Text = "1"
        Me.Label417.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label418
        '
        Me.Label418.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label418.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label418.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label418.Location = New System.Drawing.Point(530, 153)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(38, 19)
        Me.Label418.TabIndex = 147
        Me.Label418.Text = "1"
        Me.Label418.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label419
        '
        Me.Label419.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label419.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label419.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label419.Location = New System.Drawing.Point(530, 135)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(38, 19)
        Me.Label419.TabIndex = 146
        Me.Label419.Text = "1"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label420
        '
        Me.Label420.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label420.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label420.Location = New System.Drawing.Point(530, 117)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(38, 19)
        Me.Label420.TabIndex = 145
        Me.Label420.Text = "1"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label421
        '
        Me.Label421.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label421.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label421.Location = New System.Drawing.Point(493, 207)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(38, 19)
        Me.Label421.TabIndex = 144
        Me.Label421.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label422
        '
        Me.Label422.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label422.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label422.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label422.Location = New System.Drawing.Point(493, 189)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(38, 19)
        Me.Label422.TabIndex = 143
        Me.Label422.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label423
        '
        Me.Label423.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label423.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label423.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label423.Location = New System.Drawing.Point(493, 171)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(38, 19)
        Me.Label423.TabIndex = 142
        Me.Label423.Text = "1"
        Me.Label423.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label424
        '
        Me.Label424.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label424.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label424.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label424.Location = New System.Drawing.Point(493, 153)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(38, 19)
        Me.Label424.TabIndex = 141
        Me.Label424.Text = "1"
        Me.Label424.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label425
        '
        Me.Label425.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label425.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label425.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label425.Location = New System.Drawing.Point(493, 135)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(38, 19)
        Me.Label425.TabIndex = 140
        Me.Label425.Text = "1"
        Me.Label425.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label426
        '
        Me.Label426.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label426.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label426.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label426.Location = New System.Drawing.Point(493, 117)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(38, 19)
        Me.Label426.TabIndex = 139
        Me.Label426.Text = "1"
        Me.Label426.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label427
        '
        Me.Label427.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label427.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label427.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label427.Location = New System.Drawing.Point(456, 207)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(38, 19)
        Me.Label427.TabIndex = 138
        Me.Label427.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label428
        '
        Me.Label428.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label428.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label428.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label428.Location = New System.Drawing.Point(456, 189)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(38, 19)
        Me.Label428.TabIndex = 137
        Me.Label428.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label429
        '
        Me.Label429.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label429.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label429.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label429.Location = New System.Drawing.Point(456, 171)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(38, 19)
        Me.Label429.TabIndex = 136
        Me.Label429.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label430
        '
        Me.Label430.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label430.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label430.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label430.Location = New System.Drawing.Point(456, 153)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(38, 19)
        Me.Label430.TabIndex = 135
        Me.Label430.Text = "1"
        Me.Label430.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label431
        '
        Me.Label431.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label431.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label431.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label431.Location = New System.Drawing.Point(456, 135)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(38, 19)
        Me.Label431.TabIndex = 134
        Me.Label431.Text = "1"
        Me.Label431.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label432
        '
        Me.Label432.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label432.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label432.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label432.Location = New System.Drawing.Point(456, 117)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(38, 19)
        Me.Label432.TabIndex = 133
        Me.Label432.Text = "1"
        Me.Label432.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label433
        '
        Me.Label433.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label433.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label433.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label433.Location = New System.Drawing.Point(419, 207)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(38, 19)
        Me.Label433.TabIndex = 132
        Me.Label433.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label434
        '
        Me.Label434.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label434.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label434.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label434.Location = New System.Drawing.Point(419, 189)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(38, 19)
        Me.Label434.TabIndex = 131
        Me.Label434.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label435
        '
        Me.Label435.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label435.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label435.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label435.Location = New System.Drawing.Point(419, 171)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(38, 19)
        Me.Label435.TabIndex = 130
        Me.Label435.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label436
        '
        Me.Label436.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label436.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label436.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label436.Location = New System.Drawing.Point(419, 153)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(38, 19)
        Me.Label436.TabIndex = 129
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label437
        '
        Me.Label437.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label437.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label437.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label437.Location = New System.Drawing.Point(419, 135)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(38, 19)
        Me.Label437.TabIndex = 128
        Me.Label437.Text = "1"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label438
        '
        Me.Label438.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label438.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label438.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label438.Location = New System.Drawing.Point(419, 117)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(38, 19)
        Me.Label438.TabIndex = 127
        Me.Label438.Text = "1"
        Me.Label438.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label439
        '
        Me.Label439.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label439.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label439.Enabled = False
        Me.Label439.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label439.Location = New System.Drawing.Point(382, 207)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(38, 19)
        Me.Label439.TabIndex = 126
        Me.Label439.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label440
        '
        Me.Label440.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label440.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label440.Enabled = False
        Me.Label440.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label440.Location = New System.Drawing.Point(382, 189)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(38, 19)
        Me.Label440.TabIndex = 125
        Me.Label440.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label441
        '
        Me.Label441.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label441.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label441.Enabled = False
        Me.Label441.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label441.Location = New System.Drawing.Point(382, 171)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(38, 19)
        Me.Label441.TabIndex = 124
        Me.Label441.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label442
        '
        Me.Label442.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label442.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label442.Enabled = False
        Me.Label442.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label442.Location = New System.Drawing.Point(382, 153)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(38, 19)
        Me.Label442.TabIndex = 123
        Me.Label442.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label443
        '
        Me.Label443.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label443.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label443.Enabled = False
        Me.Label443.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label443.Location = New System.Drawing.Point(382, 135)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(38, 19)
        Me.Label443.TabIndex = 122
        Me.Label443.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label444
        '
        Me.Label444.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label444.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label444.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label444.Location = New System.Drawing.Point(382, 117)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(38, 19)
        Me.Label444.TabIndex = 121
        Me.Label444.Text = "1"
        Me.Label444.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label445
        '
        Me.Label445.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label445.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label445.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label445.Location = New System.Drawing.Point(22, 207)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(236, 19)
        Me.Label445.TabIndex = 120
        Me.Label445.Text = vbCrLf
        Me.Label445.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label446
        '
        Me.Label446.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label446.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label446.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label446.Location = New System.Drawing.Point(22, 189)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(236, 19)
        Me.Label446.TabIndex = 119
        Me.Label446.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label447
        '
        Me.Label447.BackColor = System.Drawing.SystemColors.InactiveCaptionText
    End Sub

End Class
