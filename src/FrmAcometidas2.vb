' Edits one service-connection block in the active AutoCAD drawing, found through the shared hex
' handle string HandleBlock. On load it resolves that handle to a BlockReference, lists the block
' names returned for "BT_ACO" in the combo box, and fills the fields from the block's attributes.
' On accept it first swaps the block if another name was chosen, which can change HandleBlock. It
' then writes the colour and attributes back through that handle.
Imports AcadApp = Autodesk.AutoCAD.ApplicationServices.Core.Application
Imports ADB = Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.ApplicationServices

Friend Class FrmAcometidas2

    Dim acDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
    Dim acCurDb As Database = acDoc.Database
    Dim Ofila, Ocolumna As Short
    Dim Hposte As String
    Private Sub FrmAcometidas2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.trafo
        Dim acDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acDoc.Database
        Dim ObjName As String

        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction

            ' ubica en el plano la ubicacion de los bloques por handle
            Dim myObjectId As ObjectId
            ' HandleBlock is parsed as hexadecimal digits with no prefix, so "1A3" becomes handle
            ' 419. A non-hex string throws here, before the Try, and the load stops.
            myObjectId = acCurDb.GetObjectId(False, New Handle(Long.Parse(HandleBlock, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim objectBloque As DBObject
            Dim br As BlockReference
            objectBloque = acTrans.GetObject(myObjectId, OpenMode.ForRead)
            ' Implicit narrowing conversion; it throws if the handle points to an object that is
            ' not a BlockReference.
            br = objectBloque
            Try
                '* IDENTIFICAR SI TIENE ACOMETIDAS
                ObjName = "BT_ACO"
                '* obtener nombre de los bloques de acometidas
                Dim blockNames As List(Of String) = Funciones.ObtenerNombresBloques(ObjName)
                CboAcoBlocks.Items.Clear()

                'Mostrar en ComboBox
                For Each name As String In blockNames
                    CboAcoBlocks.Items.Add(name)
                Next

                ' Selects the block's current name. The Catch repeats this so the combo still
                ' shows the name when listing the block names fails.
                CboAcoBlocks.Text = br.Name

            Catch ex As Exception
                Dim doc As DocumentCollection = AcadApp.DocumentManager
                doc.MdiActiveDocument.Editor.WriteMessage("No estas conectado" & vbCrLf & ex.Message)
                CboAcoBlocks.Text = br.Name
            End Try

            TxtNombre.Text = GetByEnt(br, "USUARIO")
            TxtDni.Text = GetByEnt(br, "DNI")
            TxtAcoPotencia.Text = GetByEnt(br, "POTENCIA")
            ' Any TIPOCARGA value other than "1F" or "3F" leaves both options unchecked.
            ObtnAcoFase1F.Checked = IIf(GetByEnt(br, "TIPOCARGA") = "1F", True, False)
            ObtnAcoFase3F.Checked = IIf(GetByEnt(br, "TIPOCARGA") = "3F", True, False)
            TxtAcoFP.Text = GetByEnt(br, "FP")
            TxtAcoFS.Text = GetByEnt(br, "FS")

            acTrans.Commit()
        End Using

    End Sub
    Private Sub CurrCheckedChanged(sender As Object, e As EventArgs) Handles Chkco.CheckedChanged, Chkins.CheckedChanged, Chinsm.CheckedChanged
        Dim mat As String
        ' Builds a row such as "0 1 0 0" (only Chkco checked) from the three boxes plus a fixed
        ' trailing 0, then scores it against the stored "AhpCoDsub" value.
        mat = IIf(Chkins.Checked = True, 1, 0) & " " & IIf(Chkco.Checked = True, 1, 0) & " " & IIf(Chinsm.Checked = True, 1, 0) & " " & "0"
        PrBarR.Value = ProdMatrix2D(mat, CStr(LeerValorPorClave("AhpCoDsub")))
    End Sub

    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        If CboAcoBlocks.Text <> ObtenerNombreBloquePorHandle(HandleBlock) Then
            ' Every later update uses the handle returned here, so this replacement must run
            ' first.
            HandleBlock = BlockReferenceReplace(HandleBlock, CboAcoBlocks.Text)
        End If
        ' If neither option is checked, the block gets colour 30 and is written as "3F".
        If ObtnAcoFase1F.Checked = True Then
            AsignarColorABloquePorHandle(HandleBlock, 7)
            UpdateAttByHandle(HandleBlock, "1F", "TIPOCARGA")
        Else
            AsignarColorABloquePorHandle(HandleBlock, 30)
            UpdateAttByHandle(HandleBlock, "3F", "TIPOCARGA")
        End If

        UpdateAttByHandle(HandleBlock, TxtAcoPotencia.Text, "POTENCIA")
        UpdateAttByHandle(HandleBlock, TxtAcoFP.Text, "FP")
        UpdateAttByHandle(HandleBlock, TxtAcoFS.Text, "FS")
        UpdateAttByHandle(HandleBlock, TxtNombre.Text, "USUARIO")
        UpdateAttByHandle(HandleBlock, TxtDni.Text, "DNI")
        Dim viewSP As Object = AcadApp.GetSystemVariable("USERI1")
        ' Only a USERI1 value of 2 redraws the "SP" load diagram; 1 and any other value do
        ' nothing.
        Select Case viewSP
            Case Is = 2
                ViewDiagramaCarga("SP")
            Case Is = 1
        End Select
        Me.Close()

    End Sub


End Class
