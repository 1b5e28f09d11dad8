' The drawing commands (Insertar.vb, BlockJig.vb) run through the host as a user types them, on a drawing
' with the block library and the catalogue loaded.
Imports Autodesk.AutoCAD.DatabaseServices
Imports EasyNet.Funciones
Imports Xunit

''' <summary>
''' Each test starts over through Iniciar or Red, then checks blocks, attributes and xdata read back
''' from model space.
''' </summary>
Public Class DibujoTests
    ''' <summary>Design point at 0,0, an MT support at 30,0, a substation on it and a BT support at 30,20.</summary>
    Private Shared Sub Red()
        Iniciar()
        ' ACC starts its second run at 30,0, where the substation now sits on the pole. That
        ' starting pick is why the BT span links to the substation.
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(30, 0), "", "ASS", P(30, 0), "ACC", P(30, 0), P(30, 20), "")
    End Sub

    Private Shared Function Bloque(prefijo As String) As BlockReference
        ' Single throws on zero or several matches, so each call also checks that exactly one such
        ' block exists.
        Return Bloques(prefijo).Single()
    End Function

    Private Shared Function Xd(l As Line, clave As String) As String
        ' Reads a value the plug-in stored under the POSTES_EXTREMOS xdata application.
        Return GetXDataValue(l, "POSTES_EXTREMOS", clave)
    End Function

    <Fact>
    Public Sub AhArrastraElPuntoDeDiseno()
        Iniciar()
        Escribir("AH", P(5, 7))
        Dim pd = Bloque("MT_PD_1"), a = Atributos(pd)
        Assert.Equal(P(5, 7), P(pd.Position.X, pd.Position.Y))
        ' ESTRUCTURA holds the block's own handle.
        Assert.Equal(pd.Handle.ToString(), a("ESTRUCTURA"))
        Assert.Equal(CStr(LeerValorPorClave("V_Sistema")), a("TENSIONP"))
    End Sub

    <Fact>
    Public Sub AccDibujaVanosConLineaCotaYSoporteEnlazados()
        Iniciar()
        ' Two spans: 0,0 to 30,0, then 30,0 to 30,40, so the second span is 40 long.
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(30, 0), P(30, 40), "")
        Dim pd = Bloque("MT_PD_1"), postes = Bloques("MT_SOP")
        Assert.Equal(2, postes.Count)
        Dim a1 = Atributos(postes(0)), a2 = Atributos(postes(1))
        ' HLINE on a support holds the handle of the line of the span ending at it.
        Dim linea = Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = a1("HLINE"))
        Assert.Equal("Redes_Primarias", linea.Layer)
        Assert.Equal(5, linea.ColorIndex)
        Assert.Equal(LineWeight.LineWeight030, linea.LineWeight)
        ' The line is 28 long, not 30, because it stops short of both poles. Other tests show it
        ' starting 1 unit from its pole, so 1 unit off each end gives 28.
        Assert.Equal(28, linea.Length, 6)
        ' HPPOSTE is the block the span starts from and HDPOSTE the support it ends at.
        Assert.Equal(pd.Handle.ToString(), Xd(linea, "HPPOSTE"))
        Assert.Equal(postes(0).Handle.ToString(), Xd(linea, "HDPOSTE"))
        Assert.Equal("MT", Xd(linea, "TENSION"))
        Dim cota = Entidades(Of AlignedDimension)().Single(Function(d) d.Handle.ToString() = a2("HCOTA"))
        ' Unlike the line, the dimension measures the full pole-to-pole span.
        Assert.Equal(40, cota.Measurement, 6)
        Assert.Equal("40", a2("VANO"))
        Assert.Equal(LeerValorPorClave("ConductorMT"), a2("TCONDUCTOR"))
        Assert.Equal(LeerValorPorClave("ArmadoMT"), a2("ARMADOP"))
        ' The True flag selects the MT table, as the TENSION xdata here is MT.
        Assert.Equal(EasyNet.Insertar.FindKsp(a2("TCONDUCTOR"), True), a2("KSP"))
        Assert.NotEqual("0", a2("KSP"))
        ' PREVHANDLE points one step back along the run, and DELHANDLES is a "/"-separated list
        ' that ends with the next block's handle.
        Assert.Equal(pd.Handle.ToString(), a1("PREVHANDLE"))
        Assert.Equal(postes(0).Handle.ToString(), a2("PREVHANDLE"))
        Assert.EndsWith("/" & postes(0).Handle.ToString(), Atributos(pd)("DELHANDLES"))
        Assert.EndsWith("/" & postes(1).Handle.ToString(), a1("DELHANDLES"))
    End Sub

    <Fact>
    Public Sub AssPoneLaSedSobreElPosteYAccSaleDeEllaEnBt()
        Red()
        Dim poste = Bloque("MT_SOP"), sed = Bloque("MT_SED"), bt = Bloque("BT_SOP")
        Dim s = Atributos(sed), b = Atributos(bt)
        ' The substation takes the pole's exact position, and the two are linked both ways through
        ' SED and HANDLEP.
        Assert.Equal(poste.Position, sed.Position)
        Assert.Equal(sed.Handle.ToString(), Atributos(poste)("SED"))
        Assert.Equal(poste.Handle.ToString(), s("HANDLEP"))
        Assert.Equal(poste.Handle.ToString(), s("PREVHANDLE"))
        ' The BT conductor's constants come from the BT table, as on the BT supports.
        Assert.Equal(LeerValorPorClave("ConductorBT"), s("TCONDUCTOR"))
        Assert.NotEqual("0", s("KSP"))
        ' KSP and KAP match the BT support's, so the substation's conductor constants come from
        ' the same BT lookup.
        Assert.Equal(b("KSP"), s("KSP"))
        Assert.Equal(b("KAP"), s("KAP"))
        ' ACC picked the substation (topmost on the pole's point): the run takes the next circuit.
        Assert.Equal("1", s("CIRCUITO"))
        Assert.Equal("1", b("CIRCUITO"))
        Assert.Equal(sed.Handle.ToString(), b("PREVHANDLE"))
        Assert.EndsWith("/" & bt.Handle.ToString(), s("DELHANDLES"))
        ' The pole's DELHANDLES also ends with the BT support, not only the substation's.
        Assert.EndsWith("/" & bt.Handle.ToString(), Atributos(poste)("DELHANDLES"))
        Dim linea = Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = b("HLINE"))
        Assert.Equal("Redes_Secundarias", linea.Layer)
        ' BT lines are colour 1 on Redes_Secundarias, while MT lines are colour 5 on
        ' Redes_Primarias.
        Assert.Equal(1, linea.ColorIndex)
        Assert.Equal("BT", Xd(linea, "TENSION"))
    End Sub

    <Fact>
    Public Sub AtpPoneLaPuestaATierraEnElPosteGirada()
        Iniciar()
        ' The aim point 30,10 lies straight up from the pole at 30,0, which gives a rotation of
        ' pi/2.
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(30, 0), "", "ATP", P(30, 0), P(30, 10))
        ' The block name comes from the PatMT setting.
        Dim poste = Bloque("MT_SOP"), pat = Bloque(CStr(LeerValorPorClave("PatMT")))
        Assert.Equal(poste.Position, pat.Position)
        Assert.Equal(Math.PI / 2, pat.Rotation, 6)
        Assert.Equal(poste.Handle.ToString(), Atributos(pat)("HANDLEP"))
    End Sub

    <Fact>
    Public Sub AcdPoneLaCajaYLaNombraEnElPoste()
        Red()
        ' The aim point 20,20 lies due west of the support at 30,20, hence a rotation of pi.
        Escribir("ACD", P(30, 20), P(20, 20))
        Dim bt = Bloque("BT_SOP"), caja = Bloque(CStr(LeerValorPorClave("Caja")))
        Assert.Equal(bt.Position, caja.Position)
        Assert.Equal(Math.PI, caja.Rotation, 6)
        Assert.Equal("Redes_Secundarias", caja.Layer)
        Assert.Equal(bt.Handle.ToString(), Atributos(caja)("HANDLEP"))
        ' CAJA on the support records the box's block name, not its handle.
        Assert.Equal(caja.Name, Atributos(bt)("CAJA"))
    End Sub

    <Fact>
    Public Sub AluPoneUnaLuminariaPorPunto()
        Red()
        ' Aim points east (40,20) and north (30,30) of the support give rotations of 0 and pi/2.
        Escribir("ALU", P(30, 20), P(40, 20), P(30, 30), "")
        Dim bt = Bloque("BT_SOP"), lum = Bloques(CStr(LeerValorPorClave("Luminaria")))
        Assert.Equal(2, lum.Count)
        Assert.Equal(0, lum(0).Rotation, 6)
        ' lum(0) and lum(1) follow drawing order, which matches the order the points were typed.
        Assert.Equal(Math.PI / 2, lum(1).Rotation, 6)
        Dim a = Atributos(lum(1))
        Assert.Equal(bt.Handle.ToString(), a("HANDLEP"))
        Assert.Equal(CStr(LeerValorPorClave("TC_ALU")), a("TIPOCARGA"))
        Assert.Equal(CStr(LeerValorPorClave("PW_ALU")), a("POTENCIA"))
    End Sub

    <Fact>
    Public Sub AcoPoneAcometidaCortaOLargaConSuLinea()
        Red()
        ' AcomCorta_l is 20 and AcomLarga_l 30: a drop 10 away is short; one 45 away is long and cut to 30.
        Escribir("ACO", P(30, 20), P(40, 20), P(30, 65), "")
        Dim bt = Bloque("BT_SOP"), corta = Bloque(CStr(LeerValorPorClave("AcomCorta"))), larga = Bloque(CStr(LeerValorPorClave("AcomLarga")))
        Assert.Equal(P(40, 20), P(corta.Position.X, corta.Position.Y))
        ' X is rounded because the cut-down point is computed along the direction and may carry
        ' floating-point error.
        Assert.Equal(P(30, 50), P(Math.Round(larga.Position.X, 6), larga.Position.Y))
        For Each aco In {corta, larga}
            Dim a = Atributos(aco)
            Assert.Equal(bt.Handle.ToString(), a("HANDLEP"))
            Assert.Equal(CStr(LeerValorPorClave("PW_ACO")), a("POTENCIA"))
            Dim linea = Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = a("HANDLEL"))
            ' Each drop's line ends exactly at the drop block's insertion point.
            Assert.Equal(aco.Position, linea.EndPoint)
            Assert.Equal("Redes_Secundarias", linea.Layer)
            Assert.Equal(3, linea.ColorIndex)
        Next
    End Sub

    <Fact>
    Public Sub AmuPoneElMureteEnLaAcometidaYRehusaOtroBloque()
        Red()
        Escribir("ACO", P(30, 20), P(40, 20), "")
        Dim aco = Bloque("BT_ACO")
        Escribir("AMU", P(40, 20))
        Dim mur = Bloque(CStr(LeerValorPorClave("Murete"))), a = Atributos(mur)
        ' The wall takes the drop's position and copies its HANDLEP, the support, while HANDLEA
        ' records the drop itself.
        Assert.Equal(aco.Position, mur.Position)
        Assert.Equal(Atributos(aco)("HANDLEP"), a("HANDLEP"))
        Assert.Equal(aco.Handle.ToString(), a("HANDLEA"))
        ' A support is no service drop: it has no HANDLEP.
        Dim antes = Entidades(Of Entity)().Count
        Assert.Contains("no contiene el atributo HANDLEP", Escribir("AMU", P(30, 20)))
        Assert.Equal(antes, Entidades(Of Entity)().Count)
    End Sub

    <Fact>
    Public Sub ArrApuntaLaRetenidaAlPuntoOHaciaAdelante()
        Red()
        ' The first ARR picks at 30,0, where the substation is topmost, and aims at 20,0 (west).
        ' The second picks the BT support and uses Adelante.
        Escribir("ARR", P(30, 0), "Punto", P(20, 0), "ARR", P(30, 20), "Adelante")
        Dim sed = Bloque("MT_SED"), bt = Bloque("BT_SOP")
        Dim rmt = Bloque(CStr(LeerValorPorClave("RetenidaMT"))), rbt = Bloque(CStr(LeerValorPorClave("RetenidaBT")))
        Assert.Equal(Math.PI, rmt.Rotation, 6)
        ' HANDLEP is the substation, not the pole beneath it, because the pick took the topmost
        ' block.
        Assert.Equal(sed.Handle.ToString(), Atributos(rmt)("HANDLEP"))
        ' Adelante follows the incoming span, from the substation at 30,0 up to 30,20.
        Assert.Equal(bt.Position, rbt.Position)
        Assert.Equal(Math.PI / 2, rbt.Rotation, 6)
        Assert.Equal(bt.Handle.ToString(), Atributos(rbt)("HANDLEP"))
    End Sub

    <Fact>
    Public Sub AeeParteElVanoConUnSoporteEnMedio()
        Iniciar()
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(30, 0), "")
        ' The old span's line and dimension handles are read before AEE, so their removal can be
        ' checked afterwards.
        Dim pd = Bloque("MT_PD_1"), fin = Bloque("MT_SOP"), viejaLinea = Atributos(fin)("HLINE"), viejaCota = Atributos(fin)("HCOTA")
        Dim mensaje As String = Nothing
        ' Registered before AEE: it reads the message box text into mensaje and closes the box,
        ' which lets the command go on.
        AlMensaje(Sub(t) mensaje = t)
        Escribir("AEE", P(11, 0))
        Assert.Equal("MT", mensaje)
        Dim medio = Bloques("MT_SOP").Single(Function(b) b.ObjectId <> fin.ObjectId)
        Dim m = Atributos(medio), f = Atributos(fin)
        Assert.Equal(P(11, 0), P(medio.Position.X, medio.Position.Y))
        ' The old line and dimension are erased, and two new ones replace them.
        Assert.DoesNotContain(Entidades(Of Entity)(), Function(e) e.Handle.ToString() = viejaLinea OrElse e.Handle.ToString() = viejaCota)
        ' The halves are measured from the poles at 0,0 and 30,0 to the new support, which takes the MT constants.
        Assert.Equal("11", m("VANO"))
        Assert.Equal("19", f("VANO"))
        Assert.Equal("0.268", m("KSP"))
        ' The chain is now design point, then middle support, then end support. Both PREVHANDLE
        ' and DELHANDLES follow this order.
        Assert.Equal(pd.Handle.ToString(), m("PREVHANDLE"))
        Assert.Equal(medio.Handle.ToString(), f("PREVHANDLE"))
        Assert.EndsWith("/" & fin.Handle.ToString(), m("DELHANDLES"))
        Assert.EndsWith("/" & medio.Handle.ToString(), Atributos(pd)("DELHANDLES"))
        Dim l1 = Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = m("HLINE"))
        Dim l2 = Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = f("HLINE"))
        Assert.Equal({pd.Handle.ToString(), medio.Handle.ToString()}, {Xd(l1, "HPPOSTE"), Xd(l1, "HDPOSTE")})
        Assert.Equal({medio.Handle.ToString(), fin.Handle.ToString()}, {Xd(l2, "HPPOSTE"), Xd(l2, "HDPOSTE")})
        Assert.All({l1, l2}, Sub(l) Assert.Equal({"5", "MT"}, {CStr(l.ColorIndex), Xd(l, "TENSION")}))
        ' The two new dimensions measure 11 and 19, which add back up to the original 30.
        Assert.Equal({11.0, 19.0}, {m, f}.Select(Function(a) Entidades(Of AlignedDimension)().Single(Function(d) d.Handle.ToString() = a("HCOTA")).Measurement))
    End Sub

    <Fact>
    Public Sub AccSinLicenciaParaPasadosQuinceSoportes()
        Iniciar()
        ' Twenty picks at x = 10, 20, ..., 200 along y = 0.
        Dim puntos = Enumerable.Range(1, 20).Select(Function(i) P(10 * i, 0))
        Escribir({"AH", P(0, 0), "ACC", P(0, 0)}.Concat(puntos).Concat({""}).ToArray())
        ' The check runs before each pick and passes at 15 supports: the 17th is not drawn without a licence.
        Assert.Equal(16, Bloques("MT_SOP").Count)
    End Sub

    <Fact>
    Public Sub UnaRespuestaVaciaOUnBloqueAjenoNoCambianElDibujo()
        Red()
        Escribir("ACO", P(30, 20), P(40, 20), "")
        Dim antes = Entidades(Of Entity)().Count
        ' Empty answers at each command's first prompt, then at its point prompt.
        For Each orden In {"AH", "ACC", "ASS", "ATP", "ACD", "ALU", "ACO", "AMU", "ARR", "AEE"}
            Escribir(orden, "")
        Next
        ' Here a valid first pick is followed by "" at the next prompt. For ARR this comes after
        ' the Punto option.
        Escribir("ACC", P(30, 20), "", "ATP", P(30, 20), "", "ACD", P(30, 20), "", "ALU", P(30, 20), "", "ARR", P(30, 20), "Punto", "")
        ' A block of the wrong kind: a BT support for ASS, the design point for ACD and ACO, a drop for the rest.
        Escribir("ASS", P(30, 20), "ACD", P(0, 0), "ACO", P(0, 0), "ACC", P(40, 20), "ATP", P(40, 20), "ALU", P(40, 20), "ARR", P(40, 20))
        ' Not one entity was added or erased by any of the refused commands.
        Assert.Equal(antes, Entidades(Of Entity)().Count)
    End Sub
End Class
