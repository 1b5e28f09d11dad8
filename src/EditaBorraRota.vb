' Registers AutoCAD commands that edit, erase, rotate, move or align picked block references,
' choosing what to do from each block's name, mostly by case-insensitive prefix. Each command runs
' its changes in one transaction and commits it at the end. A cancelled point prompt returns
' inside the Using block, so the transaction is disposed without a commit and its changes are
' discarded. Related objects are found through attributes that hold hexadecimal handles, such as
' HANDLEP, HANDLEL, PREVHANDLE, DELHANDLES and HCOTA, which are parsed back into ObjectIds. The
' shared HandleBlock value passes data between the commands and their dialogs, and the USERI1
' system variable set to 2 makes most commands finish with a recalculation call.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime
Imports System.Globalization

Public Class EditaBorraRota
    <CommandMethod("EDD")>
    Sub EditObject()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        ' Passing True requires an exact class match, so only plain BlockReference objects can be
        ' picked and derived types such as MInsertBlock are rejected.
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = True
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' The final True forces the open even on a locked layer, in line with
            ' AllowObjectOnLockedLayer above.
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForRead, False, True)
            ' HandleBlock is set before any dialog opens, so while the dialog runs it holds the
            ' hexadecimal handle of the picked block.
            HandleBlock = BlkRef.Handle.ToString
            Dim lsPertenecenEstructura As String() = {"MT_SOP", "BT_SOP", "MT_PD"}
            If lsPertenecenEstructura.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm As New FrmEstructuras
                Application.ShowModalDialog(frm)
            ElseIf New String() {"BT_ACO"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmAcometidas2
                Application.ShowModalDialog(frm1)
                ' GetSystemVariable returns an Object, so this comparison with 2 is late-bound.
                ' The same USERI1 = 2 test gates the recalculations in the other commands.
                If Application.GetSystemVariable("USERI1") = 2 Then
                    Call CalCaidaSP()
                End If
            ElseIf New String() {"BT_RET", "MT_RET"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmRet
                Application.ShowModalDialog(frm1)
            ElseIf New String() {"BT_ALU"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmAl
                Application.ShowModalDialog(frm1)
            ElseIf New String() {"BT_PAT", "MT_PAT"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmPat
                Application.ShowModalDialog(frm1)
            ElseIf New String() {"BT_CD"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmCaja
                Application.ShowModalDialog(frm1)
            ElseIf New String() {"MT_SED"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim frm1 As New FrmSeds
                Application.ShowModalDialog(frm1)
            Else

            End If
            ' Only the block was read, so this commit stores no change made by this method itself.
            tr.Commit()
        End Using
    End Sub

    <CommandMethod("DEE")>
    Public Sub EraseObject()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = True
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForWrite, False, True)
            Dim Pkey As New PromptKeywordOptions("")
            Pkey.Message = vbLf & "Esta Seguro de Borrar ... "
            Pkey.Keywords.Add("Si")
            Pkey.Keywords.Add("No")
            Pkey.Keywords.Default = "Si"
            Pkey.AllowNone = True
            Dim Pr0 As PromptResult = doc.Editor.GetKeywords(Pkey)

            ' Inside this branch the transaction is committed even when no prefix matches, in
            ' which case nothing is erased.
            If Pr0.StringResult = "Si" Then
                Dim hipostePadre As String = ""
                hipostePadre = GetByEnt(BlkRef, "HANDLEP")
                Dim lsPertenecenEstructura As String() = {"MT_SOP", "BT_SOP"}
                If lsPertenecenEstructura.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    ' Supports are erased through DeleteSoporte rather than by a direct Erase, and
                    ' the load diagram is refreshed afterwards when USERI1 is 2.
                    Call DeleteSoporte(BlkRef)
                    Dim UserI1 = Application.GetSystemVariable("USERI1")
                    If UserI1 = 2 Then
                        Call ViewDiagramaCarga("SP")
                    End If
                ElseIf New String() {"BT_ACO"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    Dim HandleL As String = GetByEnt(BlkRef, "HANDLEL")
                    ' HANDLEL holds the handle of the line drawn with this block, parsed as
                    ' hexadecimal. If the value is empty or not hexadecimal, Long.Parse throws
                    ' before anything is erased.
                    Dim LineaObjectID As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleL, NumberStyles.AllowHexSpecifier)), 0)
                    Dim Line1 As Line = tr.GetObject(LineaObjectID, OpenMode.ForWrite, False, True)
                    ' The linked line is erased together with the block, so no line is left
                    ' pointing at a block that is gone.
                    Line1.Erase()
                    BlkRef.Erase()
                    Dim UserI1 = Application.GetSystemVariable("USERI1")
                    If UserI1 = 2 Then
                        Call ViewDiagramaCarga("SP")
                    End If
                ElseIf New String() {"BT_ALU"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    BlkRef.Erase()
                    If Application.GetSystemVariable("USERI1") = 2 Then
                        Call CalCaidaAP()
                    End If
                ElseIf New String() {"BT_PAT", "MT_PAT"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    BlkRef.Erase()
                ElseIf New String() {"BT_CD"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    BlkRef.Erase()
                ElseIf New String() {"BT_RET_I", "MT_RET_I"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    BlkRef.Erase()
                ElseIf New String() {"BT_RET_V", "MT_RET_V"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                    BlkRef.Erase()
                Else
                End If
                tr.Commit()
            Else
                tr.Abort()
            End If
        End Using
    End Sub

    <CommandMethod("ROO")>
    Sub RotateObject()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = True
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim ptRes As PromptPointResult
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForWrite, False, True)
            Dim lsPertenecenEstructura As String() = {"BT_ACO"}
            If lsPertenecenEstructura.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                ' HANDLEP on the picked BT_ACO block gives the parent block, whose position is the
                ' fixed end of the move.
                Dim HandleP As String = GetByHandle(BlkRef.Handle.ToString, "HANDLEP")
                Dim objectId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleP, NumberStyles.AllowHexSpecifier)), 0)
                Dim BlockRefP As BlockReference = tr.GetObject(objectId, OpenMode.ForRead)
                Dim ptOpts As New PromptPointOptions("")
                ptOpts.Message = vbLf & "Precise nueva Posicion: "
                ptOpts.UseBasePoint = True
                ptOpts.BasePoint = BlockRefP.Position
                ptRes = doc.Editor.GetPoint(ptOpts)
                Dim ptRes0 As Point3d = ptRes.Value
                ' Value is read before this status check, but on Cancel the method returns and the
                ' uncommitted transaction is discarded. Other non-OK statuses are not caught here.
                If ptRes.Status = PromptStatus.Cancel Then
                    Return
                End If
                '------------------------
                Dim P1 As Point3d = BlockRefP.Position
                Dim Poste As New Line(P1, ptRes0)
                Dim l As Double = Poste.Length
                Dim a As Double = Poste.Angle
                ' AcomLarga_l caps the distance from the parent, and AcomCorta_l decides which
                ' block variant is used.
                Dim L_Larga As Double = LeerValorPorClave("AcomLarga_l")
                Dim L_Corta As Double = LeerValorPorClave("AcomCorta_l")
                ' Clamps the new position to L_Larga along the same angle. For example, with the
                ' parent at (0,0), a pick at (10,0) and L_Larga = 8, the block goes to (8,0). l
                ' keeps the unclamped 10 for the variant test below.
                If l > L_Larga Then
                    ptRes0 = New Point3d(P1.X + L_Larga * Math.Cos(a), P1.Y + L_Larga * Math.Sin(a), P1.Z)
                End If
                Dim translationVector As Vector3d = BlkRef.Position.GetVectorTo(ptRes0)
                BlkRef.TransformBy(Matrix3d.Displacement(translationVector))
                ' Rotation is set in radians from the parent-to-pick angle, after the
                ' displacement, so the block faces away from its parent.
                BlkRef.Rotation = a
                Dim BloqueNuevo As String = ""
                Dim HandleNuevo As String = ""
                ' Swaps the variant by length: a BT_ACO_L_SM block becomes BT_ACO_C_SM when l <=
                ' L_Corta, and any other BT_ACO block becomes BT_ACO_L_SM when l > L_Corta. In all
                ' other cases BloqueNuevo stays empty and the block is kept as it is.
                If BlkRef.Name = "BT_ACO_L_SM" Then
                    If l <= L_Corta Then
                        BloqueNuevo = "BT_ACO_C_SM"
                    End If
                ElseIf BlkRef.Name <> "BT_ACO_L_SM" Then
                    If l > L_Corta Then
                        BloqueNuevo = "BT_ACO_L_SM"
                    End If
                End If
                If BloqueNuevo <> "" Then
                    HandleNuevo = BlockReferenceReplace(BlkRef.Handle.ToString, BloqueNuevo)
                    ' A replaced block gets color index 7 when its TIPOCARGA is "1F" and 30
                    ' otherwise.
                    Dim Color_Index As Integer = If(GetByHandle(HandleNuevo, "TIPOCARGA").Equals("1F"), 7, 30)
                    AsignarColorABloquePorHandle(HandleNuevo, Color_Index)
                End If
                ' After a replacement the line handle is read from the new block, because that is
                ' where the attributes now are.
                Dim HandleL As String = GetByHandle(If(BloqueNuevo <> "", HandleNuevo, BlkRef.Handle.ToString), "HANDLEL")
                Dim LineaNuevaObjectID As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleL, NumberStyles.AllowHexSpecifier)), 0)
                Dim LineaAcom As Line = tr.GetObject(LineaNuevaObjectID, OpenMode.ForWrite, False, True)
                ' The line starts one drawing unit from the parent along angle a and ends at the
                ' clamped block position. Its start point uses Z = 0, while its end point uses
                ' P1.Z.
                Dim pacom0 As New Point3d(P1.X + Math.Cos(a), P1.Y + Math.Sin(a), 0)
                LineaAcom.StartPoint = pacom0
                LineaAcom.EndPoint = ptRes0
                '--------------------------------------------------------
            ElseIf New String() {"BT_RET", "MT_RET", "MT_PAT", "BT_PAT", "BT_ALU", "BT_CD"}.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Dim ptOpts As New PromptPointOptions("")
                ptOpts.Message = vbLf & "Precise direccion: "
                ptOpts.UseBasePoint = True
                ptOpts.BasePoint = BlkRef.Position
                ptRes = doc.Editor.GetPoint(ptOpts)
                Dim ptRes0 As Point3d = ptRes.Value
                If ptRes.Status = PromptStatus.Cancel Then
                    Return
                End If

                Dim P1 As Point3d = BlkRef.Position
                Dim Poste As New Line(P1, ptRes0)
                Dim Angulo As Double = Poste.Angle
                ' Only the rotation changes here; the block keeps its insertion point.
                BlkRef.Rotation = Angulo
            Else
                MsgBox("No es una entidad de EasyNet")
            End If

            tr.Commit()
        End Using
    End Sub

    <CommandMethod("MOO")>
    Sub MoveObject()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = True
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForWrite, False, True)
            Dim ptRes As PromptPointResult
            Dim ptOpts As New PromptPointOptions("")
            ptOpts.Message = vbLf & "Precise nueva Posicion: "
            ptOpts.UseBasePoint = True
            ptOpts.BasePoint = BlkRef.Position
            ptRes = doc.Editor.GetPoint(ptOpts)
            Dim ptRes0 As Point3d = ptRes.Value
            Dim CentroOnLine As Point3d = ptRes.Value
            If ptRes.Status = PromptStatus.Cancel Then
                Return
            End If
            Dim lsTiposConSoportes As String() = {"MT_SOP", "MT_PD"}
            Dim pertenece As Boolean = lsTiposConSoportes.Any(Function(prefix) BlkRef.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))

            Dim lsPertenecenEstructura As String() = {"BT_SOP", "MT_EMP"}
            If lsPertenecenEstructura.Any(Function(p) BlkRef.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Call MoveSoporte(BlkRef, ptRes0, pertenece)
                'Actualizar el armado si AUTOARMADO esta en 1
                If BlkRef.Name.StartsWith("BT_SOP", StringComparison.OrdinalIgnoreCase) And GetByHandle(BlkRef.Handle.ToString, "AUTOARMADO") = "1" Then
                    UpdateAttByEnt(BlkRef, AutoArmado(BlkRef.Handle.ToString), "ARMADOP")
                    Dim oldHandle As String = GetByEnt(BlkRef, "PREVHANDLE")
                    UpdateAttByHandle(oldHandle, AutoArmado(oldHandle), "ARMADOP")
                End If
            ElseIf lsPertenecenEstructura.Any(Function(p) BlkRef.Name.StartsWith("MT_SOP", StringComparison.OrdinalIgnoreCase)) Then
                Call MoveSoporte(BlkRef, ptRes0, pertenece)
            Else
                MsgBox("Esta entidad no se puede Mover")
            End If
            ' The load diagram is refreshed whenever USERI1 is 2, including after the "cannot
            ' move" message.
            Dim UserI1 = Application.GetSystemVariable("USERI1")
            If UserI1 = 2 Then
                Call ViewDiagramaCarga("SP")
            End If

            tr.Commit()
        End Using
    End Sub

    <CommandMethod("ALI")>
    Sub AlinearCircuito()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe una Estructura: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = False
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        peo = New PromptEntityOptions(vbCrLf & "Designe otra estrucutra: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        Dim per1 As PromptEntityResult = ed.GetEntity(peo)
        If per1.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForRead, False, True)
            Dim BlkRef1 As BlockReference = tr.GetObject(per1.ObjectId, OpenMode.ForRead, False, True)
            ' The two names are concatenated, so only a pair of blocks both named as the SoporteBT
            ' setting is aligned. Any other pair gets the message.
            Dim Piezas As String = BlkRef.Name & BlkRef1.Name
            Select Case Piezas
                Case LeerValorPorClave("SoporteBT") & LeerValorPorClave("SoporteBT")
                    Dim lsTiposConSoportes As String() = {"MT_SOP", "MT_PD"}
                    ' In this case BlkRef.Name is the BT support, so pertenece is always False here.
                    Dim pertenece As Boolean = lsTiposConSoportes.Any(Function(prefix) BlkRef.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))

                    Dim L0 As New Line(BlkRef.Position, BlkRef1.Position)
                    Dim oldHandle As String = GetByEnt(BlkRef, "PREVHANDLE")
                    ' Walks PREVHANDLE links from the first pick until the second pick's handle is
                    ' reached, so the second pick must be reachable from the first through that
                    ' chain. For example, with the chain A→B→C→D and picks A then D, B and C are
                    ' projected onto the segment from A to D, while A and D stay where they are.
                    While oldHandle <> BlkRef1.Handle.ToString
                        Dim objectId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(oldHandle, NumberStyles.AllowHexSpecifier)), 0)
                        Dim BlkRef2 As BlockReference = tr.GetObject(objectId, OpenMode.ForWrite)
                        Dim ptResul = ProyectOnline(L0, BlkRef2.Position)
                        Call MoveSoporte(BlkRef2, ptResul, pertenece)
                        oldHandle = GetByEnt(BlkRef2, "PREVHANDLE")
                    End While
                    Exit Select
                Case Else
                    MsgBox("Esta entidad no se puede Mover")
            End Select
            ' Both voltage-drop recalculations run when USERI1 is 2, even when the pair was
            ' rejected.
            If Application.GetSystemVariable("USERI1") = 2 Then
                Call CalCaidaSP()
                Call CalCaidaAP()
            End If
            tr.Commit()
        End Using
    End Sub

    <CommandMethod("EDC")>
    Sub EditConductor()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim peo As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        peo.SetRejectMessage(vbLf & "La entidad designada no es un bloque")
        peo.AddAllowedClass(GetType(BlockReference), True)
        peo.AllowObjectOnLockedLayer = False
        Dim per As PromptEntityResult = ed.GetEntity(peo)

        If per.Status <> PromptStatus.OK Then Return
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim BlkRef As BlockReference = tr.GetObject(per.ObjectId, OpenMode.ForRead, False, True)
            Select Case BlkRef.Name
                Case LeerValorPorClave("SoporteBT"), LeerValorPorClave("SoporteMT")
                    Dim FrmCon As New FrmConductores
                    Application.ShowModalDialog(FrmCon)
                    ' After FrmConductores closes, HandleBlock is expected to hold a conductor
                    ' type and an integer separated by a space. The integer selects a column of
                    ' row 2 of MxCablesBT, and that value becomes KCON. For example, "X 4" gives
                    ' the type "X" and KCON = MxCablesBT(2, 4).
                    Dim Str As String() = Split(HandleBlock, " ")
                    Dim KCON As String = MxCablesBT(2, CInt(Str(1)))
                    ' The values are propagated to the following blocks first and then written to
                    ' this block. The HCOTA dimension suffix shows the conductor type after a
                    ' space.
                    Call RecorreAdelante(BlkRef.Handle.ToString, Str(0), KCON)
                    '--------------------------------------------------------------------------------------
                    UpdateAttByEnt(BlkRef, Str(0), "TCONDUCTOR")
                    UpdateAttByEnt(BlkRef, KCON, "KSP")
                    Dim HandleCota As String = GetByEnt(BlkRef, "HCOTA")
                    Dim ObjectCotaId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleCota, NumberStyles.AllowHexSpecifier)), 0)
                    Dim AcadDim1 As AlignedDimension = tr.GetObject(ObjectCotaId, OpenMode.ForWrite)
                    AcadDim1.Suffix = " " & Str(0)
                Case Else
            End Select
            Dim UserI1 = Application.GetSystemVariable("USERI1")
            If UserI1 = 2 Then
                Call ViewDiagramaCarga("SP")
            End If
            tr.Commit()
        End Using
    End Sub
    ''' <summary>
    ''' Recursively applies TipoCond and K to every block listed in Hposte's DELHANDLES and to all
    ''' blocks reached from them. Each call starts its own transaction, which nests inside the
    ''' caller's when the call comes from EditConductor.
    ''' </summary>
    Public Shared Sub RecorreAdelante(Hposte As String, TipoCond As String, K As String)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' DELHANDLES is split on "/" and the loop starts at index 1, so the text before the
            ' first slash is skipped. For example, "/1A/2B" visits 1A and 2B. An empty value
            ' splits into one empty element, so the loop does nothing and the recursion ends
            ' there.
            Dim DelHandles As String() = Split(GetByHandle(Hposte, "DELHANDLES"), "/")
            For index = 1 To UBound(DelHandles)
                UpdateAttByHandle(DelHandles(index), TipoCond, "TCONDUCTOR")
                UpdateAttByHandle(DelHandles(index), K, "KSP")
                Dim HandleCota As String = GetByHandle(DelHandles(index), "HCOTA")
                Dim Cota0 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HandleCota, NumberStyles.AllowHexSpecifier)), 0)
                Dim AcadDim As AlignedDimension = tr.GetObject(Cota0, OpenMode.ForWrite)
                AcadDim.Suffix = " " & TipoCond
                ' The recursion is depth first: each child's whole subtree is updated before the
                ' next sibling is reached.
                Call RecorreAdelante(DelHandles(index), TipoCond, K)
            Next
            tr.Commit()
        End Using
    End Sub

End Class
