' Edits one structure block in the active AutoCAD drawing, found by the hex handle in HandleBlock.
' On load it reads the BlockReference and fills the combo boxes with support names, foundations,
' conductors and armados, picking each list by the block-name prefix. It then copies the block's
' attributes into the controls. Aceptar_Click writes the controls back as attributes, updates the
' KSP/KAP values and the dimension suffix, and swaps in a new block when another support name is
' chosen. The checkbox handlers turn checkbox states into progress-bar values through matrix
' products.
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Class FrmEstructuras
    ''' <summary>
    ''' Set on load only when the current block name is exactly "Empalme".
    ''' </summary>
    Dim EsEmpalme As Boolean = False
    Dim EsSed As Boolean = False
    Private Sub FrmEstructuras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.trafo

        Dim acDocMgr As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acDocMgr.Database
        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()
            ' GET HANDLE
            Dim blockIdx As ObjectId = acCurDb.GetObjectId(False, New Handle(Int64.Parse(HandleBlock, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            ' The cast fails if the handle points to an entity that is not a block reference.
            Dim acEnt As BlockReference = acTrans.GetObject(blockIdx, OpenMode.ForRead)

            Try
                ' Determine the block type based on the block name

                Dim docs As Autodesk.AutoCAD.ApplicationServices.DocumentCollection = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
                Dim TipoBloque As String
                Dim prefixes As String() = {"BT_SOP"}
                Dim prefixes2 As String() = {"MT_SOP"}

                ' The prefix test ignores case, so "bt_sop_01" counts as BT_SOP. Any name that
                ' starts with neither BT_SOP nor MT_SOP, MT_SED included, gets the MT_PD name
                ' list.
                If prefixes.Any(Function(p) acEnt.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    TipoBloque = "BT_SOP"
                ElseIf prefixes2.Any(Function(p) acEnt.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    TipoBloque = "MT_SOP"
                Else
                    TipoBloque = "MT_PD"
                End If

                ' Filling CboSoportes with every block name of the same type lets the user pick a
                ' different support, which Aceptar_Click then applies by replacing the block.
                Dim NombresBloques As List(Of String) = Funciones.ObtenerNombresBloques(TipoBloque)

                CboSoportes.Items.Clear()

                For Each acadBlock As String In NombresBloques
                    CboSoportes.Items.Add(acadBlock)
                Next
                Dim MxCimentacionCombo As Object(,)
                If acEnt.Name.StartsWith("BT_SOP", StringComparison.OrdinalIgnoreCase) Then
                    MxCimentacionCombo = MxCimentacion
                Else
                    MxCimentacionCombo = MxCimentacion
                End If
                Dim j2 As Integer
                ' Row 1 of each table holds the display text and each column is one entry, so the
                ' loop runs over the bounds of dimension 1.
                For j2 = 0 To (MxCimentacionCombo.GetUpperBound(1))
                    CboCimentaciones.Items.Add(MxCimentacionCombo(1, j2))
                Next

                Dim MxConductorCombo As Object(,)
                ' Only BT_SOP supports get the low-voltage cable table; every other prefix gets
                ' the MT table.
                If acEnt.Name.StartsWith("BT_SOP", StringComparison.OrdinalIgnoreCase) Then
                    MxConductorCombo = MxCablesBT
                Else
                    MxConductorCombo = MxCablesMT
                End If
                Dim j4 As Integer
                For j4 = 0 To (MxConductorCombo.GetUpperBound(1))
                    TxtConductor.Items.Add(MxConductorCombo(1, j4))
                Next
                Dim MXArmadosCombo As Object(,)
                If acEnt.Name.StartsWith("BT_SOP", StringComparison.OrdinalIgnoreCase) Then
                    MXArmadosCombo = MxArmadosBT
                Else
                    MXArmadosCombo = MxArmadosMT
                End If
                ' Both combos get the same armado list: Combo1 holds the primary armado and Combo2
                ' the optional secondary one.
                For i As Integer = 0 To MXArmadosCombo.GetUpperBound(1)
                    Me.Combo1.Items.Add(MXArmadosCombo(1, i))
                    Me.Combo2.Items.Add(MXArmadosCombo(1, i))
                Next
            Catch ex As Exception
                Dim acDocMgr2 As Autodesk.AutoCAD.ApplicationServices.DocumentCollection = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
                acDocMgr2.MdiActiveDocument.Editor.WriteMessage("No está conectado a una DB" + vbCrLf + ex.Message)
            End Try

            'BLOQUES
            If InStr(1, Funciones.GetByHandle(HandleBlock, "ARMADOP"), "+") <> 0 Then
                Dim ArmadoP As String = Mid(Funciones.GetByHandle(HandleBlock, "ARMADOP"), 1, InStr(1, Funciones.GetByHandle(HandleBlock, "ARMADOP"), "+") - 1)
                Combo1.Text = Replace(ArmadoP, "/S", "")
                Dim ArmadoS As String = Mid(Funciones.GetByHandle(HandleBlock, "ARMADOP"), InStr(1, Funciones.GetByHandle(HandleBlock, "ARMADOP"), "+") + 1, Len(Funciones.GetByHandle(HandleBlock, "ARMADOP")))
                Combo2.Text = Replace(ArmadoS, "/S", "")
            Else
                Dim ArmadoP As String = Funciones.GetByHandle(HandleBlock, "ARMADOP")
                Combo1.Text = Replace(ArmadoP, "/S", "")
                Combo2.Text = ""
            End If
            TxtConductor.Text = Funciones.GetByHandle(HandleBlock, "TCONDUCTOR")
            TxtCantidad.Text = Funciones.GetByHandle(HandleBlock, "POSTE_CANT")
            CboCimentaciones.Text = Funciones.GetByHandle(HandleBlock, "CIMENTACION")
            TextBox2.Text = Funciones.GetByHandle(HandleBlock, "VANO")
            TxtDVSP.Text = Funciones.GetByHandle(HandleBlock, "CAIDASP")
            TxtISP.Text = Funciones.GetByHandle(HandleBlock, "CORRIENTESP")
            TxtDVAP.Text = Funciones.GetByHandle(HandleBlock, "CAIDAAP")
            TxtIAP.Text = Funciones.GetByHandle(HandleBlock, "CORRIENTEAP")
            If acEnt.Name.StartsWith("BT_SOP", StringComparison.OrdinalIgnoreCase) Then
                ' Attribute text "1" or "0", as written by Aceptar_Click, converts implicitly to
                ' True or False. Text that is neither a number nor True/False raises a cast error.
                ChkAutoArmado.Checked = Funciones.GetByHandle(HandleBlock, "AUTOARMADO")
            Else
                ' Automatic armado applies only to BT_SOP supports, so for any other block it is
                ' forced off and locked. This matches the EsMT check in Aceptar_Click.
                ChkAutoArmado.Checked = False
                ChkAutoArmado.Enabled = False
            End If
            ChkAccesible.Checked = Funciones.GetByHandle(HandleBlock, "ACCESIBLE")
            ChkVf.Checked = Funciones.GetByHandle(HandleBlock, "VANOFLOJO")
            TxtVP.Text = Funciones.GetByHandle(HandleBlock, "TENSIONP")
            TxtCkto.Text = Funciones.GetByHandle(HandleBlock, "CIRCUITO")
            CboSoportes.Text = acEnt.Name
            If CboSoportes.Text = "Empalme" Then
                EsEmpalme = True
            End If
            TxtID.Text = HandleBlock
            TextComent.Text = Funciones.GetByHandle(HandleBlock, "COMENTARIO")
            ' Nothing was opened for write here, so the commit only ends the transaction.
            acTrans.Commit()
        End Using
    End Sub
    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        Dim acDocMgr As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acDocMgr.Database
        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()
            Dim blockIdx As ObjectId = acCurDb.GetObjectId(False, New Handle(Int64.Parse(HandleBlock, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acEnt As BlockReference = acTrans.GetObject(blockIdx, OpenMode.ForRead)

            Dim EsMT As Object
            ' These prefixes decide the voltage level on save. Any name outside them, BT_SOP
            ' included, is treated as not MT.
            Dim prefixList As String() = {"MT_SOP", "MT_PD", "MT_SED"}
            ' EsMT is True for MT_SOP, MT_PD and MT_SED names. It selects the KSP/KAP lookup and
            ' turns off automatic armado.
            EsMT = prefixList.Any(Function(prefix) acEnt.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            ' The two armados are joined with "+", the same format the load step splits on.
            If Combo2.Text <> "" Then
                UpdateAttByHandle(HandleBlock, Combo1.Text + "+" + Combo2.Text, "ARMADOP")
            Else
                UpdateAttByHandle(HandleBlock, Combo1.Text, "ARMADOP")
            End If
            ' Flags are stored as 1/0 so the implicit Boolean conversion on load reads them back.
            UpdateAttByHandle(HandleBlock, If(ChkAutoArmado.Checked, 1, 0), "AUTOARMADO")
            UpdateAttByHandle(HandleBlock, If(ChkAccesible.Checked, 1, 0), "ACCESIBLE")
            UpdateAttByHandle(HandleBlock, If(ChkVf.Checked, 1, 0), "VANOFLOJO")
            UpdateAttByHandle(HandleBlock, CboCimentaciones.Text, "CIMENTACION")
            UpdateAttByHandle(HandleBlock, TxtConductor.Text, "")
            UpdateAttByHandle(HandleBlock, Insertar.FindKsp(TxtConductor.Text, EsMT), "KSP")
            UpdateAttByHandle(HandleBlock, Insertar.FindKap(TxtConductor.Text, EsMT), "KAP")
            UpdateAttByHandle(HandleBlock, TextComent.Text, "COMENTARIO")

            UpdateAttByHandle(HandleBlock, TxtCantidad.Text, "POSTE_CANT")
            UpdateAttByHandle(HandleBlock, TxtConductor.Text, "TCONDUCTOR")
            UpdateAttByHandle(HandleBlock, TxtVP.Text, "TENSIONP")
            ' HCOTA holds the hex handle of an aligned dimension, and "0" means there is none.
            Dim HcotaStr As String = Funciones.GetByHandle(HandleBlock, "HCOTA")
            If HcotaStr <> "0" Then
                Dim HcotaID As ObjectId = acCurDb.GetObjectId(False, New Handle(Int64.Parse(HcotaStr, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
                ' The dimension is opened for write with forceOpenOnLockedLayer set to True, so a
                ' dimension on a locked layer can still be changed.
                Dim CotaDimension As AlignedDimension = acTrans.GetObject(HcotaID, OpenMode.ForWrite, False, True)
                ' In dimension text, \X starts the part drawn below the dimension line, so the
                ' conductor name appears under the measurement.
                CotaDimension.Suffix = "\X" & TxtConductor.Text
            End If

            ' The block is replaced only when the chosen support name differs from the current
            ' block's name.
            If CboSoportes.Text <> Funciones.ObtenerNombreBloquePorHandle(HandleBlock) Then

                Dim NuevoBloque As Object


                ' NuevoBloque receives the replacement block's handle, and the following calls
                ' move the old handle's links onto it.
                NuevoBloque = Funciones.BlockReferenceReplace(HandleBlock, CboSoportes.Text)
                Funciones.ActualizarReferenciasHandleP(HandleBlock, NuevoBloque)

                UpdateAttByHandle(NuevoBloque, NuevoBloque, "ESTRUCTURA")
                ' DELHANDLES is a "/"-separated list. Every entry except the first gets PREVHANDLE
                ' pointed at the new block, so "A/B/C" updates B and C only.
                Dim SectionsArray As String() = Split(Funciones.GetByHandle(NuevoBloque, "DELHANDLES"), "/")
                For i As Integer = 0 To SectionsArray.Length - 1
                    If i <> 0 Then
                        UpdateAttByHandle(SectionsArray(i), NuevoBloque, "PREVHANDLE")
                    End If
                Next
                Dim PrevHandle As String = Funciones.GetByHandle(NuevoBloque, "PREVHANDLE")
                ' The predecessor's DELHANDLES list still names the old handle, so it is rewritten
                ' with the new one.
                Dim DeleteHandlesP As String = Funciones.GetByHandle(PrevHandle, "DELHANDLES")
                Dim UpdateDeleteHandlesP As String = Funciones.ReemplazarEnDelHandles(DeleteHandlesP, HandleBlock, NuevoBloque)
                UpdateAttByHandle(PrevHandle, UpdateDeleteHandlesP, "DELHANDLES")
                ' From here on, HandleBlock refers to the new block, so the auto-armado step below
                ' works on the replacement.
                HandleBlock = NuevoBloque
            End If
            ' When auto-armado is on for a non-MT block, ARMADOP is recomputed for both this block
            ' and the block named in its PREVHANDLE. This overwrites the manual combo values
            ' written above.
            If EsMT <> True And ChkAutoArmado.Checked Then
                UpdateAttByHandle(HandleBlock, Funciones.AutoArmado(HandleBlock), "ARMADOP")
                Dim prevHand As String = Funciones.GetByHandle(HandleBlock, "PREVHANDLE")
                UpdateAttByHandle(prevHand, Funciones.AutoArmado(prevHand), "ARMADOP")
            End If
            Dim ShowLoad As Object = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI1")
            ' When the USERI1 system variable equals 2, the load diagram for "SP" is shown after
            ' saving.
            If ShowLoad = 2 Then
                Herramientas.ViewDiagramaCarga("SP")
            End If
            acTrans.Commit()
        End Using
        ' The form closes only after the transaction has committed.
        Me.Close()
    End Sub
    Private Sub CurrCheckedChanged(sender As Object, e As EventArgs) Handles Chktp.CheckedChanged, Chkex.CheckedChanged, Chkiz.CheckedChanged, Chkre.CheckedChanged
        ' Builds a four-entry vector such as "1 0 1 0" from the tp, ex, iz and re boxes, in that
        ' order. A product outside the progress bar's Minimum..Maximum range makes the Value
        ' assignment throw.
        Dim str As String = IIf(Chktp.Checked, 1, 0) & " " & IIf(Chkex.Checked, 1, 0) & " " & IIf(Chkiz.Checked, 1, 0) & " " & IIf(Chkre.Checked, 1, 0)
        PrBarP.Value = Funciones.ProdMatrix2D(Funciones.LeerValorPorClave("AhpPsub"), str)
    End Sub
    Private Sub MaCheckedChanged(sender As Object, e As EventArgs) Handles Chkma.CheckedChanged
        ' Only the first entry of the vector changes. Here the vector is the first operand,
        ' whereas CurrCheckedChanged passes it second.
        Dim str As String = IIf(Chkma.Checked, 1, 0) & " 0 0 0"
        PrBarA.Value = Funciones.ProdMatrix2D(str, Funciones.LeerValorPorClave("AhpAsub"))
    End Sub
    Private Sub McCheckedChanged(sender As Object, e As EventArgs) Handles Chkmc.CheckedChanged
        Dim str As String = IIf(Chkmc.Checked, 1, 0) & " 0 0 0"
        PrBarC.Value = Funciones.ProdMatrix2D(str, Funciones.LeerValorPorClave("AhpCsub"))
    End Sub
    Private Sub ChkAutoArmado_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAutoArmado.CheckedChanged
        ' With automatic armado on, both manual armado combos are disabled, because the armado is
        ' computed on save.
        Me.Combo1.Enabled = IIf(ChkAutoArmado.Checked, False, True)
        Me.Combo2.Enabled = IIf(ChkAutoArmado.Checked, False, True)
    End Sub
End Class
