' Stand-in for the EasyNet licence server (AuthManager's TOKEN_ENDPOINT and LOGOUT_ENDPOINT,
' /auth/token.php and /auth/logout.php). It listens on loopback only and always refuses: every token
' request, by password or by refresh token, gets 400 with {"ok":false,"error":...,"reason":...}.
' A logout is accepted and ignored. AuthManager is pointed here with EASYNET_AUTH_URL=http://127.0.0.1:<port>.
' Uso: mono LicenseServer.exe [puerto]   (puerto por defecto 8765)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web

Module LicenseServer

    Sub Main(args As String())
        Dim puerto As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8765)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        listener.Start()
        Console.WriteLine("Servidor de licencias (siempre rechaza) en http://127.0.0.1:" & puerto & "/")

        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim campos = HttpUtility.ParseQueryString(New StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd())
            Dim estado As Integer
            Dim json As String

            Select Case ctx.Request.Url.AbsolutePath
                Case "/auth/token.php"
                    estado = 400
                    Select Case campos("grant_type")
                        Case "password"
                            json = Respuesta("invalid_grant", "Usuario o contraseña incorrectos, o licencia no activa.")
                        Case "refresh_token"
                            json = Respuesta("invalid_grant", "La sesión expiró o no es válida. Inicie sesión nuevamente.")
                        Case Else
                            json = Respuesta("unsupported_grant_type", "Solicitud no válida.")
                    End Select
                Case "/auth/logout.php"
                    estado = 200
                    json = "{""ok"":true}"
                Case Else
                    estado = 404
                    json = Respuesta("not_found", "Recurso no encontrado.")
            End Select

            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.Url.AbsolutePath & " grant=" & campos("grant_type") & " -> " & estado)
            Try
                Dim datos As Byte() = Encoding.UTF8.GetBytes(json)
                ctx.Response.StatusCode = estado
                ctx.Response.ContentType = "application/json; charset=utf-8"
                ctx.Response.ContentLength64 = datos.Length
                ctx.Response.OutputStream.Write(datos, 0, datos.Length)
                ctx.Response.Close()
            Catch ex As Exception
                ' p.ej. una petición que el propio HttpListener ya respondió (411 sin Content-Length)
                Console.WriteLine("  sin respuesta: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Function Respuesta(codigo As String, motivo As String) As String
        Return "{""ok"":false,""error"":""" & codigo & """,""reason"":""" & motivo & """}"
    End Function

End Module
