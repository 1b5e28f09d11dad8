' Tests of the editing commands on a small BT circuit drawn by Red. Each test registers any dialog
' answer with AlAbrir before typing the command. Blocks are found by exact position (En), and
' lines and dimensions by the handles stored in attributes (PorHandle). The checks cover attribute
' values, the PREVHANDLE and DELHANDLES links, and geometry.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Xunit

Public Class EdicionTests
    ''' <summary>A BT circuit drawn with the plug-in's commands: design point and substation at 0,0,
    ''' then poles at (0,-30), (30,-30) and (60,-30).</summary>
    Private Shared Sub Red()
        Iniciar()
        ' ASS at 0,0 places the substation on the design point, and ACC then starts from it,
        ' giving BT supports at 0,-30, 30,-30 and 60,-30.
        Escribir("AH", P(0, 0), "ASS", P(0, 0), "ACC", P(0, 0), P(0, -30), P(30, -30), P(60, -30), "")
    End Sub

    Private Shared Function En(prefijo As String, x As Double, y As Double) As BlockReference
        ' Exact equality works because every position here is typed as a whole number; Single
        ' throws on zero or several matches.
        Return Bloques(prefijo).Single(Function(b) b.Position.X = x AndAlso b.Position.Y = y)
    End Function

    Private Shared Function PorHandle(Of T As Entity)(h As String) As T
        ' SingleOrDefault returns Nothing for an erased handle, which the deletion tests check
        ' with Assert.Null.
        Return Entidades(Of T)().SingleOrDefault(Function(e) e.Handle.ToString() = h)
    End Function

    <Fact>
    Public Sub EddEscribeEnElSoporteLoQueMuestraFrmEstructuras()
        Red()
        Dim cimentacion = "", conductor = ""
        AlAbrir(Of EasyNet.FrmEstructuras)(Sub(f)
                                                f.CboCimentaciones.SelectedIndex = 0
                                                cimentacion = f.CboCimentaciones.Text
                                                f.TxtConductor.SelectedIndex = f.TxtConductor.Items.Count - 1
                                                conductor = f.TxtConductor.Text
                                                f.TxtCantidad.Text = "2"
                                                f.TextComent.Text = "Esquina"
                                                ' A new block name is typed, so EDD replaces the
                                                ' support with a BT_SOP_CAC_9_300 block at the same
                                                ' point.
                                                f.CboSoportes.Text = "BT_SOP_CAC_9_300"
                                                f.Aceptar.PerformClick()
                                            End Sub)
        Escribir("EDD", P(30, -30))
        ' The replacement gets a new handle, and EDD rewrites the neighbours' links to it: the
        ' previous support's DELHANDLES ("0/" plus the handle) and the next one's PREVHANDLE.
        Dim b = En("BT_SOP_CAC_9_300", 30, -30), h = b.Handle.ToString(), a = Atributos(b)
        Assert.Equal({h, "0/" & h, h}, {a("ESTRUCTURA"), Atributos(En("BT_SOP", 0, -30))("DELHANDLES"), Atributos(En("BT_SOP", 60, -30))("PREVHANDLE")})
        Assert.NotEqual("", cimentacion)
        ' False selects the BT table for the KSP lookup.
        Assert.Equal({cimentacion, conductor, "2", "Esquina", EasyNet.Insertar.FindKsp(conductor, False)},
                     {a("CIMENTACION"), a("TCONDUCTOR"), a("POSTE_CANT"), a("COMENTARIO"), a("KSP")})
        ' The dimension suffix is "\X" followed by the conductor; in AutoCAD dimension text, \X
        ' puts what follows below the dimension line.
        Assert.Equal("\X" & conductor, PorHandle(Of AlignedDimension)(a("HCOTA")).Suffix)
        ' AutoArmado con los enlaces del soporte nuevo: el conductor cambia en él, E2 en él y en su anterior.
        Assert.Equal({"E2", "E2"}, {a("ARMADOP"), Atributos(En("BT_SOP", 0, -30))("ARMADOP")})
    End Sub

    <Fact>
    Public Sub EddEditaSubestacionAcometidaLuminariaCajaYPuestaATierra()
        Red()
        ' Each accessory sits on its pole's point, where a later pick takes the newest.
        Escribir("ACD", P(0, -30), P(0, -20), "ALU", P(60, -30), P(70, -30), "", "ACO", P(30, -30), P(30, -40), "",
                 "ATP", P(30, -30), P(35, -25))
        Dim kva = ""
        ' COMENTARIO is set before the dialog so the test can show that EDD keeps it.
        EasyNet.Funciones.UpdateAttByHandle(En("MT_SED", 0, 0).Handle.ToString(), "SED1", "COMENTARIO")
        AlAbrir(Of EasyNet.FrmSeds)(Sub(f)
                                         f.CboSubestaciones.SelectedIndex = f.CboSubestaciones.Items.Count - 1
                                         kva = f.TxtPotenciaA.Text
                                         f.Aceptar.PerformClick()
                                     End Sub)
        ' Con coma decimal, los "22.9kV" del catálogo siguen siendo 22,9.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched only around this EDD and restored right after, so the other
        ' steps parse numbers as before.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Escribir("EDD", P(0, 0))
        Threading.Thread.CurrentThread.CurrentCulture = cultura
        Dim sed = Atributos(En("MT_SED", 0, 0))
        ' El comentario que el usuario no tocó se conserva.
        Assert.Equal({kva, "SED1", "22,9"}, {sed("KVA"), sed("COMENTARIO"), sed("TENSIONP")})

        AlAbrir(Of EasyNet.FrmAcometidas2)(Sub(f)
                                                f.CboAcoBlocks.Text = "BT_ACO_L_SM"
                                                f.TxtNombre.Text = "Ana"
                                                f.ObtnAcoFase3F.Checked = True
                                                f.CmdAceptar.PerformClick()
                                            End Sub)
        ' The pick is on the drop at 30,-40, away from the pole's point.
        Escribir("EDD", P(30, -40))
        Dim aco = En("BT_ACO_L", 30, -40)
        ' The drop block is found by the BT_ACO_L prefix, which also matches the BT_ACO_L_SM name
        ' chosen in the dialog.
        Assert.Equal({"Ana", "3F", "30"}, {Atributos(aco)("USUARIO"), Atributos(aco)("TIPOCARGA"), aco.ColorIndex.ToString()})

        AlAbrir(Of EasyNet.FrmAl)(Sub(f)
                                       f.TxtAP.Text = "150"
                                       f.Aceptar.PerformClick()
                                   End Sub)
        Escribir("EDD", P(60, -30))
        Assert.Equal("150", Atributos(En("BT_ALU", 60, -30))("POTENCIA"))

        AlAbrir(Of EasyNet.FrmCaja)(Sub(f)
                                         f.CboCajas.SelectedIndex = 0
                                         f.Aceptar.PerformClick()
                                     End Sub)
        ' CboCajas index 0 is recorded on the support as BT_CD_5.
        Escribir("EDD", P(0, -30))
        Assert.Equal("BT_CD_5", Atributos(En("BT_SOP", 0, -30))("CAJA"))

        Dim pats = 0
        AlAbrir(Of EasyNet.FrmPat)(Sub(f)
                                        pats = f.CboPats.Items.Count
                                        f.Aceptar.PerformClick()
                                    End Sub)
        ' At 30,-30 the newest block is the PAT just added, so EDD opens FrmPat.
        Escribir("EDD", P(30, -30))
        Dim rets = 0
        AlAbrir(Of EasyNet.FrmRet)(Sub(f)
                                        rets = f.CboTipoRet.Items.Count
                                        f.Aceptar.PerformClick()
                                    End Sub)
        ' The retention added at 0,0 is the newest block there, so the following EDD opens FrmRet
        ' for it.
        Escribir("ARR", P(0, 0), "Punto", P(-5, 5), "EDD", P(0, 0))
        Assert.Equal({1, 1}, {pats, rets})
    End Sub
    <Fact>
    Public Sub DeeBorraElSoporteConSusAccesoriosYUneSuVanoSiguienteAlAnterior()
        Red()
        Escribir("ACO", P(30, -30), P(30, -40), "")
        Dim a = En("BT_SOP", 0, -30), b = Atributos(En("BT_SOP", 30, -30)), c = En("BT_SOP", 60, -30)
        Dim linea = Atributos(Bloques("BT_ACO").Single())("HANDLEL")
        ' DEE asks for confirmation, and "Si" lets the deletion go ahead.
        Escribir("DEE", P(30, -30), "Si")
        Assert.Empty(Bloques("BT_ACO"))
        Assert.Equal(2, Bloques("BT_SOP").Count)
        ' The erased pole's own span line and dimension are gone, as is the line of its drop.
        Assert.All({linea, b("HLINE"), b("HCOTA")}, Sub(h) Assert.Null(PorHandle(Of Entity)(h)))
        Dim ac = Atributos(c)
        ' The following support now links back to the first one. Its VANO is 60 (30 + 30), and the
        ' first support's DELHANDLES now ends with it.
        Assert.Equal({a.Handle.ToString(), "60", "0/" & c.Handle.ToString()}, {ac("PREVHANDLE"), ac("VANO"), Atributos(a)("DELHANDLES")})
        ' The new span line starts 1 unit from the pole at 0,-30.
        Assert.Equal(0, PorHandle(Of Line)(ac("HLINE")).StartPoint.DistanceTo(New Point3d(1, -30, 0)), 6)
    End Sub

    <Fact>
    Public Sub DeeSoloBorraConSiYBorraAcometidaConSuLineaLuminariaYUltimoSoporte()
        Red()
        Escribir("ALU", P(60, -30), P(70, -30), "", "ACO", P(30, -30), P(30, -40), "")
        ' Answering "No" leaves the drop in place.
        Escribir("DEE", P(30, -40), "No")
        Assert.Single(Bloques("BT_ACO"))
        Dim linea = Atributos(Bloques("BT_ACO").Single())("HANDLEL")
        ' Three deletions: the drop, then the luminaire (the newest block at 60,-30), then the
        ' last support now left alone there.
        Escribir("DEE", P(30, -40), "Si", "DEE", P(60, -30), "Si", "DEE", P(60, -30), "Si")
        Assert.Empty(Bloques("BT_ACO"))
        Assert.Null(PorHandle(Of Line)(linea))
        Assert.Empty(Bloques("BT_ALU"))
        Assert.Equal(2, Bloques("BT_SOP").Count)
        ' With its last support gone, the middle support's DELHANDLES goes back to just "0".
        Assert.Equal("0", Atributos(En("BT_SOP", 30, -30))("DELHANDLES"))
    End Sub

    <Fact>
    Public Sub RooLlevaLaAcometidaAlPuntoCambiandoSuBloqueYSuLinea()
        Red()
        Escribir("ACO", P(30, -30), P(30, -40), "")
        ' The drop moves from 30,-40 to 55,-30, which is 25 due east of its pole at 30,-30.
        Escribir("ROO", P(30, -40), P(55, -30))
        Dim aco = Bloques("BT_ACO").Single()
        Dim linea = PorHandle(Of Line)(Atributos(aco)("HANDLEL"))
        Assert.Equal("BT_ACO_L_SM", aco.Name)
        ' The line is redrawn from 31,-30, 1 unit from the pole toward the new point, and ends at
        ' the moved block.
        Assert.Equal({0, 0, 0}, {aco.Position.DistanceTo(New Point3d(55, -30, 0)), linea.StartPoint.DistanceTo(New Point3d(31, -30, 0)), linea.EndPoint.DistanceTo(aco.Position)})
    End Sub

    <Fact>
    Public Sub MooMueveElSoporteConSusVanosYAccesorios()
        Red()
        Escribir("ACO", P(30, -30), P(30, -40), "")
        ' The pole moves by (0,-6), and its drop at 30,-40 moves with it to 30,-46.
        Escribir("MOO", P(30, -30), P(30, -36))
        ' Both adjoining spans become sqrt(30² + 6²), which is about 30.594.
        Dim b = En("BT_SOP", 30, -36), vano = Math.Sqrt(30 ^ 2 + 6 ^ 2)
        Assert.Equal(vano, CDbl(Atributos(b)("VANO")), 6)
        Assert.Equal(vano, CDbl(Atributos(En("BT_SOP", 60, -30))("VANO")), 6)
        Assert.Equal(New Point3d(30, -46, 0), Bloques("BT_ACO").Single().Position)
    End Sub

    <Fact>
    Public Sub AliAlineaLosSoportesEntreLosDosDesignados()
        Red()
        ' The pole is moved off line first, then ALI designates the supports at 60,-30 and 0,-30
        ' and projects it back between them.
        Escribir("MOO", P(30, -30), P(30, -36), "-LAYER", "U", "Redes_Secundarias", "", "ALI", P(60, -30), P(0, -30))
        ' ProyectOnline takes 1.57075 for pi/2, so the pole lands within a thousandth.
        Dim b = Bloques("BT_SOP")(1)
        Assert.Equal(0, b.Position.DistanceTo(New Point3d(30, -30, 0)), 3)
        Assert.Equal(30, CDbl(Atributos(b)("VANO")), 3)
        ' Designada junto al vano, la segunda estructura es el soporte más cercano, no la línea.
        Escribir("MOO", P(30, -30), P(30, -36), "ALI", P(60, -30), P(2, -30))
        Assert.Equal(0, Bloques("BT_SOP")(1).Position.DistanceTo(New Point3d(30, -30, 0)), 3)
    End Sub

    <Fact>
    Public Sub EdcCambiaElConductorDelSoporteYDeLosSiguientes()
        Red()
        Escribir("-LAYER", "U", "Redes_Secundarias", "")
        Dim nombre = ""
        ' Una letra escrita en la lista no cierra el diálogo; luego se elige el último conductor.
        AlAbrir(Of EasyNet.FrmConductores)(Sub(f)
                                                f.CboConductores.Text = "N"
                                                ' The second handler is registered from inside the
                                                ' first one and finds the same dialog still open
                                                ' after "N" was typed. No button is pressed after
                                                ' the selection.
                                                AlAbrir(Of EasyNet.FrmConductores)(Sub(g)
                                                                                        g.CboConductores.SelectedIndex = g.CboConductores.Items.Count - 1
                                                                                        nombre = g.CboConductores.Text
                                                                                    End Sub)
                                            End Sub)
        Escribir("EDC", P(30, -30))
        ' k is the last column of the BT cable table; row 1 holds the name and row 2 the KSP, as
        ' the asserts below read.
        Dim k = EasyNet.MxCablesBT.GetUpperBound(1)
        Assert.Equal(EasyNet.MxCablesBT(1, k), nombre)
        For Each x In {30, 60}
            Dim a = Atributos(En("BT_SOP", x, -30))
            Assert.Equal({nombre, EasyNet.MxCablesBT(2, k), " " & nombre}, {a("TCONDUCTOR"), a("KSP"), PorHandle(Of AlignedDimension)(a("HCOTA")).Suffix})
        Next
        ' The support at 0,-30 comes before the picked one, so it keeps its conductor.
        Assert.NotEqual(nombre, Atributos(En("BT_SOP", 0, -30))("TCONDUCTOR"))
    End Sub

    <Fact>
    Public Sub EditxdataCambiaUnValorQueListarXDataLineaMuestra()
        Red()
        ' The pick at 15,-30 lands on the first BT span's line, and EDITXDATA sets its TENSION
        ' value to MT.
        Escribir("-LAYER", "U", "Redes_Secundarias", "", "EDITXDATA", P(15, -30), "POSTES_EXTREMOS", "TENSION", "MT")
        Assert.Contains("Código 1000: TENSION" & vbLf & "  Código 1000: MT", Escribir("ListarXDataLinea", P(15, -30)))
    End Sub

    <Fact>
    Public Sub AddblocksRechazaUnaCarpetaQueNoExiste()
        Iniciar(conCatalogo:=False)
        Assert.Contains("La ruta ingresada no existe", Escribir("ADDBLOCKS", "/no/existe"))
        ' The rejected folder leaves PathBlocks as ADDBLOCKS stored it in Iniciar.
        Assert.Equal(CarpetaBloques, EasyNet.Funciones.LeerValorPorClave("PathBlocks"))
    End Sub

    <Fact>
    Public Sub FfindAcercaLaVistaAlSoporteODiceQueNoExiste()
        Red()
        Dim b = En("BT_SOP", 30, -30)
        AlAbrir(Of EasyNet.FrmBuscar)(Sub(f)
                                           f.TxtHandle.Text = b.Handle.ToString()
                                           f.CmdAceptar.PerformClick()
                                       End Sub)
        Escribir("FFIND")
        Dim vista = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.Editor.GetCurrentView()
        ' FFIND centres the view on the found support's insertion point.
        Assert.Equal({30.0, -30.0}, {vista.CenterPoint.X, vista.CenterPoint.Y})
        AlAbrir(Of EasyNet.FrmBuscar)(Sub(f)
                                           ' FFFF is not a handle in this drawing, so FFIND
                                           ' reports that the object does not exist.
                                           f.TxtHandle.Text = "FFFF"
                                           f.CmdAceptar.PerformClick()
                                       End Sub)
        Assert.Contains("Objeto no Existe", Escribir("FFIND"))
    End Sub
End Class
