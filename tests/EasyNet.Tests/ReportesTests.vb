Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports ClosedXML.Excel
Imports Xunit

Public Class ReportesTests
    ' Una red hecha con los comandos: punto de diseño, un vano MT, la SED sobre su poste, tres
    ' vanos BT desde la SED y dos acometidas en el último poste.
    Private Shared Sub Red()
        Iniciar()
        Escribir("AH", P(280000, 8660000), "ACC", P(280000, 8660000), P(280040, 8660000), "", "ASS", P(280040, 8660000),
                 "ACC", P(280040, 8660000), P(280040, 8660030), P(280040, 8660060), P(280040, 8660090), "",
                 "ACO", P(280040, 8660090), P(280050, 8660100), P(280030, 8660100), "")
    End Sub

    Private Shared Function Carpeta() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "reportes_" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Contesta el siguiente diálogo común (carpeta, guardar como) desde su bucle modal.
    Private Shared Sub AlDialogo(accion As Action(Of Form))
        AlAbrir(accion, Function(x) x.GetType().Name = "DialogForm")
    End Sub

    Private Shared Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controles(x)))
    End Function

    <Fact>
    Public Sub GcvYGpuDejanEnExcelLasPlanillasDeCaidasYDeUsuarios()
        Red()
        Dim acometidas = Bloques("BT_ACO")
        For i = 0 To 1
            EasyNet.Funciones.UpdateAttByHandle(acometidas(i).Handle.ToString(), "Usuario " & i, "USUARIO")
        Next
        Dim dibujo = Path.Combine(Carpeta(), "red.dwg")
        Escribir("SAVE " & dibujo)
        ' El libro que GCV deja abierto y sin guardar lo escribe el sustituto de Excel al terminar
        ' el anfitrión, que da su ruta.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Raiz, "stubs", "AutoCAD", "bin", "Debug", "net48", "acad.exe") & """ """ &
                                        GetType(EasyNet.Ribbon).Assembly.Location & """ """ & dibujo & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim salida As String
        Using pr = Process.Start(psi)
            pr.StandardInput.WriteLine("GCV")
            pr.StandardInput.WriteLine("GPU")
            pr.StandardInput.Close()
            salida = pr.StandardOutput.ReadToEnd()
            pr.WaitForExit()
        End Using
        Dim libros = Regex.Matches(salida, "Libro de Excel sin guardar: (.+\.xlsx)").Cast(Of Match)().Select(Function(m) New XLWorkbook(m.Groups(1).Value)).ToList()
        Dim padron = libros.Single(Function(l) l.Worksheet(1).Cell(1, 2).GetString() = "NOMBRES").Worksheet(1)
        ' Una fila por acometida, con sus tres primeros atributos (ITEM, USUARIO, DNI).
        Assert.Equal({"Usuario 0", "Usuario 1", ""}, {2, 3, 4}.Select(Function(f) padron.Cell(f, 2).GetString()))
        Using wb = libros.Single(Function(l) l.Worksheets.Contains("DB"))
            Dim hoja = wb.Worksheet("DB")
            ' Una fila por estructura (SED y tres soportes), ordenadas por ESTRUCTURA.
            Dim sed = Bloques("MT_SED")(0)
            Dim soportes = Bloques("BT_SOP")
            Dim filas = Enumerable.Range(2, 4).Select(Function(f) hoja.Cell(f, 2).GetString()).ToList()
            Assert.Equal(soportes.Select(Function(b) b.Handle.ToString()).Concat({sed.Handle.ToString()}).OrderBy(Function(h) h, StringComparer.Ordinal), filas)
            Dim fila = 2 + filas.IndexOf(soportes(0).Handle.ToString())
            Dim a = Atributos(soportes(0))
            Assert.Equal({"1", a("SED"), a("TCONDUCTOR"), "30", a("KSP"), a("KAP"), sed.Handle.ToString()},
                         {1, 3, 4, 5, 13, 14, 15}.Select(Function(c) hoja.Cell(fila, c).GetString()))
        End Using
    End Sub

    <Fact>
    Public Sub ExpExportaLaCarpetaDeDibujosBTyMTaUnLibro()
        Red()
        ' El SED del punto de diseño con un texto que no es un handle.
        EasyNet.Funciones.UpdateAttByHandle(Bloques("MT_PD")(0).Handle.ToString(), "Proyectada", "SED")
        Dim dir = Carpeta()
        Escribir("SAVE " & Path.Combine(dir, "red1.dwg"))
        Dim aviso As String = Nothing
        For Each bt In {True, False}
            Dim libro = Path.Combine(dir, If(bt, "bt.xlsx", "mt.xlsx"))
            AlAbrir(Of EasyNet.FmExportar)(Sub(f)
                                               ' Exportar antes de elegir la carpeta solo avisa.
                                               If bt Then
                                                   AlMensaje(Sub(t) aviso = t)
                                                   f.Button2.PerformClick()
                                               End If
                                               AlDialogo(Sub(d)
                                                             f.FolderBrowserDialog1.SelectedPath = dir
                                                             Controles(d).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                                         End Sub)
                                               f.Button1.PerformClick()
                                               f.RadioButton2.Checked = Not bt
                                               AlDialogo(Sub(d)
                                                             Controles(d).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = libro
                                                             Controles(d).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                                         End Sub)
                                               f.Button2.PerformClick()
                                           End Sub)
            Escribir("EXP")
            Using wb As New XLWorkbook(libro)
                Dim hoja = wb.Worksheet("DB")
                Dim filas = hoja.RowsUsed().Skip(1).ToList()
                Dim estructuras = If(bt, Bloques("MT_SED").Concat(Bloques("BT_SOP")), Bloques("MT_PD").Concat(Bloques("MT_SOP"))).ToList()
                Assert.Equal(estructuras.Select(Function(b) b.Handle.ToString()), filas.Select(Function(r) r.Cell(4).GetString()))
                ' ID: el Identificador del dibujo (1, como lo deja la configuración por defecto).
                Assert.All(filas, Sub(r) Assert.Equal({"1", "red1.dwg"}, {r.Cell(1).GetString(), r.Cell(2).GetString()}))
                Dim ultimo = filas.Last(), sed = Atributos(Bloques("MT_SED")(0))
                If bt Then
                    ' ARMADOP sin "+" se parte en ARMADOP y "-" (ARMADOA); VANO sigue en su columna.
                    Assert.Equal({Atributos(estructuras.Last())("ARMADOP"), "-", "30"}, {7, 8, 11}.Select(Function(c) ultimo.Cell(c).GetString()))
                    ' La fila de la SED: SED y TCOND bajo sus cabeceras.
                    Assert.Equal({sed("SED"), sed("TCONDUCTOR")}, {9, 10}.Select(Function(c) filas(0).Cell(c).GetString()))
                Else
                    Assert.Equal("Proyectada", filas(0).Cell(9).GetString())
                    ' El SED del poste MT lleva el handle de la SED; la hoja muestra el SED de esta, y TCOND y VANO siguen.
                    Assert.Equal({sed("SED"), Atributos(estructuras.Last())("TCONDUCTOR"), "40"}, {9, 10, 11}.Select(Function(c) ultimo.Cell(c).GetString()))
                End If
            End Using
        Next
        Assert.Equal("Seleccione primero el folder con los archivos Easynet", aviso)
    End Sub

    <Fact>
    Public Sub VgeEscribeElKmlDeEstructurasYRedSecundariaEIntentaAbrirGoogleEarth()
        Red()
        ' La ruta fija C:\googlearth.kml queda en la carpeta de trabajo (con MONO_IOMAP, en su carpeta "C:").
        Dim dir = Carpeta(), previa = Environment.CurrentDirectory
        Directory.CreateDirectory(Path.Combine(dir, "C:"))
        Environment.CurrentDirectory = dir
        Dim salida As String
        Try
            salida = Escribir("VGE")
        Finally
            Environment.CurrentDirectory = previa
        End Try
        Dim kml = XDocument.Parse(File.ReadAllText(Path.Combine(dir, "C:\googlearth.kml")))
        Dim ns As XNamespace = "http://earth.google.com/kml/2.1"
        ' Como lee un lector de KML: tuplas "lon,lat,alt" separadas por espacios.
        Dim coordenadas = Function(tipo As String) kml.Descendants(ns + tipo).Select(Function(x) x.Element(ns + "coordinates").Value.Split(" "c).SelectMany(Function(t) t.Split(","c)).Select(Function(v) CDbl(v)).ToArray()).ToList()
        ' La SED en UTM 280040 E, 8660000 N, zona 18 sur: 77.021064° O, 12.114235° S.
        Dim puntos = coordenadas("Point")
        Assert.Equal(4, puntos.Count)
        Assert.Contains(puntos, Function(c) Cerca(c, -77.021064, -12.114235, 0))
        ' Solo las líneas de la red secundaria (tres vanos BT y las dos acometidas); la primera va de 8660001 a 8660029 N.
        Dim lineas = coordenadas("LineString")
        Assert.Equal(5, lineas.Count)
        Assert.Contains(lineas, Function(c) Cerca(c, -77.021064, -12.114226, 0, -77.021062, -12.113973, 0))
        ' El visor: Shell lanza la ruta fija de Google Earth, que aquí no existe.
        Assert.Contains("Interaction.Shell", salida)
    End Sub

    Private Shared Function Cerca(c As Double(), ParamArray esperado As Double()) As Boolean
        Return c.Length = esperado.Length AndAlso esperado.Select(Function(v, i) Math.Abs(v - c(i)) < 0.000001).All(Function(x) x)
    End Function

    <Fact>
    Public Sub ResMuestraLosTotalesDeLaRedBT()
        Red()
        Escribir("ATP", P(280040, 8660030), P(280045, 8660030), "ARR", P(280040, 8660060), "P", P(280040, 8660070),
                 "ALU", P(280040, 8660090), P(280030, 8660090), "")
        Dim vistos As String = Nothing
        AlAbrir(Of EasyNet.FrmRes)(Sub(f)
                                       vistos = String.Join(" ", f.TxtPostes.Text, f.TxtE1.Text, f.TxtE2.Text, f.TxtE3.Text, f.TxtE4.Text, f.TxtE5.Text, f.TxtE6.Text, f.TxtE7.Text,
                                                            f.TxtLvano.Text, f.TxtPat.Text, f.TxtRet.Text, f.TxtLu.Text, f.TxtAcm.Text)
                                       f.Close()
                                   End Sub)
        Escribir("RES")
        Dim armados = Bloques("BT_SOP").Select(Function(b) Atributos(b)("ARMADOP")).ToList()
        Assert.Equal("3 " & String.Join(" ", Enumerable.Range(1, 7).Select(Function(i) armados.Where(Function(a) a = "E" & i).Count())) & " 90 1 1 1 2", vistos)
    End Sub
End Class
