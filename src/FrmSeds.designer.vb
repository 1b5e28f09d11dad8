<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeds
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtIAP = New System.Windows.Forms.TextBox()
        Me.TxtDVAP = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtISP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TxtDVSP = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextComent = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.ChkVf = New System.Windows.Forms.CheckBox()
        Me.Combo3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtTensionS = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtTensionP = New System.Windows.Forms.TextBox()
        Me.TxtPotenciaA = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CboTipoSeds = New System.Windows.Forms.ComboBox()
        Me.CboSubestaciones = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PrBarC = New System.Windows.Forms.ProgressBar()
        Me.Chkmc = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrBarA = New System.Windows.Forms.ProgressBar()
        Me.Chkma = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PrBarP = New System.Windows.Forms.ProgressBar()
        Me.Chkre = New System.Windows.Forms.CheckBox()
        Me.Chkiz = New System.Windows.Forms.CheckBox()
        Me.Chkex = New System.Windows.Forms.CheckBox()
        Me.Chktp = New System.Windows.Forms.CheckBox()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(657, 332)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(649, 303)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Frame1.Controls.Add(Me.GroupBox7)
        Me.Frame1.Controls.Add(Me.TextComent)
        Me.Frame1.Controls.Add(Me.GroupBox5)
        Me.Frame1.Controls.Add(Me.GroupBox4)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(11, 5)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(624, 283)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.TxtIAP)
        Me.GroupBox7.Controls.Add(Me.TxtDVAP)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.TxtISP)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.TxtDVSP)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(13, 159)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(301, 114)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Electridad"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(233, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(24, 18)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "AP"
        '
        'TxtIAP
        '
        Me.TxtIAP.AcceptsReturn = True
        Me.TxtIAP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtIAP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtIAP.Enabled = False
        Me.TxtIAP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtIAP.Location = New System.Drawing.Point(211, 76)
        Me.TxtIAP.MaxLength = 0
        Me.TxtIAP.Name = "TxtIAP"
        Me.TxtIAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtIAP.Size = New System.Drawing.Size(78, 26)
        Me.TxtIAP.TabIndex = 16
        '
        'TxtDVAP
        '
        Me.TxtDVAP.AcceptsReturn = True
        Me.TxtDVAP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDVAP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDVAP.Enabled = False
        Me.TxtDVAP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDVAP.Location = New System.Drawing.Point(211, 43)
        Me.TxtDVAP.MaxLength = 0
        Me.TxtDVAP.Name = "TxtDVAP"
        Me.TxtDVAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDVAP.Size = New System.Drawing.Size(78, 26)
        Me.TxtDVAP.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(150, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(24, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "SP"
        '
        'TxtISP
        '
        Me.TxtISP.AcceptsReturn = True
        Me.TxtISP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtISP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtISP.Enabled = False
        Me.TxtISP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtISP.Location = New System.Drawing.Point(124, 76)
        Me.TxtISP.MaxLength = 0
        Me.TxtISP.Name = "TxtISP"
        Me.TxtISP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtISP.Size = New System.Drawing.Size(78, 26)
        Me.TxtISP.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(83, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(38, 18)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "I (A)"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(9, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Circuito"
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Enabled = False
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(9, 43)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(56, 26)
        Me.TextBox1.TabIndex = 7
        '
        'TxtDVSP
        '
        Me.TxtDVSP.AcceptsReturn = True
        Me.TxtDVSP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDVSP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDVSP.Enabled = False
        Me.TxtDVSP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDVSP.Location = New System.Drawing.Point(124, 43)
        Me.TxtDVSP.MaxLength = 0
        Me.TxtDVSP.Name = "TxtDVSP"
        Me.TxtDVSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDVSP.Size = New System.Drawing.Size(78, 26)
        Me.TxtDVSP.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(83, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(40, 18)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Δ (V)"
        '
        'TextComent
        '
        Me.TextComent.AcceptsReturn = True
        Me.TextComent.BackColor = System.Drawing.SystemColors.Window
        Me.TextComent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextComent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextComent.Location = New System.Drawing.Point(344, 181)
        Me.TextComent.Margin = New System.Windows.Forms.Padding(4)
        Me.TextComent.MaxLength = 0
        Me.TextComent.Multiline = True
        Me.TextComent.Name = "TextComent"
        Me.TextComent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextComent.Size = New System.Drawing.Size(265, 92)
        Me.TextComent.TabIndex = 16
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.TxtID)
        Me.GroupBox5.Location = New System.Drawing.Point(224, 21)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(112, 133)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "SED"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 18)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(85, 20)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Handle"
        '
        'TxtID
        '
        Me.TxtID.AcceptsReturn = True
        Me.TxtID.BackColor = System.Drawing.SystemColors.Window
        Me.TxtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtID.Enabled = False
        Me.TxtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtID.Location = New System.Drawing.Point(15, 39)
        Me.TxtID.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtID.MaxLength = 0
        Me.TxtID.Name = "TxtID"
        Me.TxtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtID.Size = New System.Drawing.Size(81, 22)
        Me.TxtID.TabIndex = 15
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Combo2)
        Me.GroupBox4.Controls.Add(Me.Combo1)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 21)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(199, 79)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Armado"
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.Location = New System.Drawing.Point(101, 39)
        Me.Combo2.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(81, 24)
        Me.Combo2.TabIndex = 6
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(12, 39)
        Me.Combo1.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(81, 24)
        Me.Combo1.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(59, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Principal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(79, 18)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(50, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Auxiliar"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Frame2.Controls.Add(Me.ChkVf)
        Me.Frame2.Controls.Add(Me.Combo3)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.TextBox2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(344, 21)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(267, 133)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Conductor"
        '
        'ChkVf
        '
        Me.ChkVf.AutoSize = True
        Me.ChkVf.BackColor = System.Drawing.Color.Transparent
        Me.ChkVf.Location = New System.Drawing.Point(153, 97)
        Me.ChkVf.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkVf.Name = "ChkVf"
        Me.ChkVf.Size = New System.Drawing.Size(94, 20)
        Me.ChkVf.TabIndex = 11
        Me.ChkVf.Text = "Vano Flojo"
        Me.ChkVf.UseVisualStyleBackColor = False
        '
        'Combo3
        '
        Me.Combo3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3.Location = New System.Drawing.Point(11, 39)
        Me.Combo3.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3.Size = New System.Drawing.Size(236, 24)
        Me.Combo3.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Tipo"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 75)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Vano (m)"
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Enabled = False
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(11, 95)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(87, 22)
        Me.TextBox2.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(345, 159)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(85, 20)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Comentarios"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(649, 303)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Transformador"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtTensionS)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.TxtTensionP)
        Me.GroupBox6.Controls.Add(Me.TxtPotenciaA)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.CboTipoSeds)
        Me.GroupBox6.Controls.Add(Me.CboSubestaciones)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(333, 236)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Transformador"
        '
        'TxtTensionS
        '
        Me.TxtTensionS.AcceptsReturn = True
        Me.TxtTensionS.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTensionS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTensionS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTensionS.Location = New System.Drawing.Point(135, 154)
        Me.TxtTensionS.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTensionS.MaxLength = 0
        Me.TxtTensionS.Name = "TxtTensionS"
        Me.TxtTensionS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTensionS.Size = New System.Drawing.Size(173, 22)
        Me.TxtTensionS.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(11, 160)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(126, 16)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Tensión secundaria"
        '
        'TxtTensionP
        '
        Me.TxtTensionP.AcceptsReturn = True
        Me.TxtTensionP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTensionP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTensionP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTensionP.Location = New System.Drawing.Point(135, 124)
        Me.TxtTensionP.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTensionP.MaxLength = 0
        Me.TxtTensionP.Name = "TxtTensionP"
        Me.TxtTensionP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTensionP.Size = New System.Drawing.Size(173, 22)
        Me.TxtTensionP.TabIndex = 16
        '
        'TxtPotenciaA
        '
        Me.TxtPotenciaA.AcceptsReturn = True
        Me.TxtPotenciaA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPotenciaA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPotenciaA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPotenciaA.Location = New System.Drawing.Point(135, 94)
        Me.TxtPotenciaA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPotenciaA.MaxLength = 0
        Me.TxtPotenciaA.Name = "TxtPotenciaA"
        Me.TxtPotenciaA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPotenciaA.Size = New System.Drawing.Size(173, 22)
        Me.TxtPotenciaA.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(11, 132)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(108, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Tensión primaria"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(11, 100)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Potencia aparente"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(11, 36)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(50, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Bloque"
        '
        'CboTipoSeds
        '
        Me.CboTipoSeds.BackColor = System.Drawing.SystemColors.Window
        Me.CboTipoSeds.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboTipoSeds.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboTipoSeds.Location = New System.Drawing.Point(135, 33)
        Me.CboTipoSeds.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoSeds.Name = "CboTipoSeds"
        Me.CboTipoSeds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboTipoSeds.Size = New System.Drawing.Size(173, 24)
        Me.CboTipoSeds.TabIndex = 9
        '
        'CboSubestaciones
        '
        Me.CboSubestaciones.BackColor = System.Drawing.SystemColors.Window
        Me.CboSubestaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSubestaciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboSubestaciones.Location = New System.Drawing.Point(135, 65)
        Me.CboSubestaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.CboSubestaciones.Name = "CboSubestaciones"
        Me.CboSubestaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSubestaciones.Size = New System.Drawing.Size(173, 24)
        Me.CboSubestaciones.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 68)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(91, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Nomenclatura"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(649, 303)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Avance Fisico"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PrBarC)
        Me.GroupBox3.Controls.Add(Me.Chkmc)
        Me.GroupBox3.Location = New System.Drawing.Point(327, 139)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(291, 98)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Conductor"
        '
        'PrBarC
        '
        Me.PrBarC.Location = New System.Drawing.Point(8, 63)
        Me.PrBarC.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarC.Name = "PrBarC"
        Me.PrBarC.Size = New System.Drawing.Size(275, 28)
        Me.PrBarC.TabIndex = 4
        '
        'Chkmc
        '
        Me.Chkmc.AutoSize = True
        Me.Chkmc.Location = New System.Drawing.Point(8, 25)
        Me.Chkmc.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkmc.Name = "Chkmc"
        Me.Chkmc.Size = New System.Drawing.Size(191, 20)
        Me.Chkmc.TabIndex = 2
        Me.Chkmc.Text = "Montaje de Conductor Tipo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Chkmc.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrBarA)
        Me.GroupBox2.Controls.Add(Me.Chkma)
        Me.GroupBox2.Location = New System.Drawing.Point(327, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(291, 103)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Armado"
        '
        'PrBarA
        '
        Me.PrBarA.Location = New System.Drawing.Point(8, 64)
        Me.PrBarA.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarA.Name = "PrBarA"
        Me.PrBarA.Size = New System.Drawing.Size(275, 28)
        Me.PrBarA.TabIndex = 4
        '
        'Chkma
        '
        Me.Chkma.AutoSize = True
        Me.Chkma.Location = New System.Drawing.Point(8, 28)
        Me.Chkma.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkma.Name = "Chkma"
        Me.Chkma.Size = New System.Drawing.Size(178, 20)
        Me.Chkma.TabIndex = 1
        Me.Chkma.Text = "Montaje de Armado Tipo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Chkma.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PrBarP)
        Me.GroupBox1.Controls.Add(Me.Chkre)
        Me.GroupBox1.Controls.Add(Me.Chkiz)
        Me.GroupBox1.Controls.Add(Me.Chkex)
        Me.GroupBox1.Controls.Add(Me.Chktp)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(291, 170)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Poste"
        '
        'PrBarP
        '
        Me.PrBarP.Location = New System.Drawing.Point(9, 134)
        Me.PrBarP.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarP.Name = "PrBarP"
        Me.PrBarP.Size = New System.Drawing.Size(275, 28)
        Me.PrBarP.TabIndex = 3
        '
        'Chkre
        '
        Me.Chkre.AutoSize = True
        Me.Chkre.Location = New System.Drawing.Point(9, 110)
        Me.Chkre.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkre.Name = "Chkre"
        Me.Chkre.Size = New System.Drawing.Size(176, 20)
        Me.Chkre.TabIndex = 3
        Me.Chkre.Text = "Relleno y Compactacion"
        Me.Chkre.UseVisualStyleBackColor = True
        '
        'Chkiz
        '
        Me.Chkiz.AutoSize = True
        Me.Chkiz.Location = New System.Drawing.Point(9, 81)
        Me.Chkiz.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkiz.Name = "Chkiz"
        Me.Chkiz.Size = New System.Drawing.Size(231, 20)
        Me.Chkiz.TabIndex = 2
        Me.Chkiz.Text = "Izaje, Identificacion y Senalizacion"
        Me.Chkiz.UseVisualStyleBackColor = True
        '
        'Chkex
        '
        Me.Chkex.AutoSize = True
        Me.Chkex.Location = New System.Drawing.Point(9, 53)
        Me.Chkex.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkex.Name = "Chkex"
        Me.Chkex.Size = New System.Drawing.Size(168, 20)
        Me.Chkex.TabIndex = 1
        Me.Chkex.Text = "Excavacion en Terreno"
        Me.Chkex.UseVisualStyleBackColor = True
        '
        'Chktp
        '
        Me.Chktp.AutoSize = True
        Me.Chktp.Location = New System.Drawing.Point(9, 25)
        Me.Chktp.Margin = New System.Windows.Forms.Padding(4)
        Me.Chktp.Name = "Chktp"
        Me.Chktp.Size = New System.Drawing.Size(250, 20)
        Me.Chktp.TabIndex = 0
        Me.Chktp.Text = "Transporte de Poste a Punto de Izaje"
        Me.Chktp.UseVisualStyleBackColor = True
        '
        'Aceptar
        '
        Me.Aceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aceptar.Location = New System.Drawing.Point(120, 341)
        Me.Aceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aceptar.Size = New System.Drawing.Size(107, 30)
        Me.Aceptar.TabIndex = 8
        Me.Aceptar.Text = "Aceptar"
        Me.Aceptar.UseVisualStyleBackColor = False
        '
        'Cancelar
        '
        Me.Cancelar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Cancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancelar.Location = New System.Drawing.Point(392, 341)
        Me.Cancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancelar.Size = New System.Drawing.Size(107, 30)
        Me.Cancelar.TabIndex = 9
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = False
        '
        'FrmSeds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(659, 378)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmSeds"
        Me.Text = "Subestaciones"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPage1 As Windows.Forms.TabPage
    Public WithEvents Frame1 As Windows.Forms.GroupBox
    Public WithEvents TextComent As Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As Windows.Forms.GroupBox
    Public WithEvents Label8 As Windows.Forms.Label
    Public WithEvents TxtID As Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Public WithEvents Combo2 As Windows.Forms.ComboBox
    Public WithEvents Combo1 As Windows.Forms.ComboBox
    Public WithEvents Label5 As Windows.Forms.Label
    Public WithEvents Label6 As Windows.Forms.Label
    Public WithEvents Frame2 As Windows.Forms.GroupBox
    Friend WithEvents ChkVf As Windows.Forms.CheckBox
    Public WithEvents Combo3 As Windows.Forms.ComboBox
    Public WithEvents Label1 As Windows.Forms.Label
    Public WithEvents Label3 As Windows.Forms.Label
    Public WithEvents TextBox2 As Windows.Forms.TextBox
    Public WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents TabPage3 As Windows.Forms.TabPage
    Friend WithEvents TabPage2 As Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents PrBarC As Windows.Forms.ProgressBar
    Friend WithEvents Chkmc As Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents PrBarA As Windows.Forms.ProgressBar
    Friend WithEvents Chkma As Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents PrBarP As Windows.Forms.ProgressBar
    Friend WithEvents Chkre As Windows.Forms.CheckBox
    Friend WithEvents Chkiz As Windows.Forms.CheckBox
    Friend WithEvents Chkex As Windows.Forms.CheckBox
    Friend WithEvents Chktp As Windows.Forms.CheckBox
    Public WithEvents Aceptar As Windows.Forms.Button
    Public WithEvents Cancelar As Windows.Forms.Button
    Friend WithEvents GroupBox6 As Windows.Forms.GroupBox
    Public WithEvents Label11 As Windows.Forms.Label
    Public WithEvents CboTipoSeds As Windows.Forms.ComboBox
    Public WithEvents CboSubestaciones As Windows.Forms.ComboBox
    Public WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents GroupBox7 As Windows.Forms.GroupBox
    Public WithEvents Label15 As Windows.Forms.Label
    Public WithEvents TxtIAP As Windows.Forms.TextBox
    Public WithEvents TxtDVAP As Windows.Forms.TextBox
    Public WithEvents Label2 As Windows.Forms.Label
    Public WithEvents TxtISP As Windows.Forms.TextBox
    Public WithEvents Label12 As Windows.Forms.Label
    Public WithEvents Label13 As Windows.Forms.Label
    Public WithEvents TextBox1 As Windows.Forms.TextBox
    Public WithEvents TxtDVSP As Windows.Forms.TextBox
    Public WithEvents Label14 As Windows.Forms.Label
    Public WithEvents Label9 As Windows.Forms.Label
    Public WithEvents Label7 As Windows.Forms.Label
    Public WithEvents TxtTensionS As Windows.Forms.TextBox
    Public WithEvents Label17 As Windows.Forms.Label
    Public WithEvents TxtTensionP As Windows.Forms.TextBox
    Public WithEvents TxtPotenciaA As Windows.Forms.TextBox
End Class
