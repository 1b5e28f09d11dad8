<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMonitor
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMonitor))
        Me.Partida7 = New System.Windows.Forms.Label()
        Me.Partida6 = New System.Windows.Forms.Label()
        Me.Partida5 = New System.Windows.Forms.Label()
        Me.Partida4 = New System.Windows.Forms.Label()
        Me.Partida3 = New System.Windows.Forms.Label()
        Me.Partida2 = New System.Windows.Forms.Label()
        Me.Partida1 = New System.Windows.Forms.Label()
        Me.PrBarP = New System.Windows.Forms.ProgressBar()
        Me.PrBarR = New System.Windows.Forms.ProgressBar()
        Me.PrBarC = New System.Windows.Forms.ProgressBar()
        Me.PrBarA = New System.Windows.Forms.ProgressBar()
        Me.PrBarL = New System.Windows.Forms.ProgressBar()
        Me.PrBarPa = New System.Windows.Forms.ProgressBar()
        Me.PrBarCoD = New System.Windows.Forms.ProgressBar()
        Me.PrBarGeneral = New System.Windows.Forms.ProgressBar()
        Me.LblCoD = New System.Windows.Forms.Label()
        Me.LblL = New System.Windows.Forms.Label()
        Me.LblPa = New System.Windows.Forms.Label()
        Me.LblC = New System.Windows.Forms.Label()
        Me.LblA = New System.Windows.Forms.Label()
        Me.LblR = New System.Windows.Forms.Label()
        Me.LblP = New System.Windows.Forms.Label()
        Me.LblGeneral = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Partida7
        '
        Me.Partida7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida7.Location = New System.Drawing.Point(12, 127)
        Me.Partida7.Name = "Partida7"
        Me.Partida7.Size = New System.Drawing.Size(315, 19)
        Me.Partida7.TabIndex = 78
        Me.Partida7.Text = "Conexiones Domiciliarias"
        Me.Partida7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida6
        '
        Me.Partida6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida6.Location = New System.Drawing.Point(12, 109)
        Me.Partida6.Name = "Partida6"
        Me.Partida6.Size = New System.Drawing.Size(315, 19)
        Me.Partida6.TabIndex = 77
        Me.Partida6.Text = "Instalacion de Luminarias"
        Me.Partida6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida5
        '
        Me.Partida5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida5.Location = New System.Drawing.Point(12, 91)
        Me.Partida5.Name = "Partida5"
        Me.Partida5.Size = New System.Drawing.Size(315, 19)
        Me.Partida5.TabIndex = 76
        Me.Partida5.Text = "Instalacion de Puesta a Tierra"
        Me.Partida5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida4
        '
        Me.Partida4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida4.Location = New System.Drawing.Point(12, 73)
        Me.Partida4.Name = "Partida4"
        Me.Partida4.Size = New System.Drawing.Size(315, 19)
        Me.Partida4.TabIndex = 75
        Me.Partida4.Text = "Montaje de Conductores Autoportantes"
        Me.Partida4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida3
        '
        Me.Partida3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida3.Location = New System.Drawing.Point(12, 55)
        Me.Partida3.Name = "Partida3"
        Me.Partida3.Size = New System.Drawing.Size(315, 19)
        Me.Partida3.TabIndex = 74
        Me.Partida3.Text = "Montaje de Armados"
        Me.Partida3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida2
        '
        Me.Partida2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida2.Location = New System.Drawing.Point(12, 37)
        Me.Partida2.Name = "Partida2"
        Me.Partida2.Size = New System.Drawing.Size(315, 19)
        Me.Partida2.TabIndex = 73
        Me.Partida2.Text = "Instalacion de Retenidas"
        Me.Partida2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Partida1
        '
        Me.Partida1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Partida1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida1.Location = New System.Drawing.Point(12, 19)
        Me.Partida1.Name = "Partida1"
        Me.Partida1.Size = New System.Drawing.Size(315, 19)
        Me.Partida1.TabIndex = 72
        Me.Partida1.Text = "Instalacion de Postes de Concreto"
        Me.Partida1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrBarP
        '
        Me.PrBarP.Location = New System.Drawing.Point(225, 21)
        Me.PrBarP.Name = "PrBarP"
        Me.PrBarP.Size = New System.Drawing.Size(100, 15)
        Me.PrBarP.TabIndex = 79
        '
        'PrBarR
        '
        Me.PrBarR.Location = New System.Drawing.Point(225, 39)
        Me.PrBarR.Name = "PrBarR"
        Me.PrBarR.Size = New System.Drawing.Size(100, 15)
        Me.PrBarR.TabIndex = 80
        '
        'PrBarC
        '
        Me.PrBarC.Location = New System.Drawing.Point(225, 75)
        Me.PrBarC.Name = "PrBarC"
        Me.PrBarC.Size = New System.Drawing.Size(100, 15)
        Me.PrBarC.TabIndex = 82
        '
        'PrBarA
        '
        Me.PrBarA.Location = New System.Drawing.Point(225, 57)
        Me.PrBarA.Name = "PrBarA"
        Me.PrBarA.Size = New System.Drawing.Size(100, 15)
        Me.PrBarA.TabIndex = 81
        '
        'PrBarL
        '
        Me.PrBarL.Location = New System.Drawing.Point(225, 111)
        Me.PrBarL.Name = "PrBarL"
        Me.PrBarL.Size = New System.Drawing.Size(100, 15)
        Me.PrBarL.TabIndex = 84
        '
        'PrBarPa
        '
        Me.PrBarPa.Location = New System.Drawing.Point(225, 93)
        Me.PrBarPa.Name = "PrBarPa"
        Me.PrBarPa.Size = New System.Drawing.Size(100, 15)
        Me.PrBarPa.TabIndex = 83
        '
        'PrBarCoD
        '
        Me.PrBarCoD.Location = New System.Drawing.Point(225, 129)
        Me.PrBarCoD.Name = "PrBarCoD"
        Me.PrBarCoD.Size = New System.Drawing.Size(100, 15)
        Me.PrBarCoD.TabIndex = 85
        '
        'PrBarGeneral
        '
        Me.PrBarGeneral.Location = New System.Drawing.Point(12, 152)
        Me.PrBarGeneral.Name = "PrBarGeneral"
        Me.PrBarGeneral.Size = New System.Drawing.Size(315, 19)
        Me.PrBarGeneral.TabIndex = 86
        '
        'LblCoD
        '
        Me.LblCoD.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblCoD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCoD.Location = New System.Drawing.Point(331, 127)
        Me.LblCoD.Name = "LblCoD"
        Me.LblCoD.Size = New System.Drawing.Size(31, 19)
        Me.LblCoD.TabIndex = 93
        Me.LblCoD.Text = vbCrLf
        Me.LblCoD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblL
        '
        Me.LblL.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblL.Location = New System.Drawing.Point(331, 109)
        Me.LblL.Name = "LblL"
        Me.LblL.Size = New System.Drawing.Size(31, 19)
        Me.LblL.TabIndex = 92
        Me.LblL.Text = vbCrLf
        Me.LblL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPa
        '
        Me.LblPa.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblPa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPa.Location = New System.Drawing.Point(331, 91)
        Me.LblPa.Name = "LblPa"
        Me.LblPa.Size = New System.Drawing.Size(31, 19)
        Me.LblPa.TabIndex = 91
        Me.LblPa.Text = vbCrLf
        Me.LblPa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblC
        '
        Me.LblC.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC.Location = New System.Drawing.Point(331, 73)
        Me.LblC.Name = "LblC"
        Me.LblC.Size = New System.Drawing.Size(31, 19)
        Me.LblC.TabIndex = 90
        Me.LblC.Text = vbCrLf
        Me.LblC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblA
        '
        Me.LblA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblA.Location = New System.Drawing.Point(331, 55)
        Me.LblA.Name = "LblA"
        Me.LblA.Size = New System.Drawing.Size(31, 19)
        Me.LblA.TabIndex = 89
        Me.LblA.Text = vbCrLf
        Me.LblA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblR
        '
        Me.LblR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblR.Location = New System.Drawing.Point(331, 37)
        Me.LblR.Name = "LblR"
        Me.LblR.Size = New System.Drawing.Size(31, 19)
        Me.LblR.TabIndex = 88
        Me.LblR.Text = vbCrLf
        Me.LblR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblP
        '
        Me.LblP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblP.Location = New System.Drawing.Point(331, 19)
        Me.LblP.Name = "LblP"
        Me.LblP.Size = New System.Drawing.Size(31, 19)
        Me.LblP.TabIndex = 87
        Me.LblP.Text = vbCrLf
        Me.LblP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGeneral
        '
        Me.LblGeneral.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGeneral.Location = New System.Drawing.Point(331, 152)
        Me.LblGeneral.Name = "LblGeneral"
        Me.LblGeneral.Size = New System.Drawing.Size(31, 19)
        Me.LblGeneral.TabIndex = 94
        Me.LblGeneral.Text = vbCrLf
        Me.LblGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(370, 175)
        Me.Controls.Add(Me.LblGeneral)
        Me.Controls.Add(Me.LblCoD)
        Me.Controls.Add(Me.LblL)
        Me.Controls.Add(Me.LblPa)
        Me.Controls.Add(Me.LblC)
        Me.Controls.Add(Me.LblA)
        Me.Controls.Add(Me.LblR)
        Me.Controls.Add(Me.LblP)
        Me.Controls.Add(Me.PrBarCoD)
        Me.Controls.Add(Me.PrBarL)
        Me.Controls.Add(Me.PrBarPa)
        Me.Controls.Add(Me.PrBarC)
        Me.Controls.Add(Me.PrBarA)
        Me.Controls.Add(Me.PrBarR)
        Me.Controls.Add(Me.PrBarP)
        Me.Controls.Add(Me.Partida7)
        Me.Controls.Add(Me.Partida6)
        Me.Controls.Add(Me.Partida5)
        Me.Controls.Add(Me.Partida4)
        Me.Controls.Add(Me.Partida3)
        Me.Controls.Add(Me.Partida2)
        Me.Controls.Add(Me.Partida1)
        Me.Controls.Add(Me.PrBarGeneral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMonitor"
        Me.Text = "FrmMonitor"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Partida7 As Label
    Friend WithEvents Partida6 As Label
    Friend WithEvents Partida5 As Label
    Friend WithEvents Partida4 As Label
    Friend WithEvents Partida3 As Label
    Friend WithEvents Partida2 As Label
    Friend WithEvents Partida1 As Label
    Friend WithEvents PrBarP As ProgressBar
    Friend WithEvents PrBarR As ProgressBar
    Friend WithEvents PrBarC As ProgressBar
    Friend WithEvents PrBarA As ProgressBar
    Friend WithEvents PrBarL As ProgressBar
    Friend WithEvents PrBarPa As ProgressBar
    Friend WithEvents PrBarCoD As ProgressBar
    Friend WithEvents PrBarGeneral As ProgressBar
    Friend WithEvents LblCoD As Label
    Friend WithEvents LblL As Label
    Friend WithEvents LblPa As Label
    Friend WithEvents LblC As Label
    Friend WithEvents LblA As Label
    Friend WithEvents LblR As Label
    Friend WithEvents LblP As Label
    Friend WithEvents LblGeneral As Label
End Class
