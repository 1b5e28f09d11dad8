<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAcometidas2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public WithEvents CmdAceptar As System.Windows.Forms.Button
    Public WithEvents CmdCancelar As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.TxtAcoFS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAcoFP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtAcoPotencia = New System.Windows.Forms.TextBox()
        Me.LblPotenciaAp = New System.Windows.Forms.Label()
        Me.LbltipoAP = New System.Windows.Forms.Label()
        Me.CboAcoBlocks = New System.Windows.Forms.ComboBox()
        Me.ObtnAcoFase3F = New System.Windows.Forms.RadioButton()
        Me.ObtnAcoFase1F = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PrBarR = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Chkins = New System.Windows.Forms.CheckBox()
        Me.Chinsm = New System.Windows.Forms.CheckBox()
        Me.Chkco = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDni = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtNombre = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CmdAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAceptar.Location = New System.Drawing.Point(54, 259)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdAceptar.Size = New System.Drawing.Size(80, 24)
        Me.CmdAceptar.TabIndex = 0
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'CmdCancelar
        '
        Me.CmdCancelar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CmdCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancelar.Location = New System.Drawing.Point(171, 259)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancelar.Size = New System.Drawing.Size(80, 24)
        Me.CmdCancelar.TabIndex = 1
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(-4, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(311, 247)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.Frame2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(303, 216)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Frame2.Controls.Add(Me.TxtAcoFS)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.TxtAcoFP)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.TxtAcoPotencia)
        Me.Frame2.Controls.Add(Me.LblPotenciaAp)
        Me.Frame2.Controls.Add(Me.LbltipoAP)
        Me.Frame2.Controls.Add(Me.CboAcoBlocks)
        Me.Frame2.Controls.Add(Me.ObtnAcoFase3F)
        Me.Frame2.Controls.Add(Me.ObtnAcoFase1F)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(6, 6)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(290, 204)
        Me.Frame2.TabIndex = 6
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tipo de Carga"
        '
        'TxtAcoFS
        '
        Me.TxtAcoFS.Location = New System.Drawing.Point(204, 167)
        Me.TxtAcoFS.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAcoFS.Name = "TxtAcoFS"
        Me.TxtAcoFS.Size = New System.Drawing.Size(69, 26)
        Me.TxtAcoFS.TabIndex = 68
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(167, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(31, 18)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "F.S."
        '
        'TxtAcoFP
        '
        Me.TxtAcoFP.Location = New System.Drawing.Point(204, 136)
        Me.TxtAcoFP.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAcoFP.Name = "TxtAcoFP"
        Me.TxtAcoFP.Size = New System.Drawing.Size(69, 26)
        Me.TxtAcoFP.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(167, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(29, 18)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "F.P."
        '
        'TxtAcoPotencia
        '
        Me.TxtAcoPotencia.Location = New System.Drawing.Point(180, 90)
        Me.TxtAcoPotencia.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAcoPotencia.Name = "TxtAcoPotencia"
        Me.TxtAcoPotencia.Size = New System.Drawing.Size(93, 26)
        Me.TxtAcoPotencia.TabIndex = 64
        '
        'LblPotenciaAp
        '
        Me.LblPotenciaAp.AutoSize = True
        Me.LblPotenciaAp.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LblPotenciaAp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPotenciaAp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPotenciaAp.Location = New System.Drawing.Point(20, 93)
        Me.LblPotenciaAp.Name = "LblPotenciaAp"
        Me.LblPotenciaAp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPotenciaAp.Size = New System.Drawing.Size(86, 18)
        Me.LblPotenciaAp.TabIndex = 63
        Me.LblPotenciaAp.Text = "Potencia (W)"
        '
        'LbltipoAP
        '
        Me.LbltipoAP.AutoSize = True
        Me.LbltipoAP.BackColor = System.Drawing.Color.Transparent
        Me.LbltipoAP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbltipoAP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbltipoAP.Location = New System.Drawing.Point(20, 52)
        Me.LbltipoAP.Name = "LbltipoAP"
        Me.LbltipoAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbltipoAP.Size = New System.Drawing.Size(48, 18)
        Me.LbltipoAP.TabIndex = 62
        Me.LbltipoAP.Text = "Bloque"
        '
        'CboAcoBlocks
        '
        Me.CboAcoBlocks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcoBlocks.FormattingEnabled = True
        Me.CboAcoBlocks.Location = New System.Drawing.Point(113, 49)
        Me.CboAcoBlocks.Margin = New System.Windows.Forms.Padding(4)
        Me.CboAcoBlocks.Name = "CboAcoBlocks"
        Me.CboAcoBlocks.Size = New System.Drawing.Size(160, 26)
        Me.CboAcoBlocks.TabIndex = 61
        '
        'ObtnAcoFase3F
        '
        Me.ObtnAcoFase3F.AutoSize = True
        Me.ObtnAcoFase3F.Location = New System.Drawing.Point(23, 165)
        Me.ObtnAcoFase3F.Name = "ObtnAcoFase3F"
        Me.ObtnAcoFase3F.Size = New System.Drawing.Size(86, 22)
        Me.ObtnAcoFase3F.TabIndex = 4
        Me.ObtnAcoFase3F.TabStop = True
        Me.ObtnAcoFase3F.Text = "Trifásica"
        Me.ObtnAcoFase3F.UseVisualStyleBackColor = True
        '
        'ObtnAcoFase1F
        '
        Me.ObtnAcoFase1F.AutoSize = True
        Me.ObtnAcoFase1F.BackColor = System.Drawing.Color.Transparent
        Me.ObtnAcoFase1F.Location = New System.Drawing.Point(23, 139)
        Me.ObtnAcoFase1F.Name = "ObtnAcoFase1F"
        Me.ObtnAcoFase1F.Size = New System.Drawing.Size(99, 22)
        Me.ObtnAcoFase1F.TabIndex = 3
        Me.ObtnAcoFase1F.TabStop = True
        Me.ObtnAcoFase1F.Text = "Monofásica"
        Me.ObtnAcoFase1F.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(303, 216)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Detalles"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton5)
        Me.GroupBox11.Controls.Add(Me.RadioButton6)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 72)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(104, 73)
        Me.GroupBox11.TabIndex = 19
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Estado"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(19, 43)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(86, 22)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Existente"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(19, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(66, 22)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Nuevo"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.PrBarR)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(303, 216)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Avance Fisico"
        '
        'PrBarR
        '
        Me.PrBarR.Location = New System.Drawing.Point(9, 118)
        Me.PrBarR.Name = "PrBarR"
        Me.PrBarR.Size = New System.Drawing.Size(218, 23)
        Me.PrBarR.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox1.Controls.Add(Me.Chkins)
        Me.GroupBox1.Controls.Add(Me.Chinsm)
        Me.GroupBox1.Controls.Add(Me.Chkco)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(221, 96)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Poste"
        '
        'Chkins
        '
        Me.Chkins.AutoSize = True
        Me.Chkins.Location = New System.Drawing.Point(6, 20)
        Me.Chkins.Name = "Chkins"
        Me.Chkins.Size = New System.Drawing.Size(233, 22)
        Me.Chkins.TabIndex = 4
        Me.Chkins.Text = "Instalacion de Caja Portamedidor"
        Me.Chkins.UseVisualStyleBackColor = True
        '
        'Chinsm
        '
        Me.Chinsm.AutoSize = True
        Me.Chinsm.Location = New System.Drawing.Point(7, 66)
        Me.Chinsm.Name = "Chinsm"
        Me.Chinsm.Size = New System.Drawing.Size(172, 22)
        Me.Chinsm.TabIndex = 1
        Me.Chinsm.Text = "Instalacion de Medidor"
        Me.Chinsm.UseVisualStyleBackColor = True
        '
        'Chkco
        '
        Me.Chkco.AutoSize = True
        Me.Chkco.Location = New System.Drawing.Point(7, 43)
        Me.Chkco.Name = "Chkco"
        Me.Chkco.Size = New System.Drawing.Size(247, 22)
        Me.Chkco.TabIndex = 0
        Me.Chkco.Text = "Conexion de Acometida Domiciliaria"
        Me.Chkco.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(303, 216)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Usuario"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtDni)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TxtNombre)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(247, 147)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Usuario"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(34, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "DNI"
        '
        'TxtDni
        '
        Me.TxtDni.AcceptsReturn = True
        Me.TxtDni.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDni.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDni.Location = New System.Drawing.Point(65, 59)
        Me.TxtDni.MaxLength = 0
        Me.TxtDni.Multiline = True
        Me.TxtDni.Name = "TxtDni"
        Me.TxtDni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDni.Size = New System.Drawing.Size(149, 21)
        Me.TxtDni.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(55, 18)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Nombre"
        '
        'TxtNombre
        '
        Me.TxtNombre.AcceptsReturn = True
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNombre.Location = New System.Drawing.Point(65, 32)
        Me.TxtNombre.MaxLength = 0
        Me.TxtNombre.Multiline = True
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNombre.Size = New System.Drawing.Size(149, 21)
        Me.TxtNombre.TabIndex = 11
        '
        'FrmAcometidas2
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(296, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAcometidas2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acometidas"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Public WithEvents Frame2 As GroupBox
    Friend WithEvents ObtnAcoFase1F As RadioButton
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Chinsm As CheckBox
    Friend WithEvents Chkco As CheckBox
    Friend WithEvents Chkins As CheckBox
    Friend WithEvents PrBarR As ProgressBar
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Public WithEvents Label2 As Label
    Public WithEvents TxtDni As TextBox
    Public WithEvents Label7 As Label
    Public WithEvents TxtNombre As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents ObtnAcoFase3F As RadioButton
    Friend WithEvents TxtAcoPotencia As TextBox
    Public WithEvents LblPotenciaAp As Label
    Public WithEvents LbltipoAP As Label
    Friend WithEvents CboAcoBlocks As ComboBox
    Friend WithEvents TxtAcoFS As TextBox
    Public WithEvents Label3 As Label
    Friend WithEvents TxtAcoFP As TextBox
    Public WithEvents Label1 As Label
End Class
