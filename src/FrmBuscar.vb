Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.ApplicationServices.Core

Public Class FrmBuscar
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click


        Dim acadapp As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acadapp.Database

        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction

            Try
                Dim myID As ObjectId
                myID = acCurDb.GetObjectId(False, New Handle(Long.Parse(TxtHandle.Text, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim acBlkRef As BlockReference = acTrans.GetObject(myID, OpenMode.ForRead)

                Dim p1 As Point3d
                Dim p2 As Point3d
                Dim p3 As Point3d = acBlkRef.Position
                Dim strNombre As String = acBlkRef.Name

                Dim Postes() As String = {"MT_SOP", "BT_SOP", "MT_SED"}
                Dim Encontrado As Boolean = Postes.Any(Function(p) strNombre.StartsWith(p, StringComparison.OrdinalIgnoreCase))
                If Encontrado = True Then
                    p1 = New Point3d(p3.X - 5, p3.Y - 5, 0)
                    p2 = New Point3d(p3.X + 5, p3.Y + 5, 0)
                    Zoom(p1, p2, Nothing, 2)
                Else
                    Application.ShowAlertDialog("No es Entidad de EasyNet")
                End If

            Catch ex As InvalidCastException
                Application.ShowAlertDialog("No es Entidad de EasyNet")
            Catch ex As Exception
                Application.ShowAlertDialog("Objeto no Existe" & vbCrLf & ex.Message)

            End Try

            Me.Close()
            acTrans.Commit()
        End Using
    End Sub

    Private Sub FrmBuscar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtHandle.Select()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub
End Class
