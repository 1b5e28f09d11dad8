Public Class frmLoginEasyNet

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If TxtUsuario.Text.Trim() = "" OrElse TxtPassword.Text = "" Then
            MsgBox("Ingrese usuario y contraseña.", MsgBoxStyle.Exclamation, "EasyNet")
            Exit Sub
        End If

        ' LoginAsync no vuelve al hilo del formulario (ConfigureAwait(False)): esperar su resultado aquí no se traba
        If AuthManager.LoginAsync(TxtUsuario.Text.Trim(), TxtPassword.Text).Result Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            MsgBox("No se pudo iniciar sesión: " & If(AuthManager.LastErrorReason, "sin respuesta del servidor de licencias."), MsgBoxStyle.Exclamation, "EasyNet")
        End If
    End Sub
End Class
