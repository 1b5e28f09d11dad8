' Lets the user swap one block reference, found by the hex handle in HandleBlock, for another
' block of the same family. On load the form reads that reference, picks the BT_PAT or MT_PAT
' family from its name and lists the family's block names in CboPats, with the current name
' selected. Toggling any check box recomputes PrBarR, and Aceptar replaces the block only if a
' different name was chosen.
Imports Acad = Autodesk.AutoCAD.ApplicationServices.Core.Application
Imports System.Globalization
Imports System.Web
Imports System.Web.HttpUtility
Imports Microsoft.Office.Interop.Excel
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.Windows
Imports System.Windows.Forms
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Autodesk.AutoCAD.Internal.Utils
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common


Public Class FrmPat

    Dim HPoste As String


    Private Sub FrmPat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim doc As Document = Acad.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        Using tx As Transaction = db.TransactionManager.StartTransaction()
            ' Obtengo ID Block Reference
            Dim blkID As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleBlock, NumberStyles.AllowHexSpecifier)), 0)
            Dim acBlkRef As BlockReference = tx.GetObject(blkID, OpenMode.ForRead)

            Try
                Dim typeBlock As String
                Dim listNamesBlocks As List(Of String)

                ' Any name not starting with BT_PAT, whatever its prefix, is treated as MT_PAT.
                If acBlkRef.Name.StartsWith("BT_PAT") Then
                    typeBlock = "BT_PAT"
                Else
                    typeBlock = "MT_PAT"
                End If

                listNamesBlocks = Funciones.ObtenerNombresBloques(typeBlock)

                CboPats.Items.Clear()
                For Each bsName In listNamesBlocks
                    CboPats.Items.Add(bsName)
                Next

                ' Setting Text after filling the list selects the current block, so Aceptar can
                ' tell whether the choice changed.
                CboPats.Text = acBlkRef.Name

            Catch ex As System.Exception
                Dim ed As DocumentCollection = Acad.DocumentManager
                ed.MdiActiveDocument.Editor.WriteMessage("Can't load Web page" & vbCrLf & ex.Message)
            End Try

            ' To end transaction
            tx.Commit()
        End Using
    End Sub

    Private Sub CurrCheckedChanged(sender As Object, e As EventArgs) Handles Chkre.CheckedChanged, Chkins.CheckedChanged, Chkex.CheckedChanged
        Dim currState as String
        ' The order is Chkex, Chkins, Chkre, then a fixed 0; for example, only Chkins checked
        ' gives "0 1 0 0".
        currState = IIf(Chkex.Checked, 1, 0) & " " &
            IIf(Chkins.Checked, 1, 0) & " " &
            IIf(Chkre.Checked, 1, 0) & " 0"
        PrBarR.Value = Funciones.ProdMatrix2D(currState, CStr(Funciones.LeerValorPorClave("AhpPasub")))
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        Dim currNameBlk as String
        currNameBlk = Funciones.ObtenerNombreBloquePorHandle(HandleBlock)
        ' An unchanged selection skips the replacement, and the form closes either way.
        If CboPats.Text = currNameBlk Then
        Else
            Dim result = Funciones.BlockReferenceReplace(HandleBlock, CboPats.Text)

        End If
        ' Cerrar form
        Close()

    End Sub

End Class
