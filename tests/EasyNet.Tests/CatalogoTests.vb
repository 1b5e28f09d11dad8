' Tests of CNF: a valid catalogue stores its path and fills the BT and MT cable tables, while a
' missing file is reported and the earlier path is kept.
Imports Xunit

Public Class CatalogoTests
    <Fact>
    Public Sub CnfConElCatalogoLlenaLasTablas()
        ' The tables are cleared first, so the lookups below can only succeed if the CNF run by
        ' Iniciar fills them again.
        EasyNet.VariablesMod.MxCablesBT = Nothing
        EasyNet.VariablesMod.MxCablesMT = Nothing
        Iniciar()
        Assert.Equal(Catalogo, EasyNet.Funciones.LeerValorPorClave("PathBD"))
        Assert.Equal(1.198, CDbl(EasyNet.Insertar.FindKsp("3x50+1x16/25", False)))
        Assert.Equal(2.609, CDbl(EasyNet.Insertar.FindKap("3x50+1x16/25", False)))
        Assert.Equal(0.45, CDbl(EasyNet.Insertar.FindKsp("3x70mm² AAAC", True)))
    End Sub

    <Fact>
    Public Sub CnfRechazaUnArchivoQueNoExiste()
        ' Iniciar has already stored the valid catalogue, and that stored path is what must
        ' survive the rejection.
        Iniciar()
        AlAbrir(Of EasyNet.FrmConfig)(Sub(f)
                                           f.TxtPathBD.Text = "/no/existe/BD.xlsx"
                                           f.CmdAceptar.PerformClick()
                                           ' After the rejected path, Cancel closes the dialog so
                                           ' that the second CNF can return.
                                           f.CmdCancel.PerformClick()
                                       End Sub)
        Assert.Contains("El archivo /no/existe/BD.xlsx no existe.", Escribir("CNF"))
        Assert.Equal(Catalogo, EasyNet.Funciones.LeerValorPorClave("PathBD"))
    End Sub
End Class
