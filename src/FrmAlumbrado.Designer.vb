<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtAP = New System.Windows.Forms.TextBox()
        Me.LblPotenciaAp = New System.Windows.Forms.Label()
        Me.LbltipoAP = New System.Windows.Forms.Label()
        Me.CboTipoAP = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrBarR = New System.Windows.Forms.ProgressBar()
        Me.Chkinl = New System.Windows.Forms.CheckBox()
        Me.Chkinp = New System.Windows.Forms.CheckBox()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.TxtAPFS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAPFP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ObtnAPFase3F = New System.Windows.Forms.RadioButton()
        Me.ObtnAPFase1F = New System.Windows.Forms.RadioButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(-5, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(319, 248)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(311, 219)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtAPFS)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtAPFP)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ObtnAPFase3F)
        Me.GroupBox1.Controls.Add(Me.ObtnAPFase1F)
        Me.GroupBox1.Controls.Add(Me.TxtAP)
        Me.GroupBox1.Controls.Add(Me.LblPotenciaAp)
        Me.GroupBox1.Controls.Add(Me.LbltipoAP)
        Me.GroupBox1.Controls.Add(Me.CboTipoAP)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(292, 202)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'TxtAP
        '
        Me.TxtAP.Location = New System.Drawing.Point(154, 83)
        Me.TxtAP.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAP.Name = "TxtAP"
        Me.TxtAP.Size = New System.Drawing.Size(120, 22)
        Me.TxtAP.TabIndex = 60
        '
        'LblPotenciaAp
        '
        Me.LblPotenciaAp.AutoSize = True
        Me.LblPotenciaAp.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LblPotenciaAp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPotenciaAp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPotenciaAp.Location = New System.Drawing.Point(21, 86)
        Me.LblPotenciaAp.Name = "LblPotenciaAp"
        Me.LblPotenciaAp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPotenciaAp.Size = New System.Drawing.Size(84, 16)
        Me.LblPotenciaAp.TabIndex = 18
        Me.LblPotenciaAp.Text = "Potencia (W)"
        '
        'LbltipoAP
        '
        Me.LbltipoAP.AutoSize = True
        Me.LbltipoAP.BackColor = System.Drawing.Color.Transparent
        Me.LbltipoAP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbltipoAP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbltipoAP.Location = New System.Drawing.Point(21, 45)
        Me.LbltipoAP.Name = "LbltipoAP"
        Me.LbltipoAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbltipoAP.Size = New System.Drawing.Size(50, 16)
        Me.LbltipoAP.TabIndex = 3
        Me.LbltipoAP.Text = "Bloque"
        '
        'CboTipoAP
        '
        Me.CboTipoAP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoAP.FormattingEnabled = True
        Me.CboTipoAP.Location = New System.Drawing.Point(87, 42)
        Me.CboTipoAP.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoAP.Name = "CboTipoAP"
        Me.CboTipoAP.Size = New System.Drawing.Size(187, 24)
        Me.CboTipoAP.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(311, 157)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Avance Fisico"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrBarR)
        Me.GroupBox2.Controls.Add(Me.Chkinl)
        Me.GroupBox2.Controls.Add(Me.Chkinp)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(292, 139)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'PrBarR
        '
        Me.PrBarR.Location = New System.Drawing.Point(4, 102)
        Me.PrBarR.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarR.Name = "PrBarR"
        Me.PrBarR.Size = New System.Drawing.Size(283, 28)
        Me.PrBarR.TabIndex = 17
        '
        'Chkinl
        '
        Me.Chkinl.AutoSize = True
        Me.Chkinl.Location = New System.Drawing.Point(17, 63)
        Me.Chkinl.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkinl.Name = "Chkinl"
        Me.Chkinl.Size = New System.Drawing.Size(173, 20)
        Me.Chkinl.TabIndex = 3
        Me.Chkinl.Text = "Instalacion de Luminaria"
        Me.Chkinl.UseVisualStyleBackColor = True
        '
        'Chkinp
        '
        Me.Chkinp.AutoSize = True
        Me.Chkinp.Location = New System.Drawing.Point(17, 34)
        Me.Chkinp.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkinp.Name = "Chkinp"
        Me.Chkinp.Size = New System.Drawing.Size(165, 20)
        Me.Chkinp.TabIndex = 2
        Me.Chkinp.Text = "Instalacion de Pastoral"
        Me.Chkinp.UseVisualStyleBackColor = True
        '
        'Aceptar
        '
        Me.Aceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aceptar.Location = New System.Drawing.Point(31, 256)
        Me.Aceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aceptar.Size = New System.Drawing.Size(107, 30)
        Me.Aceptar.TabIndex = 16
        Me.Aceptar.Text = "Aceptar"
        Me.Aceptar.UseVisualStyleBackColor = False
        '
        'Cancelar
        '
        Me.Cancelar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Cancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancelar.Location = New System.Drawing.Point(191, 256)
        Me.Cancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancelar.Size = New System.Drawing.Size(107, 30)
        Me.Cancelar.TabIndex = 17
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = False
        '
        'TxtAPFS
        '
        Me.TxtAPFS.Location = New System.Drawing.Point(205, 159)
        Me.TxtAPFS.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAPFS.Name = "TxtAPFS"
        Me.TxtAPFS.Size = New System.Drawing.Size(69, 22)
        Me.TxtAPFS.TabIndex = 74
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(168, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "F.S."
        '
        'TxtAPFP
        '
        Me.TxtAPFP.Location = New System.Drawing.Point(205, 128)
        Me.TxtAPFP.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAPFP.Name = "TxtAPFP"
        Me.TxtAPFP.Size = New System.Drawing.Size(69, 22)
        Me.TxtAPFP.TabIndex = 72
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(168, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "F.P."
        '
        'ObtnAPFase3F
        '
        Me.ObtnAPFase3F.AutoSize = True
        Me.ObtnAPFase3F.Enabled = False
        Me.ObtnAPFase3F.Location = New System.Drawing.Point(24, 157)
        Me.ObtnAPFase3F.Name = "ObtnAPFase3F"
        Me.ObtnAPFase3F.Size = New System.Drawing.Size(80, 20)
        Me.ObtnAPFase3F.TabIndex = 70
        Me.ObtnAPFase3F.TabStop = True
        Me.ObtnAPFase3F.Text = "Trifásica"
        Me.ObtnAPFase3F.UseVisualStyleBackColor = True
        '
        'ObtnAPFase1F
        '
        Me.ObtnAPFase1F.AutoSize = True
        Me.ObtnAPFase1F.BackColor = System.Drawing.Color.Transparent
        Me.ObtnAPFase1F.Location = New System.Drawing.Point(24, 131)
        Me.ObtnAPFase1F.Name = "ObtnAPFase1F"
        Me.ObtnAPFase1F.Size = New System.Drawing.Size(98, 20)
        Me.ObtnAPFase1F.TabIndex = 69
        Me.ObtnAPFase1F.TabStop = True
        Me.ObtnAPFase1F.Text = "Monofásica"
        Me.ObtnAPFase1F.UseVisualStyleBackColor = False
        '
        'FrmAl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(308, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmAl"
        Me.Text = "Alumbrado Publico"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Chkinl As CheckBox
    Friend WithEvents Chkinp As CheckBox
    Public WithEvents Aceptar As Button
    Public WithEvents Cancelar As Button
    Friend WithEvents PrBarR As ProgressBar
    Friend WithEvents CboTipoAP As ComboBox
    Public WithEvents LblPotenciaAp As Label
    Public WithEvents LbltipoAP As Label
    Friend WithEvents TxtAP As TextBox
    Friend WithEvents TxtAPFS As TextBox
    Public WithEvents Label3 As Label
    Friend WithEvents TxtAPFP As TextBox
    Public WithEvents Label1 As Label
    Friend WithEvents ObtnAPFase3F As RadioButton
    Friend WithEvents ObtnAPFase1F As RadioButton
End Class
