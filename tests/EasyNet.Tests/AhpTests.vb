' Tests of the AHP weighting and MMM progress commands, run through the host helpers. For the
' commands, each test registers an AlAbrir handler before the Escribir call that opens the dialog,
' because the handler waits for the form and acts inside the command's modal loop. Results are
' then read back from the stored settings or from values captured inside the handler. The last
' test calls CallHeightAHP directly on a matrix.
Imports System.Reflection
Imports Autodesk.AutoCAD.DatabaseServices
Imports Xunit

Public Class AhpTests
    ''' <summary>Raises a control's event as the user's mouse or keyboard would (OnClick, OnScroll).</summary>
    Private Shared Sub Disparar(control As Control, metodo As String)
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AceptarEnLaPestanaGeneralGuardaLosPesosCalculados()
        ' The catalogue is not needed here, so CNF is skipped.
        Iniciar(conCatalogo:=False)
        ' The handler is registered before Escribir("AHP") below; it runs once the form shows.
        AlAbrir(Of EasyNet.FrmMonitoreo)(Sub(f)
                                              f.TabControl1.SelectedIndex = 0
                                              Disparar(f.Lbl12, "OnClick")
                                              f.TrkbarAHP.Value = 101
                                              ' Setting TrackBar.Value by code raises ValueChanged
                                              ' but not Scroll, so Scroll is raised by hand as a
                                              ' user drag would.
                                              Disparar(f.TrkbarAHP, "OnScroll")
                                              f.Button3.PerformClick()
                                              ' The same label, slider and Button3 steps are then
                                              ' repeated on the tab at index 2.
                                              f.TabControl1.SelectedIndex = 2
                                              Disparar(f.Label201, "OnClick")
                                              f.TrackBarAhpL.Value = 101
                                              Disparar(f.TrackBarAhpL, "OnScroll")
                                              f.Button3.PerformClick()
                                              ' Button2 is pressed only after both tabs are set,
                                              ' so both stored strings come from this single pass.
                                              f.Button2.PerformClick()
                                          End Sub)
        ' The command returns only after the handler above has ended the dialog.
        Escribir("AHP")
        ' A vale 3 veces B, el resto 1: pesos 17.22 12.54 y 14.05 (cinco), redondeados; el último completa 100
        Assert.Equal("17 13 14 14 14 14 14", EasyNet.Funciones.LeerValorPorClave("AhpGeneral"))
        ' Alumbrado: Pastoral vale 3 veces Luminaria, 75 / 25
        Assert.Equal("75 25", EasyNet.Funciones.LeerValorPorClave("AhpLsub"))
    End Sub

    <Fact>
    Public Sub MmmMuestraElAvanceDeSoportesPatYAcometidas()
        Iniciar(conCatalogo:=False)
        ' Design point at 0,0; an MT span to 30,0; a substation there; BT spans to 60,0 and 90,0;
        ' a PAT at 60,0 aimed at 60,-5; and drops at 90,10 and 60,10. Each "" ends a point prompt.
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(30, 0), "", "ASS", P(30, 0),
                 "ACC", P(30, 0), P(60, 0), P(90, 0), "", "ATP", P(60, 0), P(60, -5), "ACO", P(90, 0), P(90, 10), P(60, 10), "")
        Dim sop = Bloques("BT_SOP"), pat = Bloques("BT_PAT"), aco = Bloques("BT_ACO")
        ' The two BT supports sit at 60,0 and 90,0, and the two drops both hang from the support
        ' at 90,0.
        Assert.Equal({2, 1, 2}, {sop.Count, pat.Count, aco.Count})
        ' El avance que el usuario registra en los atributos de cada elemento
        Dim avance = Sub(b As BlockReference, tag As String, valor As String) EasyNet.Funciones.UpdateAttByHandle(b.Handle.ToString(), valor, tag)
        avance(sop(0), "AVFISP", "1 1 1 1") : avance(sop(1), "AVFISP", "1 1 0 0")
        avance(sop(0), "AVFISA", "1 0 0 0") : avance(sop(1), "AVFISA", "1 0 0 0") : avance(sop(0), "AVFISC", "1 0 0 0")
        avance(pat(0), "AVFIS", "1 1 0 0") : avance(aco(0), "AVFIS", "1 1 1 0")
        ' The values are copied out inside the form's modal loop, before Close, so the closure
        ' fills this array.
        Dim barras As Integer() = Nothing
        AlAbrir(Of EasyNet.FrmMonitor)(Sub(f)
                                            barras = {f.PrBarP.Value, f.PrBarR.Value, f.PrBarA.Value, f.PrBarC.Value, f.PrBarPa.Value, f.PrBarL.Value, f.PrBarCoD.Value, f.PrBarGeneral.Value}
                                            ' Closing the form ends its modal loop, which lets
                                            ' Escribir("MMM") return.
                                            f.Close()
                                        End Sub)
        Escribir("MMM")
        ' Postes (1 1 .5 .5)·25 = 75; armados 100; conductor 30 m de 60 = 50; PAT (1 1 0 0)·33 = 66; acometidas de 2: 50;
        ' general (.75 + 1 + .5 + .66)·14 + .5·16 = 48.74
        Assert.Equal({75, 0, 100, 50, 66, 0, 50, 49}, barras)
    End Sub

    <Fact>
    Public Sub CallHeightAhpDaLosPesosDeUnaMatrizConsistente()
        ' The matrix is consistent because each entry a(i,j) equals w(i)/w(j) for w = (0.6, 0.3,
        ' 0.1). For example, 2 = 0.6/0.3, 6 = 0.6/0.1 and 3 = 0.3/0.1.
        Dim w = CType(EasyNet.Funciones.CallHeightAHP(New Double(,) {{1, 2, 6}, {1 / 2, 1, 3}, {1 / 6, 1 / 3, 1}}), Double())
        ' Only the first three entries are compared, rounded to 10 places so floating-point noise
        ' does not fail the test.
        Assert.Equal({0.6, 0.3, 0.1}, w.Take(3).Select(Function(x) Math.Round(x, 10)))
    End Sub
End Class
