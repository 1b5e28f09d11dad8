Public Class FrmRegistro

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    If Instalador.GenerarClave(TextBox1.Text & "EasyNet" & Instalador.HDserial) = TextBox2.Text Then
      Instalador.NuevaClave(TextBox1.Text, TextBox2.Text)
      MsgBox("Código de PIN correcto producto registrado satisfactoriamente")
    Else
      MsgBox("Para activar el producto envíe un correo a la dirección registro@proveedor.example con su nombre y el siguiente código " & Instalador.HDserial(), MsgBoxStyle.Information, "PROVEEDOR EJEMPLO")
    End If
    Me.Close()
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    MsgBox("Para activar el producto envíe un correo a la dirección registro@proveedor.example con su nombre y el siguiente código " & Instalador.HDserial(), MsgBoxStyle.Information, "PROVEEDOR EJEMPLO")
    Me.Close()
  End Sub

  Private Sub FrmRegistro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    If Instalador.GenerarClave(Instalador.LeerRegistro("Usuario") & "EasyNet" & Instalador.HDserial) = Instalador.LeerRegistro("Pin") Then
      MsgBox("Producto registrado satisfactoriamente")
      Me.Dispose()
    End If
  End Sub
End Class
