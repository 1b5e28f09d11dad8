<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPat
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CboPats = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrBarR = New System.Windows.Forms.ProgressBar()
        Me.Chkre = New System.Windows.Forms.CheckBox()
        Me.Chkins = New System.Windows.Forms.CheckBox()
        Me.Chkex = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.LbltipoAP = New System.Windows.Forms.Label()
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
        Me.TabPage1.Size = New System.Drawing.Size(311, 157)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basico"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LbltipoAP)
        Me.GroupBox1.Controls.Add(Me.CboPats)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(292, 132)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sistena de puesta a tierra"
        '
        'CboPats
        '
        Me.CboPats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPats.FormattingEnabled = True
        Me.CboPats.Location = New System.Drawing.Point(88, 60)
        Me.CboPats.Margin = New System.Windows.Forms.Padding(4)
        Me.CboPats.Name = "CboPats"
        Me.CboPats.Size = New System.Drawing.Size(160, 24)
        Me.CboPats.TabIndex = 0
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
        Me.GroupBox2.Controls.Add(Me.Chkre)
        Me.GroupBox2.Controls.Add(Me.Chkins)
        Me.GroupBox2.Controls.Add(Me.Chkex)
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
        Me.PrBarR.Location = New System.Drawing.Point(1, 111)
        Me.PrBarR.Margin = New System.Windows.Forms.Padding(4)
        Me.PrBarR.Name = "PrBarR"
        Me.PrBarR.Size = New System.Drawing.Size(291, 28)
        Me.PrBarR.TabIndex = 17
        '
        'Chkre
        '
        Me.Chkre.AutoSize = True
        Me.Chkre.Location = New System.Drawing.Point(17, 91)
        Me.Chkre.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkre.Name = "Chkre"
        Me.Chkre.Size = New System.Drawing.Size(225, 20)
        Me.Chkre.TabIndex = 4
        Me.Chkre.Text = "Relleno y Compactacion de PAT"
        Me.Chkre.UseVisualStyleBackColor = True
        '
        'Chkins
        '
        Me.Chkins.AutoSize = True
        Me.Chkins.Location = New System.Drawing.Point(17, 63)
        Me.Chkins.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkins.Name = "Chkins"
        Me.Chkins.Size = New System.Drawing.Size(207, 20)
        Me.Chkins.TabIndex = 3
        Me.Chkins.Text = "Instalacion de Puesta a Tierra"
        Me.Chkins.UseVisualStyleBackColor = True
        '
        'Chkex
        '
        Me.Chkex.AutoSize = True
        Me.Chkex.Location = New System.Drawing.Point(17, 34)
        Me.Chkex.Margin = New System.Windows.Forms.Padding(4)
        Me.Chkex.Name = "Chkex"
        Me.Chkex.Size = New System.Drawing.Size(168, 20)
        Me.Chkex.TabIndex = 2
        Me.Chkex.Text = "Excavacion en Terreno"
        Me.Chkex.UseVisualStyleBackColor = True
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
        Me.Label11.TabIndex = 15
        Me.Label11.Text = vbCrLf
        '
        'Aceptar
        '
        Me.Aceptar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aceptar.Location = New System.Drawing.Point(20, 197)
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
        Me.Cancelar.Location = New System.Drawing.Point(180, 197)
        Me.Cancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancelar.Size = New System.Drawing.Size(107, 30)
        Me.Cancelar.TabIndex = 17
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = False
        '
        'LbltipoAP
        '
        Me.LbltipoAP.AutoSize = True
        Me.LbltipoAP.BackColor = System.Drawing.Color.Transparent
        Me.LbltipoAP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbltipoAP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbltipoAP.Location = New System.Drawing.Point(20, 63)
        Me.LbltipoAP.Name = "LbltipoAP"
        Me.LbltipoAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbltipoAP.Size = New System.Drawing.Size(50, 16)
        Me.LbltipoAP.TabIndex = 6
        Me.LbltipoAP.Text = "Bloque"
        '
        'FrmPat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(308, 234)
        Me.ControlBox = False
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmPat"
        Me.Text = "Pozos a Tierra"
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
    Friend WithEvents Chkins As CheckBox
    Friend WithEvents Chkex As CheckBox
    Public WithEvents Label11 As Label
    Public WithEvents Aceptar As Button
    Public WithEvents Cancelar As Button
    Friend WithEvents Chkre As CheckBox
    Friend WithEvents PrBarR As ProgressBar
    Friend WithEvents CboPats As ComboBox
    Public WithEvents LbltipoAP As Label
End Class
