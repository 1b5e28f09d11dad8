' Covers session handling in two cases. A login the server rejects must leave the user logged out,
' and commands that need a session must then refuse to run. A startup refresh of an expired token
' must delete the stored token file and clear the access token. The second test reads the private
' static TokensPath field by reflection and restores the original file afterwards, so other tests
' keep the same token state.
Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class LoginTests
    <Fact>
    Public Sub EnloginContraElServidorQueRechazaDejaLaSesionCerrada()
        Iniciar(conCatalogo:=False)
        Dim mensajes As New List(Of String)
        ' The form callback is set up before ENLOGIN runs. It accepts first with only a user name,
        ' then with a password, then cancels, and AlMensaje is armed before each click so both
        ' messages land in mensajes in order.
        AlAbrir(Of EasyNet.frmLoginEasyNet)(Sub(f)
                                                 f.TxtUsuario.Text = "ana"
                                                 AlMensaje(AddressOf mensajes.Add)
                                                 f.CmdAceptar.PerformClick()
                                                 f.TxtPassword.Text = "secreto"
                                                 AlMensaje(AddressOf mensajes.Add)
                                                 f.CmdAceptar.PerformClick()
                                                 f.CmdCancelar.PerformClick()
                                             End Sub)
        Escribir("ENLOGIN")
        ' The missing password gives the local prompt, and the full pair reaches the server, whose
        ' rejection text is shown.
        Assert.Equal({"Ingrese usuario y contraseña.",
                      "No se pudo iniciar sesión: Usuario o contraseña incorrectos, o licencia no activa."}, mensajes)
        Assert.False(EasyNet.AuthManager.IsLoggedIn)
        Assert.Contains("Debes iniciar sesión para usar este comando.", Escribir("EVBERIX"))
    End Sub

    <Fact>
    Public Sub ElRefrescoDelInicioBorraUnTokenVencido()
        Dim ruta = CStr(GetType(EasyNet.AuthManager).GetField("TokensPath", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
        ' Keeps the current token file bytes, or Nothing if there is none, so Finally can put them
        ' back or delete the file this test wrote.
        Dim previo As Byte() = If(File.Exists(ruta), File.ReadAllBytes(ruta), Nothing)
        Try
            ' An expiry one hour in the past makes the saved token stale before it is reloaded
            ' from disk.
            EasyNet.AuthManager.UpdateTokens("viejo", "r1", DateTime.UtcNow.AddHours(-1))
            EasyNet.AuthManager.LoadFromDisk()
            Assert.Equal("viejo", EasyNet.AuthManager.AccessToken)
            ' Task.Run plus Result lets the test wait synchronously. False means no fresh token,
            ' and the file and the in-memory token must then both be gone.
            Assert.False(Task.Run(Function() EasyNet.AuthManager.EnsureFreshAsync()).Result)
            Assert.False(File.Exists(ruta))
            Assert.Null(EasyNet.AuthManager.AccessToken)
        Finally
            If previo IsNot Nothing Then File.WriteAllBytes(ruta, previo) Else File.Delete(ruta)
            ' Reloads so the in-memory state matches the restored file.
            EasyNet.AuthManager.LoadFromDisk()
        End Try
    End Sub
End Class
