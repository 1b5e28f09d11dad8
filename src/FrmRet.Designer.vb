<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRet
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
        Me.LbltipoAP = New System.Windows.Forms.Label()
        Me.CboTipoRet = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PrBarR = New System.Windows.Forms.ProgressBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Chkre = New System.Windows.Forms.CheckBox()
        Me.Chkins = New System.Windows.Forms.CheckBox()
        Me.Chkex = New System.Windows.Forms.CheckBox()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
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
        Me.TabControl1.Size = New System.Drawing.Size(319, 186)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(311, 157)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LbltipoAP)
        Me.GroupBox1.Controls.Add(Me.CboTipoRet)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(292, 132)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo"
        '
        'LbltipoAP
        '
        Me.LbltipoAP.AutoSize = True
        Me.LbltipoAP.BackColor = System.Drawing.Color.Transparent
        Me.LbltipoAP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbltipoAP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbltipoAP.Location = New System.Drawing.Point(14, 56)
        Me.LbltipoAP.Name = "LbltipoAP"
        Me.LbltipoAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbltipoAP.Size = New System.Drawing.Size(50, 16)
        Me.LbltipoAP.TabIndex = 5
        Me.LbltipoAP.Text = "Bloque"
        '
        'CboTipoRet
        '
        Me.CboTipoRet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoRet.FormattingEnabled = True
        Me.CboTipoRet.Location = New System.Drawing.Point(80, 53)
        Me.CboTipoRet.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoRet.Name = "CboTipoRet"
        Me.CboTipoRet.Size = New System.Drawing.Size(190, 24)
        Me.CboTipoRet.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TabPage2.Controls.Add(Me.PrBarR)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(311, 157)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Avance Fisico"
        '
        'PrBarR
        '
        Me.PrBarR.Location = New System.Drawing.Point(9, 122)
        Me.PrBarR.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarR.Name = "PrBarR"
        Me.PrBarR.Size = New System.Drawing.Size(291, 28)
        Me.PrBarR.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chkre)
        Me.GroupBox2.Controls.Add(Me.Chkins)
        Me.GroupBox2.Controls.Add(Me.Chkex)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(292, 111)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Chkre
        '
        Me.Chkre.AutoSize = True
        Me.Chkre.Location = New System.Drawing.Point(17, 79)
        Me.Chkre.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkre.Name = "Chkre"
        Me.Chkre.Size = New System.Drawing.Size(176, 20)
        Me.Chkre.TabIndex = 4
        Me.Chkre.Text = "Relleno y Compactacion"
        Me.Chkre.UseVisualStyleBackColor = True
        '
        'Chkins
        '
        Me.Chkins.AutoSize = True
        Me.Chkins.Location = New System.Drawing.Point(17, 50)
        Me.Chkins.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkins.Name = "Chkins"
        Me.Chkins.Size = New System.Drawing.Size(170, 20)
        Me.Chkins.TabIndex = 3
        Me.Chkins.Text = "Instalacion de Retenida"
        Me.Chkins.UseVisualStyleBackColor = True
        '
        'Chkex
        '
        Me.Chkex.AutoSize = True
        Me.Chkex.Location = New System.Drawing.Point(17, 22)
        Me.Chkex.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkex.Name = "Chkex"
        Me.Chkex.Size = New System.Drawing.Size(99, 20)
        Me.Chkex.TabIndex = 2
        Me.Chkex.Text = "Excavacion"
        Me.Chkex.UseVisualStyleBackColor = True
        '
        'Aceptar
        '
        Me.Aceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aceptar.Location = New System.Drawing.Point(25, 197)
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
        Me.Cancelar.Location = New System.Drawing.Point(185, 197)
        Me.Cancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancelar.Size = New System.Drawing.Size(107, 30)
        Me.Cancelar.TabIndex = 9
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(-7, 181)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(320, 16)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = vbCrLf
        '
        'FrmRet
        '
        Me.AcceptButton = Me.Aceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(308, 234)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRet"
        Me.Text = "Retenida"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Aceptar As System.Windows.Forms.Button
    Public WithEvents Cancelar As System.Windows.Forms.Button
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chkins As System.Windows.Forms.CheckBox
    Friend WithEvents Chkex As System.Windows.Forms.CheckBox
    Friend WithEvents Chkre As System.Windows.Forms.CheckBox
    Friend WithEvents PrBarR As System.Windows.Forms.ProgressBar
    Public WithEvents LbltipoAP As Windows.Forms.Label
    Friend WithEvents CboTipoRet As Windows.Forms.ComboBox
End Class
