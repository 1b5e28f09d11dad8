Partial Class FrmMonitoreo
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.LblVal4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVal4.Location = New System.Drawing.Point(589, 117)
        Me.LblVal4.Name = "LblVal4"
        Me.LblVal4.Size = New System.Drawing.Size(28, 19)
        Me.LblVal4.TabIndex = 118
        Me.LblVal4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVal3
        '
        Me.LblVal3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblVal3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVal3.Location = New System.Drawing.Point(589, 99)
        Me.LblVal3.Name = "LblVal3"
        Me.LblVal3.Size = New System.Drawing.Size(28, 19)
        Me.LblVal3.TabIndex = 117
        Me.LblVal3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVal2
        '
        Me.LblVal2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblVal2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVal2.Location = New System.Drawing.Point(589, 81)
        Me.LblVal2.Name = "LblVal2"
        Me.LblVal2.Size = New System.Drawing.Size(28, 19)
        Me.LblVal2.TabIndex = 116
        Me.LblVal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVal1
        '
        Me.LblVal1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblVal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVal1.Location = New System.Drawing.Point(589, 63)
        Me.LblVal1.Name = "LblVal1"
        Me.LblVal1.Size = New System.Drawing.Size(28, 19)
        Me.LblVal1.TabIndex = 115
        Me.LblVal1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblahp4
        '
        Me.Lblahp4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lblahp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblahp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblahp4.Location = New System.Drawing.Point(354, 117)
        Me.Lblahp4.Name = "Lblahp4"
        Me.Lblahp4.Size = New System.Drawing.Size(233, 19)
        Me.Lblahp4.TabIndex = 114
        Me.Lblahp4.Text = vbCrLf
        Me.Lblahp4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblahp3
        '
        Me.Lblahp3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lblahp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblahp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblahp3.Location = New System.Drawing.Point(354, 99)
        Me.Lblahp3.Name = "Lblahp3"
        Me.Lblahp3.Size = New System.Drawing.Size(233, 19)
        Me.Lblahp3.TabIndex = 113
        Me.Lblahp3.Text = vbCrLf
        Me.Lblahp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblahp2
        '
        Me.Lblahp2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lblahp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblahp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblahp2.Location = New System.Drawing.Point(354, 81)
        Me.Lblahp2.Name = "Lblahp2"
        Me.Lblahp2.Size = New System.Drawing.Size(233, 19)
        Me.Lblahp2.TabIndex = 112
        Me.Lblahp2.Text = vbCrLf
        Me.Lblahp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblahp1
        '
        Me.Lblahp1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lblahp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblahp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblahp1.Location = New System.Drawing.Point(354, 63)
        Me.Lblahp1.Name = "Lblahp1"
        Me.Lblahp1.Size = New System.Drawing.Size(233, 19)
        Me.Lblahp1.TabIndex = 111
        Me.Lblahp1.Text = vbCrLf
        Me.Lblahp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AhpCoD
        '
        Me.AhpCoD.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpCoD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpCoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpCoD.Location = New System.Drawing.Point(282, 171)
        Me.AhpCoD.Name = "AhpCoD"
        Me.AhpCoD.Size = New System.Drawing.Size(28, 19)
        Me.AhpCoD.TabIndex = 110
        Me.AhpCoD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpL
        '
        Me.AhpL.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpL.Location = New System.Drawing.Point(282, 153)
        Me.AhpL.Name = "AhpL"
        Me.AhpL.Size = New System.Drawing.Size(28, 19)
        Me.AhpL.TabIndex = 109
        Me.AhpL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpPa
        '
        Me.AhpPa.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpPa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpPa.Location = New System.Drawing.Point(282, 135)
        Me.AhpPa.Name = "AhpPa"
        Me.AhpPa.Size = New System.Drawing.Size(28, 19)
        Me.AhpPa.TabIndex = 108
        Me.AhpPa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpC
        '
        Me.AhpC.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpC.Location = New System.Drawing.Point(282, 117)
        Me.AhpC.Name = "AhpC"
        Me.AhpC.Size = New System.Drawing.Size(28, 19)
        Me.AhpC.TabIndex = 107
        Me.AhpC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpA
        '
        Me.AhpA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpA.Location = New System.Drawing.Point(282, 99)
        Me.AhpA.Name = "AhpA"
        Me.AhpA.Size = New System.Drawing.Size(28, 19)
        Me.AhpA.TabIndex = 106
        Me.AhpA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpR
        '
        Me.AhpR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpR.Location = New System.Drawing.Point(282, 81)
        Me.AhpR.Name = "AhpR"
        Me.AhpR.Size = New System.Drawing.Size(28, 19)
        Me.AhpR.TabIndex = 105
        Me.AhpR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AhpP
        '
        Me.AhpP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AhpP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AhpP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AhpP.Location = New System.Drawing.Point(282, 63)
        Me.AhpP.Name = "AhpP"
        Me.AhpP.Size = New System.Drawing.Size(28, 19)
        Me.AhpP.TabIndex = 104
        Me.AhpP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAhpCoD
        '
        Me.LblAhpCoD.BackColor = System.Drawing.Color.White
        Me.LblAhpCoD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpCoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpCoD.Location = New System.Drawing.Point(47, 171)
        Me.LblAhpCoD.Name = "LblAhpCoD"
        Me.LblAhpCoD.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpCoD.TabIndex = 103
        Me.LblAhpCoD.Text = "CONEXIONES DOMICILIARIAS"
        Me.LblAhpCoD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpL
        '
        Me.LblAhpL.BackColor = System.Drawing.Color.White
        Me.LblAhpL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpL.Location = New System.Drawing.Point(47, 153)
        Me.LblAhpL.Name = "LblAhpL"
        Me.LblAhpL.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpL.TabIndex = 102
        Me.LblAhpL.Text = "INSTALACION DE LUMINARIAS"
        Me.LblAhpL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpPa
        '
        Me.LblAhpPa.BackColor = System.Drawing.Color.White
        Me.LblAhpPa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpPa.Location = New System.Drawing.Point(47, 135)
        Me.LblAhpPa.Name = "LblAhpPa"
        Me.LblAhpPa.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpPa.TabIndex = 101
        Me.LblAhpPa.Text = "INSTALACION DE PUESTA A TIERRA"
        Me.LblAhpPa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpC
        '
        Me.LblAhpC.BackColor = System.Drawing.Color.White
        Me.LblAhpC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpC.Location = New System.Drawing.Point(47, 117)
        Me.LblAhpC.Name = "LblAhpC"
        Me.LblAhpC.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpC.TabIndex = 100
        Me.LblAhpC.Text = "MONTAJE DE CONDUCTORES"
        Me.LblAhpC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpA
        '
        Me.LblAhpA.BackColor = System.Drawing.Color.White
        Me.LblAhpA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpA.Location = New System.Drawing.Point(47, 99)
        Me.LblAhpA.Name = "LblAhpA"
        Me.LblAhpA.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpA.TabIndex = 99
        Me.LblAhpA.Text = "MONTAJE DE ARMADOS"
        Me.LblAhpA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpR
        '
        Me.LblAhpR.BackColor = System.Drawing.Color.White
        Me.LblAhpR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpR.Location = New System.Drawing.Point(47, 81)
        Me.LblAhpR.Name = "LblAhpR"
        Me.LblAhpR.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpR.TabIndex = 98
        Me.LblAhpR.Text = "INSTALACION DE RETENIDAS"
        Me.LblAhpR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAhpP
        '
        Me.LblAhpP.BackColor = System.Drawing.Color.White
        Me.LblAhpP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAhpP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAhpP.Location = New System.Drawing.Point(47, 63)
        Me.LblAhpP.Name = "LblAhpP"
        Me.LblAhpP.Size = New System.Drawing.Size(233, 19)
        Me.LblAhpP.TabIndex = 97
        Me.LblAhpP.Text = "INSTALACION DE POSTES DE CONCRETO"
        Me.LblAhpP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(570, 259)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(76, 24)
        Me.Button2.TabIndex = 188
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(457, 259)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(76, 24)
        Me.Button3.TabIndex = 187
        Me.Button3.Text = "Aceptar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmMonitoreo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(664, 289)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmMonitoreo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proceso Jerarquico Analitico"
        CType(Me.TrkbarAHP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TrackBarAhpCoD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.TrackBarAhpL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.TrackBarAhpP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.TrackBarAhpR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.TrackBarAhpPa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
