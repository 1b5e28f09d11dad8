' Edits one block reference, found through the hex handle text in HandleBlock. On load, the combo
' box lists block names matching a prefix and shows the selected block's name and its POTENCIA, FP
' and FS values. If that lookup fails, the error is printed and power falls back to the stored
' PWAP value. On accept, the block may be swapped for the chosen name. The three values are then
' written back, and a diagram may be drawn.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports System.Globalization

Public Class FrmAl
    Private Sub FrmAl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction

            ' The handle text is read as hexadecimal, so "1A3" becomes handle 419.
            Dim Objid As ObjectId = db.GetObjectId(False, New Handle(Int64.Parse(HandleBlock, NumberStyles.AllowHexSpecifier)), 0)
            Dim BloqueSelecionado As BlockReference = tr.GetObject(Objid, OpenMode.ForRead)

            Try

                'BUSQUEDA POR PREFIJO DE BLOQUES


                Dim ObjL As List(Of String)
                Dim Prefijo As String = "BT_ALU"
                ObjL = ObtenerNombresBloques(Prefijo)

                CboTipoAP.Items.Clear()
                ' Cargar los nombres de los bloques en el ComboBox
                For Each lis As String In ObjL

                    Me.CboTipoAP.Items.Add(lis)

                Next lis

                CboTipoAP.Text = BloqueSelecionado.Name

                TxtAP.Text = GetByHandle(HandleBlock, "POTENCIA")

            Catch ex As Exception
                Dim dbx As DocumentCollection = Core.Application.DocumentManager
                dbx.MdiActiveDocument.Editor.WriteMessage("No estas conectado" & vbCrLf & ex.Message)

                TxtAP.Text = LeerValorPorClave("PWAP")
            End Try

            ''FASES
            ObtnAPFase1F.Checked = True

            TxtAPFP.Text = GetByEnt(BloqueSelecionado, "FP")
            TxtAPFS.Text = GetByEnt(BloqueSelecionado, "FS")

            tr.Commit()

        End Using
    End Sub

    Private Sub CurrCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chkinl.CheckedChanged, Chkinp.CheckedChanged

        Dim Chk As String
        ' The key puts Chkinp first, so Chkinp checked and Chkinl unchecked gives "1 0".
        Chk = IIf(Chkinp.Checked, 1, 0) _
              & " " & IIf(Chkinl.Checked, 1, 0)


        PrBarR.Value = ProdMatrix2D(LeerValorPorClave("AhpLsub"), Chk)

    End Sub
    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click

            ' The block is replaced only when the chosen name is non-empty and differs from the
            ' current one. The replacement returns a new handle, so the updates below go to the
            ' new block.
            If CboTipoAP.Text <> "" AndAlso CboTipoAP.Text <> ObtenerNombreBloquePorHandle(HandleBlock) Then
                HandleBlock = BlockReferenceReplace(HandleBlock, CboTipoAP.Text)
            End If


            UpdateAttByHandle(HandleBlock, TxtAP.Text, "POTENCIA")

            UpdateAttByHandle(HandleBlock, TxtAPFP.Text, "FP")
            UpdateAttByHandle(HandleBlock, TxtAPFS.Text, "FS")

            Dim DibujarDiagrama As Object

            DibujarDiagrama = Core.Application.GetSystemVariable("USERI1")

            ' A USERI1 value of 2 draws the AP diagram, while 1 draws nothing.
            If DibujarDiagrama = 2 Then

                ViewDiagramaCarga("AP")
            ElseIf DibujarDiagrama = 1 Then

            End If

            Me.Close()
        End Sub
    End Class
