<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEstructuras
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEstructuras))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtVP = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtIAP = New System.Windows.Forms.TextBox()
        Me.TxtDVAP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtISP = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCkto = New System.Windows.Forms.TextBox()
        Me.TxtDVSP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextComent = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.CboSoportes = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChkAutoArmado = New System.Windows.Forms.CheckBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.ChkVf = New System.Windows.Forms.CheckBox()
        Me.TxtConductor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ChkAccesible = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CboCimentaciones = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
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
        Me.TabControl1.Location = New System.Drawing.Point(-4, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(657, 336)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(649, 306)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Frame1.Controls.Add(Me.GroupBox6)
        Me.Frame1.Controls.Add(Me.TextComent)
        Me.Frame1.Controls.Add(Me.GroupBox5)
        Me.Frame1.Controls.Add(Me.GroupBox4)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(637, 296)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.TxtVP)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.TxtIAP)
        Me.GroupBox6.Controls.Add(Me.TxtDVAP)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TxtISP)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.TxtCkto)
        Me.GroupBox6.Controls.Add(Me.TxtDVSP)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(10, 143)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(316, 140)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Electridad"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(9, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(28, 18)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Ckt"
        '
        'TxtVP
        '
        Me.TxtVP.AcceptsReturn = True
        Me.TxtVP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVP.Location = New System.Drawing.Point(37, 44)
        Me.TxtVP.MaxLength = 0
        Me.TxtVP.Name = "TxtVP"
        Me.TxtVP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVP.Size = New System.Drawing.Size(56, 26)
        Me.TxtVP.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(9, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(16, 18)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "V"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(257, 21)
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
        Me.TxtIAP.Location = New System.Drawing.Point(235, 76)
        Me.TxtIAP.MaxLength = 0
        Me.TxtIAP.Name = "TxtIAP"
        Me.TxtIAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtIAP.Size = New System.Drawing.Size(69, 26)
        Me.TxtIAP.TabIndex = 16
        '
        'TxtDVAP
        '
        Me.TxtDVAP.AcceptsReturn = True
        Me.TxtDVAP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDVAP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDVAP.Enabled = False
        Me.TxtDVAP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDVAP.Location = New System.Drawing.Point(235, 43)
        Me.TxtDVAP.MaxLength = 0
        Me.TxtDVAP.Name = "TxtDVAP"
        Me.TxtDVAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDVAP.Size = New System.Drawing.Size(69, 26)
        Me.TxtDVAP.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(182, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(24, 18)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "SP"
        '
        'TxtISP
        '
        Me.TxtISP.AcceptsReturn = True
        Me.TxtISP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtISP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtISP.Enabled = False
        Me.TxtISP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtISP.Location = New System.Drawing.Point(156, 76)
        Me.TxtISP.MaxLength = 0
        Me.TxtISP.Name = "TxtISP"
        Me.TxtISP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtISP.Size = New System.Drawing.Size(69, 26)
        Me.TxtISP.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(115, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(38, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "I (A)"
        '
        'TxtCkto
        '
        Me.TxtCkto.AcceptsReturn = True
        Me.TxtCkto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCkto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCkto.Enabled = False
        Me.TxtCkto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCkto.Location = New System.Drawing.Point(37, 76)
        Me.TxtCkto.MaxLength = 0
        Me.TxtCkto.Name = "TxtCkto"
        Me.TxtCkto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCkto.Size = New System.Drawing.Size(56, 26)
        Me.TxtCkto.TabIndex = 7
        '
        'TxtDVSP
        '
        Me.TxtDVSP.AcceptsReturn = True
        Me.TxtDVSP.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDVSP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDVSP.Enabled = False
        Me.TxtDVSP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDVSP.Location = New System.Drawing.Point(156, 43)
        Me.TxtDVSP.MaxLength = 0
        Me.TxtDVSP.Name = "TxtDVSP"
        Me.TxtDVSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDVSP.Size = New System.Drawing.Size(69, 26)
        Me.TxtDVSP.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(115, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(40, 18)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Δ (V)"
        '
        'TextComent
        '
        Me.TextComent.AcceptsReturn = True
        Me.TextComent.BackColor = System.Drawing.SystemColors.Window
        Me.TextComent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextComent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextComent.Location = New System.Drawing.Point(333, 171)
        Me.TextComent.MaxLength = 0
        Me.TextComent.Multiline = True
        Me.TextComent.Name = "TextComent"
        Me.TextComent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextComent.Size = New System.Drawing.Size(286, 112)
        Me.TextComent.TabIndex = 16
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.TxtCantidad)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.TxtID)
        Me.GroupBox5.Controls.Add(Me.CboSoportes)
        Me.GroupBox5.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(190, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(197, 125)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Soporte"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(10, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Bloque"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.AcceptsReturn = True
        Me.TxtCantidad.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCantidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCantidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCantidad.Location = New System.Drawing.Point(151, 86)
        Me.TxtCantidad.MaxLength = 0
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCantidad.Size = New System.Drawing.Size(40, 26)
        Me.TxtCantidad.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(51, 18)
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
        Me.TxtID.Location = New System.Drawing.Point(67, 86)
        Me.TxtID.MaxLength = 0
        Me.TxtID.Name = "TxtID"
        Me.TxtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtID.Size = New System.Drawing.Size(78, 26)
        Me.TxtID.TabIndex = 15
        '
        'CboSoportes
        '
        Me.CboSoportes.BackColor = System.Drawing.SystemColors.Window
        Me.CboSoportes.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSoportes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSoportes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboSoportes.Location = New System.Drawing.Point(10, 44)
        Me.CboSoportes.Name = "CboSoportes"
        Me.CboSoportes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSoportes.Size = New System.Drawing.Size(178, 26)
        Me.CboSoportes.TabIndex = 14
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChkAutoArmado)
        Me.GroupBox4.Controls.Add(Me.Combo2)
        Me.GroupBox4.Controls.Add(Me.Combo1)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(166, 125)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Armado"
        '
        'ChkAutoArmado
        '
        Me.ChkAutoArmado.AutoSize = True
        Me.ChkAutoArmado.BackColor = System.Drawing.Color.Transparent
        Me.ChkAutoArmado.Checked = True
        Me.ChkAutoArmado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAutoArmado.Location = New System.Drawing.Point(5, 89)
        Me.ChkAutoArmado.Name = "ChkAutoArmado"
        Me.ChkAutoArmado.Size = New System.Drawing.Size(97, 22)
        Me.ChkAutoArmado.TabIndex = 10
        Me.ChkAutoArmado.Text = "Automatico"
        Me.ChkAutoArmado.UseVisualStyleBackColor = False
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.Enabled = False
        Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.Location = New System.Drawing.Point(86, 43)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(74, 26)
        Me.Combo2.TabIndex = 6
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.Enabled = False
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(5, 40)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(74, 26)
        Me.Combo1.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(61, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Principal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(83, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(57, 18)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Auxiliar"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Frame2.Controls.Add(Me.ChkVf)
        Me.Frame2.Controls.Add(Me.TxtConductor)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.TextBox2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(399, 20)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(220, 125)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Conductor"
        '
        'ChkVf
        '
        Me.ChkVf.AutoSize = True
        Me.ChkVf.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVf.Location = New System.Drawing.Point(114, 86)
        Me.ChkVf.Name = "ChkVf"
        Me.ChkVf.Size = New System.Drawing.Size(94, 22)
        Me.ChkVf.TabIndex = 11
        Me.ChkVf.Text = "Vano Flojo"
        Me.ChkVf.UseVisualStyleBackColor = True
        '
        'TxtConductor
        '
        Me.TxtConductor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtConductor.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtConductor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtConductor.Location = New System.Drawing.Point(16, 41)
        Me.TxtConductor.Name = "TxtConductor"
        Me.TxtConductor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtConductor.Size = New System.Drawing.Size(192, 25)
        Me.TxtConductor.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Tipo"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(72, 16)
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
        Me.TextBox2.Location = New System.Drawing.Point(16, 86)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(87, 24)
        Me.TextBox2.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(332, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(81, 18)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Comentarios"
        '
        'Label11
        '
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(483, 263)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(45, 36)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = vbCrLf
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(649, 306)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Detalles"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox3)
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.ChkAccesible)
        Me.GroupBox8.Location = New System.Drawing.Point(214, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(269, 102)
        Me.GroupBox8.TabIndex = 23
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Terreno"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(23, 71)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(100, 21)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "¿Existente?"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox7)
        Me.GroupBox12.Location = New System.Drawing.Point(141, 26)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(110, 55)
        Me.GroupBox12.TabIndex = 19
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Portalineas"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(16, 24)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(47, 24)
        Me.TextBox7.TabIndex = 3
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(23, 41)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(92, 21)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "¿Veredas?"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'ChkAccesible
        '
        Me.ChkAccesible.AutoSize = True
        Me.ChkAccesible.BackColor = System.Drawing.Color.Transparent
        Me.ChkAccesible.Location = New System.Drawing.Point(23, 15)
        Me.ChkAccesible.Name = "ChkAccesible"
        Me.ChkAccesible.Size = New System.Drawing.Size(115, 21)
        Me.ChkAccesible.TabIndex = 23
        Me.ChkAccesible.Text = "¿Es accesible?"
        Me.ChkAccesible.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CboCimentaciones)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(172, 55)
        Me.GroupBox10.TabIndex = 17
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Cimentacion"
        '
        'CboCimentaciones
        '
        Me.CboCimentaciones.BackColor = System.Drawing.SystemColors.Window
        Me.CboCimentaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCimentaciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCimentaciones.Location = New System.Drawing.Point(79, 20)
        Me.CboCimentaciones.Name = "CboCimentaciones"
        Me.CboCimentaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCimentaciones.Size = New System.Drawing.Size(80, 25)
        Me.CboCimentaciones.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(16, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Tipo"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox5)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(172, 102)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Terreno"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(79, 72)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 24)
        Me.TextBox5.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(79, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 24)
        Me.TextBox3.TabIndex = 4
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(79, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(16, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 17)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Tipo III"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(16, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 17)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Tipo II"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(16, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Tipo I"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(649, 306)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Avance Fisico"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PrBarC)
        Me.GroupBox3.Controls.Add(Me.Chkmc)
        Me.GroupBox3.Location = New System.Drawing.Point(245, 113)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(218, 80)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Conductor"
        '
        'PrBarC
        '
        Me.PrBarC.Location = New System.Drawing.Point(6, 51)
        Me.PrBarC.Name = "PrBarC"
        Me.PrBarC.Size = New System.Drawing.Size(206, 23)
        Me.PrBarC.TabIndex = 4
        '
        'Chkmc
        '
        Me.Chkmc.AutoSize = True
        Me.Chkmc.Location = New System.Drawing.Point(6, 20)
        Me.Chkmc.Name = "Chkmc"
        Me.Chkmc.Size = New System.Drawing.Size(198, 21)
        Me.Chkmc.TabIndex = 2
        Me.Chkmc.Text = "Montaje de Conductor Tipo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Chkmc.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrBarA)
        Me.GroupBox2.Controls.Add(Me.Chkma)
        Me.GroupBox2.Location = New System.Drawing.Point(245, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 84)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Armado"
        '
        'PrBarA
        '
        Me.PrBarA.Location = New System.Drawing.Point(6, 52)
        Me.PrBarA.Name = "PrBarA"
        Me.PrBarA.Size = New System.Drawing.Size(206, 23)
        Me.PrBarA.TabIndex = 4
        '
        'Chkma
        '
        Me.Chkma.AutoSize = True
        Me.Chkma.Location = New System.Drawing.Point(6, 23)
        Me.Chkma.Name = "Chkma"
        Me.Chkma.Size = New System.Drawing.Size(180, 21)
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
        Me.GroupBox1.Location = New System.Drawing.Point(9, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 138)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Poste"
        '
        'PrBarP
        '
        Me.PrBarP.Location = New System.Drawing.Point(7, 109)
        Me.PrBarP.Name = "PrBarP"
        Me.PrBarP.Size = New System.Drawing.Size(206, 23)
        Me.PrBarP.TabIndex = 3
        '
        'Chkre
        '
        Me.Chkre.AutoSize = True
        Me.Chkre.Location = New System.Drawing.Point(7, 89)
        Me.Chkre.Name = "Chkre"
        Me.Chkre.Size = New System.Drawing.Size(177, 21)
        Me.Chkre.TabIndex = 3
        Me.Chkre.Text = "Relleno y Compactacion"
        Me.Chkre.UseVisualStyleBackColor = True
        '
        'Chkiz
        '
        Me.Chkiz.AutoSize = True
        Me.Chkiz.Location = New System.Drawing.Point(7, 66)
        Me.Chkiz.Name = "Chkiz"
        Me.Chkiz.Size = New System.Drawing.Size(233, 21)
        Me.Chkiz.TabIndex = 2
        Me.Chkiz.Text = "Izaje, Identificacion y Senalizacion"
        Me.Chkiz.UseVisualStyleBackColor = True
        '
        'Chkex
        '
        Me.Chkex.AutoSize = True
        Me.Chkex.Location = New System.Drawing.Point(7, 43)
        Me.Chkex.Name = "Chkex"
        Me.Chkex.Size = New System.Drawing.Size(171, 21)
        Me.Chkex.TabIndex = 1
        Me.Chkex.Text = "Excavacion en Terreno"
        Me.Chkex.UseVisualStyleBackColor = True
        '
        'Chktp
        '
        Me.Chktp.AutoSize = True
        Me.Chktp.Location = New System.Drawing.Point(7, 20)
        Me.Chktp.Name = "Chktp"
        Me.Chktp.Size = New System.Drawing.Size(257, 21)
        Me.Chktp.TabIndex = 0
        Me.Chktp.Text = "Transporte de Poste a Punto de Izaje"
        Me.Chktp.UseVisualStyleBackColor = True
        '
        'Aceptar
        '
        Me.Aceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aceptar.Location = New System.Drawing.Point(136, 342)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aceptar.Size = New System.Drawing.Size(107, 30)
        Me.Aceptar.TabIndex = 6
        Me.Aceptar.Text = "Aceptar"
        Me.Aceptar.UseVisualStyleBackColor = False
        '
        'Cancelar
        '
        Me.Cancelar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Cancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancelar.Location = New System.Drawing.Point(391, 342)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancelar.Size = New System.Drawing.Size(107, 30)
        Me.Cancelar.TabIndex = 7
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = False
        '
        'FrmEstructuras
        '
        Me.AcceptButton = Me.Aceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(659, 378)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEstructuras"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Estructuras"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents TxtConductor As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents TxtCkto As System.Windows.Forms.TextBox
    Public WithEvents TxtDVSP As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Aceptar As System.Windows.Forms.Button
    Public WithEvents Cancelar As System.Windows.Forms.Button
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chkre As System.Windows.Forms.CheckBox
    Friend WithEvents Chkiz As System.Windows.Forms.CheckBox
    Friend WithEvents Chkex As System.Windows.Forms.CheckBox
    Friend WithEvents Chktp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chkmc As System.Windows.Forms.CheckBox
    Friend WithEvents Chkma As System.Windows.Forms.CheckBox
    Friend WithEvents PrBarP As System.Windows.Forms.ProgressBar
    Friend WithEvents PrBarC As System.Windows.Forms.ProgressBar
    Friend WithEvents PrBarA As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents Combo2 As System.Windows.Forms.ComboBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents CboSoportes As System.Windows.Forms.ComboBox
    Public WithEvents TextComent As System.Windows.Forms.TextBox
    Public WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents ChkAutoArmado As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ChkVf As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAccesible As System.Windows.Forms.CheckBox
    Public WithEvents CboCimentaciones As ComboBox
    Friend WithEvents GroupBox6 As GroupBox
    Public WithEvents TxtCantidad As TextBox
    Public WithEvents TxtISP As TextBox
    Public WithEvents Label2 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label15 As Label
    Public WithEvents TxtIAP As TextBox
    Public WithEvents TxtDVAP As TextBox
    Public WithEvents Label16 As Label
    Public WithEvents Label19 As Label
    Public WithEvents TxtVP As TextBox
    Public WithEvents Label18 As Label
End Class
