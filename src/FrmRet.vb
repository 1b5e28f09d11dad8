' Lets the user swap the retention block identified by HandleBlock for another block of the same
' family. On load, the block's name selects the BT_RET or MT_RET family, and that family's block
' names fill CboTipoRet. Aceptar replaces the block only when a different name was chosen, then
' closes the form. The three check boxes independently drive the progress bar through
' Funciones.ProdMatrix2D.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime

Public Class FrmRet
    Dim HPoste As String
    Dim CurrTipoRet As String
    Dim StrAvfis As String

    Private Sub FrmRet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Autodesk.AutoCAD.DatabaseServices.Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' HandleBlock holds the handle as hex text, so "1A2F" parses to 6703; the trailing 0
            ' is GetObjectId's reserved identifier argument.
            Dim objeto As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleBlock, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim blkRef As BlockReference = tr.GetObject(objeto, OpenMode.ForRead) 'Seleccionar el bloque
            Try

                ' Any name not starting with BT_RET falls back to the MT_RET family.
                Dim currRetType As String = If(blkRef.Name.StartsWith("BT_RET"), "BT_RET", "MT_RET")
                Dim nombresBloqueRET As List(Of String) = Funciones.ObtenerNombresBloques(currRetType)
                CboTipoRet.Items.Clear()
                For Each nombre As String In nombresBloqueRET
                    CboTipoRet.Items.Add(nombre)
                Next
                ' The combo is set after it is filled so the current block shows as selected;
                ' Aceptar later compares against this name.
                CboTipoRet.Text = blkRef.Name
            Catch ex As System.Exception
                Dim docCollection As Autodesk.AutoCAD.ApplicationServices.DocumentCollection = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
                docCollection.MdiActiveDocument.Editor.WriteMessage("No estas conectado" & vbCrLf & ex.Message)
            End Try
            ' The commit runs even after a caught error, since the transaction only reads.
            tr.Commit()
        End Using
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Autodesk.AutoCAD.DatabaseServices.Database = doc.Database

        'Cambiar Cod. Poste
        If CboTipoRet.Text <> "" AndAlso CboTipoRet.Text <> Funciones.ObtenerNombreBloquePorHandle(HandleBlock) Then
            ' A replacement happens only for a non-empty name that differs from the block's
            ' current name.
            Dim newb As Object = Funciones.BlockReferenceReplace(HandleBlock, CboTipoRet.Text)
        End If

        Me.Close()
    End Sub


    Private Sub RadioButtonCheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CurrCheckedChanged(sender As Object, e As EventArgs) Handles Chkex.CheckedChanged, Chkins.CheckedChanged, Chkre.CheckedChanged
        ' Builds four space-separated flags, with the last always 0: ex and re checked gives "1 0
        ' 1 0".
        Dim StrAvfis As String = IIf(Chkex.Checked, 1, 0) & " " & IIf(Chkins.Checked, 1, 0) & " " & IIf(Chkre.Checked, 1, 0) & " 0"
        ' The result goes through CInt, so it must lie within the progress bar's Minimum to
        ' Maximum range, or setting Value throws.
        PrBarR.Value = CInt(Funciones.ProdMatrix2D(StrAvfis, CStr(Funciones.LeerValorPorClave("AhpRsub"))))
    End Sub


End Class
