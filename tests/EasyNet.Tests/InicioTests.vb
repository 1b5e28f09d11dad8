' Checks that startup with conCatalogo:=False saves the block folder and default BT conductor as
' settings and prepares the drawing: EASY dimension and text styles, locked primary and secondary
' network layers, and the library blocks.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Xunit

Public Class InicioTests
    <Fact>
    Public Sub ElInicioPreparaElDibujoYAddblocksCargaLaBiblioteca()
        Dim salida = Iniciar(conCatalogo:=False)
        Assert.Contains("Ruta guardada", salida)
        Assert.Equal(CarpetaBloques, EasyNet.Funciones.LeerValorPorClave("PathBlocks"))
        Assert.Equal("3x35+1x16/25", EasyNet.Funciones.LeerValorPorClave("ConductorBT"))
        Dim db = Dibujo()
        Using tr = db.TransactionManager.StartTransaction()
            Assert.True(CType(tr.GetObject(db.DimStyleTableId, OpenMode.ForRead), DimStyleTable).Has("EASY_DIM"))
            Assert.True(CType(tr.GetObject(db.TextStyleTableId, OpenMode.ForRead), TextStyleTable).Has("EASY_TEXT"))
            Dim capas As LayerTable = tr.GetObject(db.LayerTableId, OpenMode.ForRead)
            For Each capa In {"Redes_Primarias", "Redes_Secundarias"}
                Assert.True(CType(tr.GetObject(capas(capa), OpenMode.ForRead), LayerTableRecord).IsLocked)
            Next
            Dim bt As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            For Each bloque In {"MT_PD_1", "BT_SOP_CAC_8_200", "MT_SED_CNV", "BT_ACO_L_SM"}
                ' The block name is the assertion message, so a failure reports which block is
                ' absent.
                Assert.True(bt.Has(bloque), bloque)
            Next
        End Using
    End Sub
End Class
