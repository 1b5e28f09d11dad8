Imports Autodesk.AutoCAD.DatabaseServices
Imports Xunit

Public Class CaidaTests
    ''' <summary>SED on the MT pole at 40,0; BT poles P1 40,30, junction J 40,60, ends B1 70,60 and B2 10,60; spans of 30.</summary>
    Private Sub DibujarCircuito()
        Iniciar()
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(40, 0), "", "ASS", P(40, 0),
                 "ACC", P(40, 0), P(40, 30), P(40, 60), "", "ACC", P(40, 60), P(70, 60), "", "ACC", P(40, 60), P(10, 60), "")
    End Sub

    Private Function Poste(x As Double, y As Double) As BlockReference
        ' The pattern "?T_SOP*" matches any one character before "T_SOP", so both BT and MT poles
        ' are found. Single fails the test if no pole, or more than one, sits at that exact
        ' position.
        Return Entidades(Of BlockReference)().Single(Function(b) b.Name Like "?T_SOP*" AndAlso b.Position.X = x AndAlso b.Position.Y = y)
    End Function

    Private Function Valor(x As Double, y As Double, etiqueta As String) As Double
        ' Val reads the leading number of the attribute text, so text that is not a number comes
        ' back as 0 rather than throwing.
        Return Val(Atributos(Poste(x, y))(etiqueta))
    End Function

    Private Function Linea(x As Double, y As Double) As Line
        ' Looks up the pole's HLINE attribute and returns the Line whose handle matches it, which
        ' is the span stored on that pole.
        Return Entidades(Of Line)().Single(Function(l) l.Handle.ToString() = Atributos(Poste(x, y))("HLINE"))
    End Function

    <Fact>
    Public Sub CaidaSPSumaLasRamasDeUnaDerivacionYElBotonVuelveALaRed()
        DibujarCircuito()
        For Each pt In {P(40, 30), P(40, 60), P(70, 60), P(10, 60)}
            Dim xy = pt.Split(","c)
            ' P returns "x,y" text, so it is split here to place each service drop 5 units up and
            ' right of its pole.
            Escribir("ACO", pt, P(Val(xy(0)) + 5, Val(xy(1)) + 5), "")
        Next
        ' USERI1 typed as 1, then ViewUnViewCaidaSP. Each drop 600 W * 0.5 / (220 V * 0.9) = 1.5152 A.
        Escribir("USERI1", "1", "ViewUnViewCaidaSP")
        Assert.Equal(1.515152, Valor(70, 60, "CORRIENTESP"), 4)
        Assert.Equal(1.515152, Valor(10, 60, "CORRIENTESP"), 4)
        Assert.Equal(4.545455, Valor(40, 60, "CORRIENTESP"), 4) ' J: its own drop and both branches
        ' P1 carries its own drop plus J's 4.545455, so 1.515152 + 4.545455 = 6.060606.
        Assert.Equal(6.060606, Valor(40, 30, "CORRIENTESP"), 4) ' not 9.0909 (J counted twice)
        ' Drop per span = 30 * I * KSP 1.623 / 1000, added down from the SED.
        Assert.Equal(0.295091, Valor(40, 30, "CAIDASP"), 4)
        ' At J the next span is added: 0.295091 + 30 * 4.545455 * 1.623 / 1000 = 0.516409.
        Assert.Equal(0.516409, Valor(40, 60, "CAIDASP"), 4)
        ' The end span adds 30 * 1.515152 * 1.623 / 1000 = 0.073773, giving the same total on both
        ' branches.
        Assert.Equal(0.590182, Valor(70, 60, "CAIDASP"), 4)
        Assert.Equal(0.590182, Valor(10, 60, "CAIDASP"), 4)
        Assert.Equal(3, Poste(70, 60).ColorIndex)
        Assert.Equal(3, Linea(70, 60).ColorIndex)
        Assert.Equal(LineWeight.LineWeight030, Linea(70, 60).LineWeight)
        ' The view leaves USERI1 as a Short with value 2, which the toggle below expects.
        Assert.Equal(2S, Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI1"))

        Call New EasyNet.ToggleCommandHandlerSP().Execute(Nothing) ' the ribbon button: 2 -> 0, then the plain view
        Escribir()
        Assert.Equal(0, Poste(70, 60).ColorIndex)
        Assert.Equal(1, Linea(70, 60).ColorIndex)
        Assert.Equal(LineWeight.LineWeight000, Linea(70, 60).LineWeight)
    End Sub

    <Fact>
    Public Sub CaidaAPTomaLasLuminariasYNoDuplicaLaDerivacion()
        DibujarCircuito()
        Escribir("ALU", P(70, 60), P(75, 65), "", "ALU", P(10, 60), P(5, 65), "")
        ' The luminaire at 10,60 is two-phase; the SED's TENSIONS is 380/220.
        EasyNet.Funciones.UpdateAttByHandle(Bloques("BT_ALU").Single(Function(b) Atributos(b)("HANDLEP") = Poste(10, 60).Handle.ToString()).Handle.ToString(), "2F", "TIPOCARGA")
        Escribir("ViewUnViewCaidaAP")
        ' 1F: 70 W * 1 / (220 V * 0.9) = 0.3535 A; 2F: 70 W / (1.732 * 380 V * 0.9) = 0.1182 A; KAP 3.535.
        Assert.Equal(0.353535, Valor(70, 60, "CORRIENTEAP"), 4)
        Assert.Equal(0.118174, Valor(10, 60, "CORRIENTEAP"), 4)
        ' J sums both luminaires: 0.353535 + 0.118174 = 0.471709. P1 has no luminaire of its own,
        ' so it carries the same current.
        Assert.Equal(0.471709, Valor(40, 60, "CORRIENTEAP"), 4)
        Assert.Equal(0.471709, Valor(40, 30, "CORRIENTEAP"), 4)
        Assert.Equal(0.050025, Valor(40, 30, "CAIDAAP"), 4)
        Assert.Equal(0.10005, Valor(40, 60, "CAIDAAP"), 4)
        ' 0.10005 + 30 * 0.118174 * 3.535 / 1000 = 0.112582.
        Assert.Equal(0.112582, Valor(10, 60, "CAIDAAP"), 4)
        Assert.Equal(3, Poste(10, 60).ColorIndex)
    End Sub

    <Fact>
    Public Sub CaidaMTColoreaCadaVanoPorSuCaida()
        Iniciar()
        Escribir("AH", P(0, 0), "ACC", P(0, 0), P(7000, 0), P(7040, 0), "", "ASS", P(7040, 0),
                 "ACC", P(7040, 0), P(7040, 30), P(7040, 60), "", "ACO", P(7040, 60), P(7045, 65), "")
        ' SP through the ribbon button, back to the network, then MT.
        Call New EasyNet.ToggleCommandHandlerSP().Execute(Nothing)
        Escribir("ViewUnViewCaidaSP", "ViewUnViewCaidaMT")
        ' SED 100 kVA * 0.5 / (1.732 * 10000 V * 0.95) = 3.0387 A; KSP 0.268.
        Assert.Equal(5.700574, Valor(7000, 0, "CAIDASP"), 4) ' 7000 * 3.038686 * 0.268 / 1000
        ' Each MT pole holds only its own span's drop; the 5.700574 of the first span is not
        ' carried into this one.
        Assert.Equal(0.032575, Valor(7040, 0, "CAIDASP"), 4) ' 40 m span
        Assert.Equal(0.147545, Valor(7040, 60, "CAIDASP"), 4) ' BT, as SP left it: 2 * 30 * 1.515152 * 1.623 / 1000
        ' Within one run the long span gets colour 2 and the short one colour 3, so the colour
        ' follows each span's own drop.
        Assert.Equal(2, Poste(7000, 0).ColorIndex)
        Assert.Equal(2, Linea(7000, 0).ColorIndex)
        Assert.Equal(3, Poste(7040, 0).ColorIndex)
        Assert.Equal(3, Linea(7040, 0).ColorIndex)
    End Sub

    <Fact>
    Public Sub SSSYPPPOcultanYMuestranSuRedSinOcultarLaSed()
        DibujarCircuito()
        ' Rebuilt on every call so that it reads the current visibility. MT_SED blocks are left
        ' out so the layer checks do not include the SED.
        Dim capa = Function(c As String) Entidades(Of Entity)().Where(Function(e) e.Layer = c AndAlso Not (TypeOf e Is BlockReference AndAlso CType(e, BlockReference).Name.StartsWith("MT_SED"))).ToList()
        Dim sed = Bloques("MT_SED").Single()
        Assert.NotEmpty(capa("Redes_Secundarias"))
        Assert.NotEmpty(capa("Redes_Primarias"))
        Escribir("SSS")
        Assert.All(capa("Redes_Secundarias"), Sub(e) Assert.False(e.Visible))
        Assert.All(capa("Redes_Primarias"), Sub(e) Assert.True(e.Visible))
        ' A second SSS shows the secondary network again before PPP hides the primary one.
        Escribir("SSS", "PPP")
        Assert.All(capa("Redes_Secundarias"), Sub(e) Assert.True(e.Visible))
        Assert.All(capa("Redes_Primarias"), Sub(e) Assert.False(e.Visible))
        ' The SED stays visible even while the primary network is hidden.
        Assert.True(sed.Visible)
        Escribir("PPP")
        Assert.All(capa("Redes_Primarias"), Sub(e) Assert.True(e.Visible))
    End Sub
End Class
