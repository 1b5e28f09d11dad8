' Keeps one process-wide set of access token, refresh token and UTC expiry in module fields, and
' mirrors them to a JSON file under the user's local application data. LoginAsync and the private
' TryRefreshAsync post form data to the token endpoint, and on success both store the result
' through UpdateTokens, which also writes the file. LoadFromDisk rebuilds the fields from that
' file; until it or a login has filled them, EnsureFreshAsync returns False. EnsureFreshAsync
' renews tokens that have expired or are close to expiring, and discards them when an expired
' token cannot be renewed. LogoutAsync notifies the server and then clears both the file and
' memory whatever the outcome.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.Net.Http
Imports System.Text
Imports System.Threading.Tasks
Imports Microsoft.Win32

Public Module AuthManager

    ' ======== CONFIG (SERVIDOR) ========
    ' EASYNET_AUTH_URL (p.ej. http://127.0.0.1:8765, sin "/" final), si está definida, reemplaza el servidor.
    Private ReadOnly SERVIDOR As String = If(Environment.GetEnvironmentVariable("EASYNET_AUTH_URL"), "https://easynet.zalrara.com")
    ''' <summary>
    ''' Both endpoints are built once from SERVIDOR when the module initializes, so changing the
    ''' environment variable later has no effect in a running process.
    ''' </summary>
    Private ReadOnly TOKEN_ENDPOINT As String = SERVIDOR & "/auth/token.php"
    Private ReadOnly LOGOUT_ENDPOINT As String = SERVIDOR & "/auth/logout.php" ' <-- backend
    ''' <summary>
    ''' Example: for a token expiring at 12:00:00 UTC, NeedsRefreshSoon becomes true from 11:57:00
    ''' on.
    ''' </summary>
    Private Const REFRESH_MARGIN_SECONDS As Integer = 180
    ''' <summary>
    ''' Every load, persist, invalidate and logout uses this single fixed path, so all of them share
    ''' one token file per Windows user.
    ''' </summary>
    Private ReadOnly TokensPath As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "EasyNetWV2", "tokens.json")

    ' ======== Estado en memoria ========
    Private _access As String = Nothing
    Private _refresh As String = Nothing
    ''' <summary>
    ''' DateTime.MinValue means no expiry is known, and both NeedsRefreshSoon and EnsureFreshAsync
    ''' check for it explicitly.
    ''' </summary>
    Private _expiresAt As DateTime = DateTime.MinValue
    ''' <summary>
    ''' Returns False whenever IsLoggedIn is false, meaning there is no access token or it has
    ''' passed its expiry, and True otherwise.
    ''' </summary>
    Public Function HasValidLicense() As Boolean
        If Not IsLoggedIn Then Return False ' hay token y no expiró

        Dim ok As Boolean = True
        Return ok
    End Function

    Private _lastErrorReason As String = Nothing
    ''' <summary>
    ''' This is set only when the server sends a refusal reason from login or refresh; it is cleared
    ''' at the start of LoadFromDisk, UpdateTokens, EnsureFreshAsync and LoginAsync.
    ''' </summary>
    Public ReadOnly Property LastErrorReason As String
        Get
            Return _lastErrorReason
        End Get
    End Property
    ' ======== Clases ========
    <DataContract>
    Private Class TokenResponse
        ''' <summary>
        ''' These members map the JSON body from the token endpoint. A missing member keeps its
        ''' default, so an absent expires_in reads as 0 and is later raised to 60 seconds.
        ''' </summary>
        <DataMember(Name:="ok")> Public Property Ok As Boolean
        <DataMember(Name:="token_type")> Public Property TokenType As String
        <DataMember(Name:="access_token")> Public Property AccessToken As String
        <DataMember(Name:="expires_in")> Public Property ExpiresIn As Integer
        <DataMember(Name:="refresh_token")> Public Property RefreshToken As String
        <DataMember(Name:="error")> Public Property [Error] As String
        <DataMember(Name:="reason")> Public Property Reason As String
    End Class

    ''' <summary>
    ''' This is the on-disk shape. The expiry is kept as an ISO 8601 round-trip string so that it
    ''' reparses to the same UTC instant.
    ''' </summary>
    <DataContract>
    Private Class TokenFile
        <DataMember(Name:="access_token")> Public Property AccessToken As String
        <DataMember(Name:="refresh_token")> Public Property RefreshToken As String
        <DataMember(Name:="expires_at")> Public Property ExpiresAt As String
    End Class

    ' ======== Carga desde disco ========
    Public Sub LoadFromDisk()
        ' Memory is cleared first, so a missing, unreadable or corrupt file always leaves the
        ' module logged out rather than holding stale tokens.
        ResetMem()
        _lastErrorReason = Nothing
        If Not File.Exists(TokensPath) Then
            Debug.WriteLine("[AuthManager] tokens.json no existe.")
            Exit Sub
        End If
        Try
            Using fs As FileStream = File.OpenRead(TokensPath)
                Dim ser As New DataContractJsonSerializer(GetType(TokenFile))
                Dim tf As TokenFile = CType(ser.ReadObject(fs), TokenFile)
                _access = tf.AccessToken
                _refresh = tf.RefreshToken
                Dim exp As DateTime
                ' If parsing fails, _expiresAt stays MinValue, which makes IsLoggedIn false and
                ' makes EnsureFreshAsync return False even when an access token was read.
                If DateTime.TryParse(tf.ExpiresAt, Globalization.CultureInfo.InvariantCulture,
                                     Globalization.DateTimeStyles.AssumeUniversal Or Globalization.DateTimeStyles.AdjustToUniversal, exp) Then
                    _expiresAt = exp
                End If
            End Using
            Debug.WriteLine("[AuthManager] tokens.json cargado. exp=" & _expiresAt.ToString("o"))
        Catch ex As Exception
            Debug.WriteLine("[AuthManager] Error cargando tokens.json: " & ex.Message)
            ' A deserialization error can happen after some fields were already assigned, so
            ' memory is reset again to avoid a half-loaded state.
            ResetMem()
        End Try
    End Sub

    ' ======== Actualización manual ========
    Public Sub UpdateTokens(access As String, refresh As String, expiresAtUtc As DateTime)
        _access = access
        _refresh = refresh
        _expiresAt = expiresAtUtc
        _lastErrorReason = Nothing
        ' Persist swallows its own errors, so the in-memory tokens stay valid for this session
        ' even when the file cannot be written.
        Persist()
        Debug.WriteLine("[AuthManager] Tokens actualizados. exp=" & _expiresAt.ToString("o"))
    End Sub

    ' ======== Accessores ========
    Public Function GetAuthHeader() As String
        ' The result is Nothing when there is no token. An expired token still produces a header,
        ' because expiry is not checked here.
        If String.IsNullOrEmpty(_access) Then Return Nothing
        Return "Bearer " & _access
    End Function

    Public ReadOnly Property IsLoggedIn As Boolean
        Get
            If String.IsNullOrEmpty(_access) Then Return False
            ' The comparison uses UtcNow, which assumes _expiresAt holds a UTC value. Every path
            ' in this module that sets it supplies one.
            Return (DateTime.UtcNow < _expiresAt)
        End Get
    End Property

    Public ReadOnly Property AccessToken As String
        Get
            Return _access
        End Get
    End Property

    ' ======== Persistencia ========
    Private Sub Persist()
        Try
            Dim dir As String = Path.GetDirectoryName(TokensPath)
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            ' Writing with the "o" format and the invariant culture yields a string that
            ' LoadFromDisk can parse back with AssumeUniversal and AdjustToUniversal.
            Dim tf = New TokenFile With {
                .AccessToken = _access,
                .RefreshToken = _refresh,
                .ExpiresAt = _expiresAt.ToString("o", Globalization.CultureInfo.InvariantCulture)
            }
            ' File.Create truncates any existing file, so each persist fully replaces the previous
            ' tokens.
            Using fs As FileStream = File.Create(TokensPath)
                Dim ser As New DataContractJsonSerializer(GetType(TokenFile))
                ser.WriteObject(fs, tf)
            End Using
        Catch ex As Exception
            Debug.WriteLine("[AuthManager] Persist ERROR: " & ex.Message)
        End Try
    End Sub

    ' ======== Lógica de refresh ========
    Private Function NeedsRefreshSoon() As Boolean
        ' Evita refrescar cuando no hay datos todavía
        If _expiresAt = DateTime.MinValue Then Return False
        ' This returns true once the current UTC time is within REFRESH_MARGIN_SECONDS of expiry,
        ' and it also returns true after expiry has passed.
        Return DateTime.UtcNow >= _expiresAt.AddSeconds(-REFRESH_MARGIN_SECONDS)
    End Function

    ' ======== DEVICE HEADERS ========
    ' Agrega encabezados de dispositivo a cada request (no duplica si ya existen)
    Private Sub AddDeviceHeaders(cli As HttpClient)
        ' Each caller creates a new HttpClient, so the Contains checks only matter if this runs
        ' twice on the same client. Any failure leaves the request without device headers instead
        ' of aborting it.
        Try
            Dim hwid As String = GetHardwareId()
            Dim alias_ As String = GetDeviceAlias()
            If Not String.IsNullOrEmpty(hwid) Then
                If Not cli.DefaultRequestHeaders.Contains("X-Device-Id") Then
                    cli.DefaultRequestHeaders.Add("X-Device-Id", hwid)
                End If
            End If
            If Not String.IsNullOrEmpty(alias_) Then
                If Not cli.DefaultRequestHeaders.Contains("X-Device-Alias") Then
                    cli.DefaultRequestHeaders.Add("X-Device-Alias", alias_)
                End If
            End If
        Catch
            ' no-op
        End Try
    End Sub

    ' Hardware ID sin WMI: 1) MachineGuid del registro; 2) fallback: nombre de equipo
    Private Function GetHardwareId() As String
        Try
            ' MachineGuid is read-only from HKLM. If the key or value is missing or unreadable,
            ' execution falls through to the machine name.
            Using k = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Cryptography", False)
                Dim guid As String = TryCast(k?.GetValue("MachineGuid"), String)
                If Not String.IsNullOrWhiteSpace(guid) Then Return guid.Trim()
            End Using
        Catch
            ' ignore
        End Try
        Return Environment.MachineName
    End Function

    ' Alias visible (opcional)
    Private Function GetDeviceAlias() As String
        Try
            ' The alias has the form user@machine, for example "ana@PC01". If reading the user
            ' name throws, only the machine name is sent.
            Return $"{Environment.UserName}@{Environment.MachineName}"
        Catch
            Return Environment.MachineName
        End Try
    End Function

    ' ======== UTILIDADES PRIVADAS ========
    Private Sub InvalidateLocal()
        ' A failed delete is ignored, but memory is always reset, so the process treats itself as
        ' logged out even when the file survives.
        Try
            If File.Exists(TokensPath) Then File.Delete(TokensPath)
        Catch
        End Try
        ResetMem()
    End Sub

    ''' <summary>
    ''' This leaves _lastErrorReason untouched, so a refusal reason recorded just before an
    ''' invalidation is still readable afterwards.
    ''' </summary>
    Private Sub ResetMem()
        _access = Nothing
        _refresh = Nothing
        _expiresAt = DateTime.MinValue
    End Sub

    ''' <summary>
    ''' The result is True when the current token is usable after any needed refresh. Expired tokens
    ''' get a single refresh attempt limited to 1.5 seconds, and failure wipes local tokens. Tokens
    ''' that are nearly expired get a tolerant refresh that still passes while the old token is
    ''' unexpired.
    ''' </summary>
    Public Async Function EnsureFreshAsync() As Task(Of Boolean)

        ' Limpio estado previo de error
        _lastErrorReason = Nothing

        ' Protección: si no hay token cargado, no hay nada que validar
        If String.IsNullOrEmpty(_access) OrElse _expiresAt = DateTime.MinValue Then
            Return False
        End If

        ' EXPIRADO
        If DateTime.UtcNow >= _expiresAt Then
            Debug.WriteLine("[AuthManager] ensure → token EXPIRADO, intentando refresh (con timeout)…")

            Try
                Dim refreshTask = TryRefreshAsync()
                ' The delay only limits how long this method waits. The refresh task is not
                ' cancelled and can still finish and update the tokens later.
                Dim guard = Task.Delay(1500)

                Dim winner = Await Task.WhenAny(refreshTask, guard)
                ' si terminó a tiempo y devolvió True, listo
                If ReferenceEquals(winner, refreshTask) AndAlso refreshTask.Result Then
                    Debug.WriteLine("[AuthManager] ensure → refresh post-exp = OK")
                    Return True
                End If

                ' si entra acá o es timeout o falló el refresh → no dejamos pasar
                Debug.WriteLine("[AuthManager] ensure → refresh NO completó, invalidando tokens.")
                ' When the refresh times out or fails, local tokens are deleted, so later calls
                ' return False until a new login succeeds.
                InvalidateLocal()
                Return False

            Catch ex As Exception
                Debug.WriteLine("[AuthManager] ensure → error en refresh: " & ex.Message)
                InvalidateLocal()
                Return False
            End Try
        End If

        ' NO EXPIRADO PERO CERCA DE EXPIRAR → intentamos refrescar (tolerante)
        If NeedsRefreshSoon() Then
            ' Example: with 100 seconds left and the server unreachable, the refresh returns
            ' False, but UtcNow is still before _expiresAt, so the method returns True.
            Dim ok = Await TryRefreshAsync()
            ' si refresh falla pero aún no expiró, lo consideramos ok
            Return ok OrElse (DateTime.UtcNow < _expiresAt)
        End If

        ' VÀLIDO
        Return True
    End Function
    ' ======== Logout ========
    Public Async Function LogoutAsync(Optional releaseDevice As Boolean = True) As Task(Of Boolean)
        Try
            ' Best-effort al servidor (libera sesión = borrado del dispositivo)
            Using cli As New HttpClient()
                ' Device headers go out on logout as well, which lets the server identify which
                ' device session to end.
                AddDeviceHeaders(cli)

                Dim form As New List(Of KeyValuePair(Of String, String))

                ' The access token is preferred as a Bearer header. The refresh token is sent in
                ' the form only when no access token is held.
                If Not String.IsNullOrEmpty(_access) Then
                    cli.DefaultRequestHeaders.Authorization =
                    New Headers.AuthenticationHeaderValue("Bearer", _access)
                ElseIf Not String.IsNullOrEmpty(_refresh) Then
                    form.Add(New KeyValuePair(Of String, String)("refresh_token", _refresh))
                End If

                ' When releaseDevice is true, the request also carries the release flag plus the
                ' alias and hardware id in the form body.
                If releaseDevice Then
                    form.Add(New KeyValuePair(Of String, String)("release", "1"))
                    form.Add(New KeyValuePair(Of String, String)("device_alias", GetDeviceAlias()))
                    form.Add(New KeyValuePair(Of String, String)("hardware_id", GetHardwareId()))
                End If

                Using content As New FormUrlEncodedContent(form)
                    ' The response is neither read nor checked, and network errors are caught
                    ' below, so server-side logout is only attempted.
                    Dim resp = Await cli.PostAsync(LOGOUT_ENDPOINT, content).ConfigureAwait(False)
                    ' No usamos el resultado; operación idempotente
                End Using
            End Using
        Catch ex As Exception
            Debug.WriteLine("[AuthManager] LogoutAsync error: " & ex.Message)
        End Try

        ' ✅ Borrar SOLO tokens locales (y siempre, aunque falle la red)
        Try
            ' Local cleanup runs after the server attempt whether that attempt succeeded or not.
            ' That is why the method always returns True.
            If IO.File.Exists(TokensPath) Then IO.File.Delete(TokensPath)
        Catch
            ' ignore
        End Try
        ResetMem()
        Debug.WriteLine("[AuthManager] Logout: tokens locales eliminados (y pedido al servidor).")

        Return True
    End Function

    ' ======== Login (usuario y contraseña) ========
    ' Pide tokens con la contraseña del usuario; si se niega, LastErrorReason guarda el motivo.
    Public Async Function LoginAsync(usuario As String, password As String) As Task(Of Boolean)
        _lastErrorReason = Nothing
        Try
            Using cli As New HttpClient()
                AddDeviceHeaders(cli)

                ' FormUrlEncodedContent percent-encodes each value, so a password containing & or
                ' = arrives intact.
                Dim form As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("grant_type", "password"),
                New KeyValuePair(Of String, String)("username", usuario),
                New KeyValuePair(Of String, String)("password", password)
            }
                Using content As New FormUrlEncodedContent(form)
                    Dim resp = Await cli.PostAsync(TOKEN_ENDPOINT, content).ConfigureAwait(False)
                    Dim body As String = Await resp.Content.ReadAsStringAsync().ConfigureAwait(False)

                    Dim parsed As TokenResponse = Nothing
                    Try
                        ' The body is parsed regardless of status code, so an error response that
                        ' carries JSON can still provide a reason. Unparseable bodies leave parsed
                        ' as Nothing.
                        Using ms As New MemoryStream(Encoding.UTF8.GetBytes(If(body, "")))
                            Dim ser As New DataContractJsonSerializer(GetType(TokenResponse))
                            parsed = DirectCast(ser.ReadObject(ms), TokenResponse)
                        End Using
                    Catch
                    End Try

                    ' Success requires a 2xx status, ok set to true and a non-empty access token.
                    ' A 200 response with ok false counts as a refusal.
                    If resp.IsSuccessStatusCode AndAlso parsed IsNot Nothing AndAlso parsed.Ok AndAlso Not String.IsNullOrEmpty(parsed.AccessToken) Then
                        ' Example: expires_in 3600 gives an expiry one hour from now, while 0 or a
                        ' missing value gives 60 seconds.
                        UpdateTokens(parsed.AccessToken, parsed.RefreshToken, DateTime.UtcNow.AddSeconds(Math.Max(parsed.ExpiresIn, 60)))
                        Return True
                    End If

                    ' Reason takes priority over Error. If no JSON was parsed, LastErrorReason
                    ' stays Nothing, and callers cannot tell a network failure from a refusal
                    ' without a reason.
                    _lastErrorReason =
                    If(parsed Is Nothing, Nothing,
                       If(String.IsNullOrEmpty(parsed.Reason), parsed.Error, parsed.Reason))
                    Return False
                End Using
            End Using

        Catch ex As Exception
            Debug.WriteLine("[AuthManager] Excepción en login: " & ex.Message)
            Return False
        End Try
    End Function

    ' ======== Refresh (glue con backend) ========
    Private Async Function TryRefreshAsync() As Task(Of Boolean)
        ' Without a refresh token there is nothing to send, so the method reports failure without
        ' making a request.
        If String.IsNullOrEmpty(_refresh) Then
            Debug.WriteLine("[AuthManager] Refresh: no hay refresh_token.")
            Return False
        End If

        Try
            Using cli As New HttpClient()
                AddDeviceHeaders(cli)

                Dim form As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("grant_type", "refresh_token"),
                New KeyValuePair(Of String, String)("refresh_token", _refresh)
            }
                Using content As New FormUrlEncodedContent(form)
                    Dim resp = Await cli.PostAsync(TOKEN_ENDPOINT, content).ConfigureAwait(False)
                    Dim body As String = Await resp.Content.ReadAsStringAsync().ConfigureAwait(False)

                    ' Intento de parseo (tolerante: devuelve “Error” con Reason si llega JSON de error)
                    Dim parsed As TokenResponse = Nothing
                    Try
                        Using ms As New MemoryStream(Encoding.UTF8.GetBytes(If(body, "")))
                            Dim ser As New DataContractJsonSerializer(GetType(TokenResponse))
                            parsed = DirectCast(ser.ReadObject(ms), TokenResponse)
                        End Using
                    Catch
                        ' si no es JSON válido (o vacío en caso de 429 sin cuerpo), seguimos abajo
                    End Try

                    ' Only 400 and 403 wipe local tokens. Other failures, such as 429 or 5xx, keep
                    ' them so a later attempt can retry.
                    If Not resp.IsSuccessStatusCode Then
                        ' Capturamos motivo de rechazo (p.ej. 'invalid', 'updated', 'license_expired', etc.)
                        _lastErrorReason =
                        If(parsed Is Nothing, Nothing,
                           If(String.IsNullOrEmpty(parsed.Reason), parsed.Error, parsed.Reason))

                        ' Limpieza dura en credenciales inválidas
                        If resp.StatusCode = Net.HttpStatusCode.BadRequest OrElse
                       resp.StatusCode = Net.HttpStatusCode.Forbidden Then
                            InvalidateLocal()
                        End If

                        Return False
                    End If

                    ' OK 200 ⇒ actualizar tokens
                    If parsed IsNot Nothing AndAlso parsed.Ok AndAlso Not String.IsNullOrEmpty(parsed.AccessToken) Then
                        ' When the server returns no new refresh token, the current one is kept;
                        ' otherwise the new token replaces it.
                        Dim newRef As String = If(String.IsNullOrEmpty(parsed.RefreshToken), _refresh, parsed.RefreshToken)
                        Dim newExp As DateTime = DateTime.UtcNow.AddSeconds(Math.Max(parsed.ExpiresIn, 60))
                        UpdateTokens(parsed.AccessToken, newRef, newExp)
                        Return True
                    End If

                    ' A 2xx response without ok or without an access token is treated as failure,
                    ' but the stored tokens are left as they were.
                    Return False
                End Using
            End Using

        Catch ex As Exception
            Debug.WriteLine("[AuthManager] Excepción en refresh: " & ex.Message)
            Return False
        End Try
    End Function

End Module
