' Drives the registration, PIN request and span calculation forms through their commands.
' ClaveEasynet flattens the current user's Software\Easynet key into name=value pairs so that a
' rejected PIN can be shown to leave it unchanged. Reg fills the user and PIN boxes when REG opens
' the form, arms message capture and clicks the chosen button. The CMC test reads the filled grid
' and checks the 50 m span against hand-worked values.
Imports Microsoft.Win32
Imports Xunit

Public Class RegistroTests
    ''' <summary>The Easynet key as it stands in the user's registry (Mono's own store).</summary>
    Private Function ClaveEasynet() As String
        Using k = Registry.CurrentUser.OpenSubKey("Software\Easynet")
            ' A fixed marker stands for an absent key, so before and after still compare equal
            ' when nothing gets created.
            If k Is Nothing Then Return "(sin clave)"
            Return String.Join("|", k.GetValueNames().Select(Function(n) n & "=" & CStr(k.GetValue(n))))
        End Using
    End Function

    ''' <summary>Runs REG, fills the form and presses one of its buttons; returns the message shown.</summary>
    Private Function Reg(usuario As String, pin As String, boton As Func(Of EasyNet.FrmRegistro, Button)) As String
        Dim texto As String = Nothing
        AlAbrir(Of EasyNet.FrmRegistro)(Sub(f)
                                            f.TextBox1.Text = usuario
                                            f.TextBox2.Text = pin
                                            ' Only the last message shown is kept and returned,
                                            ' and the result is Nothing if none appears.
                                            AlMensaje(Sub(t) texto = t)
                                            boton(f).PerformClick()
                                        End Sub)
        Escribir("REG")
        Return texto
    End Function

    <Fact>
    Public Sub RegRechazaUnPinErroneoSinTocarElRegistro()
        Iniciar(conCatalogo:=False)
        Dim antes = ClaveEasynet()
        Dim texto = Reg("prueba", "ABCDEF-123456", Function(f) f.Button1)
        Assert.StartsWith("Para activar el producto envíe un correo", texto)
        Assert.Equal(antes, ClaveEasynet())
    End Sub

    <Fact>
    Public Sub SolicitarPinMuestraElMismoSerialDelDisco()
        Iniciar(conCatalogo:=False)
        Dim serial = EasyNet.Instalador.HDserial()
        Assert.NotEmpty(serial)
        ' The PIN-request message must end with the disk serial that Instalador reports, with the
        ' form's text fields left empty.
        Assert.EndsWith("siguiente código " & serial, Reg("", "", Function(f) f.Button2))
    End Sub

    <Fact>
    Public Sub CmcLlenaLaTablaDeVanosConLaEcuacionDeCambioDeEstado()
        Iniciar(conCatalogo:=False)
        Dim filas As List(Of String()) = Nothing
        AlAbrir(Of EasyNet.FrmCMC)(Sub(f)
                                       f.Button2.PerformClick()
                                       ' The grid's new-row placeholder is skipped, and each cell
                                       ' becomes a string for comparison.
                                       filas = (From r As DataGridViewRow In f.DataGridView1.Rows Where Not r.IsNewRow
                                                Select (From c As DataGridViewCell In r.Cells Select CStr(c.Value)).ToArray()).ToList()
                                       f.Close()
                                   End Sub)
        Escribir("CMC")
        Assert.Equal(55, filas.Count)
        ' 55 rows from 5 to 275 match a 5 m step, since (275 − 5) / 5 + 1 = 55, so index 9 is 5 +
        ' 9 × 5 = 50 m.
        Assert.Equal({"5", "275"}, {filas(0)(0), filas(54)(0)})
        ' Span 50 m worked by hand (bisection of s²(s - 53.28 + αEΔθ + E w1² L²/(24 N² 53.28²)) = E w2² L²/(24 N²)):
        ' stress 87.77164 N/mm², tension 2194.291 N, sag 0.519035 m.
        Dim fila = filas(9).Select(Function(v) Double.Parse(v)).ToArray()
        Assert.Equal(50, fila(0))
        ' Precision is in decimal places. Tension over stress is 2194.291 / 87.77164 = 25, so the
        ' two columns stay consistent for a 25 mm² section.
        Assert.Equal(87.77164, fila(1), 4)
        Assert.Equal(2194.291, fila(2), 2)
        Assert.Equal(0.5190352, fila(3), 6)
    End Sub
End Class
