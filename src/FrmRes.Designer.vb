<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRes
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
        Me.TxtE1 = New System.Windows.Forms.TextBox()
        Me.TxtE2 = New System.Windows.Forms.TextBox()
        Me.TxtE3 = New System.Windows.Forms.TextBox()
        Me.TxtE6 = New System.Windows.Forms.TextBox()
        Me.TxtE5 = New System.Windows.Forms.TextBox()
        Me.TxtE4 = New System.Windows.Forms.TextBox()
        Me.TxtPostes = New System.Windows.Forms.TextBox()
        Me.TxtLvano = New System.Windows.Forms.TextBox()
        Me.TxtPat = New System.Windows.Forms.TextBox()
        Me.TxtRet = New System.Windows.Forms.TextBox()
        Me.TxtLu = New System.Windows.Forms.TextBox()
        Me.TxtAcm = New System.Windows.Forms.TextBox()
        Me.TxtE7 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TxtE1
        '
        Me.TxtE1.Location = New System.Drawing.Point(66, 52)
        Me.TxtE1.Name = "TxtE1"
        Me.TxtE1.Size = New System.Drawing.Size(35, 20)
        Me.TxtE1.TabIndex = 0
        '
        'TxtE2
        '
        Me.TxtE2.Location = New System.Drawing.Point(66, 78)
        Me.TxtE2.Name = "TxtE2"
        Me.TxtE2.Size = New System.Drawing.Size(35, 20)
        Me.TxtE2.TabIndex = 1
        '
        'TxtE3
        '
        Me.TxtE3.Location = New System.Drawing.Point(66, 104)
        Me.TxtE3.Name = "TxtE3"
        Me.TxtE3.Size = New System.Drawing.Size(35, 20)
        Me.TxtE3.TabIndex = 2
        '
        'TxtE6
        '
        Me.TxtE6.Location = New System.Drawing.Point(66, 182)
        Me.TxtE6.Name = "TxtE6"
        Me.TxtE6.Size = New System.Drawing.Size(35, 20)
        Me.TxtE6.TabIndex = 5
        '
        'TxtE5
        '
        Me.TxtE5.Location = New System.Drawing.Point(66, 156)
        Me.TxtE5.Name = "TxtE5"
        Me.TxtE5.Size = New System.Drawing.Size(35, 20)
        Me.TxtE5.TabIndex = 4
        '
        'TxtE4
        '
        Me.TxtE4.Location = New System.Drawing.Point(66, 130)
        Me.TxtE4.Name = "TxtE4"
        Me.TxtE4.Size = New System.Drawing.Size(35, 20)
        Me.TxtE4.TabIndex = 3
        '
        'TxtPostes
        '
        Me.TxtPostes.Location = New System.Drawing.Point(66, 26)
        Me.TxtPostes.Name = "TxtPostes"
        Me.TxtPostes.Size = New System.Drawing.Size(35, 20)
        Me.TxtPostes.TabIndex = 6
        '
        'TxtLvano
        '
        Me.TxtLvano.Location = New System.Drawing.Point(66, 234)
        Me.TxtLvano.Name = "TxtLvano"
        Me.TxtLvano.Size = New System.Drawing.Size(93, 20)
        Me.TxtLvano.TabIndex = 7
        '
        'TxtPat
        '
        Me.TxtPat.Location = New System.Drawing.Point(205, 69)
        Me.TxtPat.Name = "TxtPat"
        Me.TxtPat.Size = New System.Drawing.Size(35, 20)
        Me.TxtPat.TabIndex = 8
        '
        'TxtRet
        '
        Me.TxtRet.Location = New System.Drawing.Point(205, 95)
        Me.TxtRet.Name = "TxtRet"
        Me.TxtRet.Size = New System.Drawing.Size(35, 20)
        Me.TxtRet.TabIndex = 9
        '
        'TxtLu
        '
        Me.TxtLu.Location = New System.Drawing.Point(205, 121)
        Me.TxtLu.Name = "TxtLu"
        Me.TxtLu.Size = New System.Drawing.Size(35, 20)
        Me.TxtLu.TabIndex = 10
        '
        'TxtAcm
        '
        Me.TxtAcm.Location = New System.Drawing.Point(205, 147)
        Me.TxtAcm.Name = "TxtAcm"
        Me.TxtAcm.Size = New System.Drawing.Size(35, 20)
        Me.TxtAcm.TabIndex = 11
        '
        'TxtE7
        '
        Me.TxtE7.Location = New System.Drawing.Point(66, 208)
        Me.TxtE7.Name = "TxtE7"
        Me.TxtE7.Size = New System.Drawing.Size(35, 20)
        Me.TxtE7.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "E1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "E2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "E3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "E4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "E5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "E6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "E7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Soportes"
        '
        'FrmRes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(284, 277)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtE7)
        Me.Controls.Add(Me.TxtAcm)
        Me.Controls.Add(Me.TxtLu)
        Me.Controls.Add(Me.TxtRet)
        Me.Controls.Add(Me.TxtPat)
        Me.Controls.Add(Me.TxtLvano)
        Me.Controls.Add(Me.TxtPostes)
        Me.Controls.Add(Me.TxtE6)
        Me.Controls.Add(Me.TxtE5)
        Me.Controls.Add(Me.TxtE4)
        Me.Controls.Add(Me.TxtE3)
        Me.Controls.Add(Me.TxtE2)
        Me.Controls.Add(Me.TxtE1)
        Me.Name = "FrmRes"
        Me.Text = "FrmRes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TxtE1 As TextBox
    Friend WithEvents TxtE2 As TextBox
    Friend WithEvents TxtE3 As TextBox
    Friend WithEvents TxtE6 As TextBox
    Friend WithEvents TxtE5 As TextBox
    Friend WithEvents TxtE4 As TextBox
    Friend WithEvents TxtPostes As TextBox
    Friend WithEvents TxtLvano As TextBox
    Friend WithEvents TxtPat As TextBox
    Friend WithEvents TxtRet As TextBox
    Friend WithEvents TxtLu As TextBox
    Friend WithEvents TxtAcm As TextBox
    Friend WithEvents TxtE7 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
End Class
