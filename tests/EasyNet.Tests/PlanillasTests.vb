' Draws a small MT and BT network through typed commands, then runs the PBT and PMT sheet exports.
' Each sheet is saved on the desktop and read back as one header-keyed dictionary per row. Rows
' are matched to drawing blocks by handle, and accessory columns hold counts per structure. A
' drawing with no structures must make both commands warn.
Imports System.IO
Imports ClosedXML.Excel
Imports Xunit

Public Class PlanillasTests
    Private Shared ReadOnly Escritorio As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

    ''' <summary>A design point, two MT poles (a guy on the first), a substation (grounded) on the second, a
    ''' BT run of two poles from it with a service drop and a street light on the first and a guy on the last.</summary>
    Private Shared Sub Dibujar()
        Iniciar(conCatalogo:=False)
        ' Empty strings end each multi-point command. MT poles sit at x = 0, 40, 80 and BT poles
        ' at y = 0, 30, 60 from the substation, giving the VANO values 40 and 30 checked below.
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(40, 0), P(80, 0), "", "ARR", P(40, 0), "Punto", P(40, 10),
                 "ASS", P(80, 0), "ACC", P(80, 0), P(80, 30), P(80, 60), "", "ATP", P(80, 0), P(90, 0),
                 "ACO", P(80, 30), P(90, 35), "", "ALU", P(80, 30), P(70, 30), "", "ARR", P(80, 60), "Punto", P(80, 70))
    End Sub

    ''' <summary>Runs the command and reads back the sheet it saved on the desktop.</summary>
    Private Shared Function Planilla(comando As String, prefijo As String) As List(Of Dictionary(Of String, String))
        ' One second back tolerates coarse file timestamps, while an older leftover sheet from an
        ' earlier run fails the check below.
        Dim desde = Date.Now.AddSeconds(-1)
        Escribir(comando)
        ' Picks the newest matching workbook on the desktop; Last throws if there is none.
        Dim archivo = Directory.GetFiles(Escritorio, prefijo & "*.xlsx").OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        Assert.True(File.GetLastWriteTime(archivo) >= desde, archivo)
        Using wb As New XLWorkbook(archivo)
            Dim hoja = wb.Worksheet("DB")
            ' Headers come from the used cells of row 1, and header i is paired with column i + 1,
            ' so headers are taken to start at column A without gaps.
            Dim cab = hoja.Row(1).CellsUsed().Select(Function(c) c.GetString()).ToList()
            Return hoja.RowsUsed().Skip(1).Select(Function(r) cab.Select(Function(h, i) (h, r.Cell(i + 1).GetString())).
                ToDictionary(Function(x) x.h, Function(x) x.Item2)).ToList()
        End Using
    End Function

    <Fact>
    Public Sub PbtGuardaUnaFilaPorEstructuraBtConSusAccesorios()
        Dibujar()
        Dim filas = Planilla("PBT", "Planilla_BT_")
        Dim sed = Bloques("MT_SED")(0), postes = Bloques("BT_SOP")
        ' Rows follow the substation first, then the two BT poles in drawing order.
        Assert.Equal({sed.Handle.ToString(), postes(0).Handle.ToString(), postes(1).Handle.ToString()}, filas.Select(Function(f) f("ESTRUCTURA")))
        Assert.Equal("100kVA-3ø-10kV", filas(0)("SED"))
        Dim fila = filas(1)
        Assert.Equal({"1", "BT_SOP_CAC_8_200", "30", "3x35+1x16/25"}, {fila("CIRCUITO"), fila("TPOSTE"), fila("VANO"), fila("TCOND")})
        Assert.Equal({Atributos(postes(0))("ARMADOP"), "-"}, {fila("ARMADOP"), fila("ARMADOA")})
        ' The service drop column is named after the BT_ACO block actually inserted, so its name
        ' is read from the drawing.
        Dim aco = Bloques("BT_ACO")(0).Name
        Assert.Equal({"1", "1", "0", "0"}, {fila(aco), fila("BT_ALU_CNV"), fila("BT_RET_I_SB"), fila("BT_PAT_1")})
        ' The last pole carries only the guy, while the first pole holds the drop and the street
        ' light.
        Assert.Equal({"0", "0", "1"}, {filas(2)(aco), filas(2)("BT_ALU_CNV"), filas(2)("BT_RET_I_SB")})
    End Sub

    <Fact>
    Public Sub PmtGuardaUnaFilaPorEstructuraMtConSusAccesorios()
        Dibujar()
        Dim filas = Planilla("PMT", "Planilla_MT_")
        Dim postes = Bloques("MT_SOP"), sed = Bloques("MT_SED")(0)
        Assert.Equal({postes(0).Handle.ToString(), postes(1).Handle.ToString(), sed.Handle.ToString()}, filas.Select(Function(f) f("ESTRUCTURA")))
        Assert.Equal({"MT_SOP_CAC_11_200", "40", "3x120mm² AAAC"}, {filas(0)("TPOSTE"), filas(0)("VANO"), filas(0)("TCOND")})
        ' Only the first MT pole has the guy, and only the substation row counts the grounding.
        Assert.Equal({"1", "0", "0"}, filas.Select(Function(f) f("MT_RET_I_SB")))
        Assert.Equal({"0", "0", "1"}, filas.Select(Function(f) f("MT_PAT_1")))
    End Sub

    <Fact>
    Public Sub SinEstructurasPbtYPmtAvisan()
        Iniciar(conCatalogo:=False)
        Dim salida = Escribir("PBT", "PMT")
        ' Splitting on the phrase yields one more piece than it has occurrences, so minus one must
        ' equal two, one warning per command.
        Assert.Equal(2, salida.Split({"No existen estructuras"}, StringSplitOptions.None).Length - 1)
    End Sub
End Class
