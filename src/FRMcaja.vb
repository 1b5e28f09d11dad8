' Fills a combo box with block names found for "BT_CD" and preselects the name of the block whose
' hex handle is in HandleBlock. On accept, the chosen text is written to the CAJA attribute of the
' block that GetByHandle returns for HandleBlock and "HANDLEP".
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Microsoft.Office.Interop
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Runtime

Public Class FrmCaja
    Private Sub FrmCaja_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        Using blockTr As Transaction = db.TransactionManager.StartTransaction()

            Dim blockId As ObjectId
            ' HandleBlock is read as a hexadecimal handle; a bad value throws here, outside the
            ' Try below.
            blockId = db.GetObjectId(False, New Handle(Long.Parse(HandleBlock, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim blkRef As BlockReference = CType(blockTr.GetObject(blockId, OpenMode.ForRead), BlockReference)

            Try
                Dim searchString As String = "BT_CD"

                ' If this lookup throws, the list is left uncleared and only a message is written.
                Dim matchingNames As List(Of String) = ObtenerNombresBloques(searchString)
                CboCajas.Items.Clear()
                For Each name As String In matchingNames
                    CboCajas.Items.Add(name)
                Next

            Catch ex As System.Exception
                Dim ed = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
                ed.MdiActiveDocument.Editor.WriteMessage("Can't load Web page" + vbCrLf + ex.Message)
            End Try

            ' Set after the list is filled, so the current name shows even if it is not among the
            ' matches.
            CboCajas.Text = blkRef.Name
            blockTr.Commit()
        End Using
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        ' Llamada para actualizar el atributo del bloque
        UpdateAttByHandle(GetByHandle(HandleBlock, "HANDLEP"), CboCajas.Text, "CAJA")
        Close()
    End Sub
End Class
