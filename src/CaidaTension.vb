' Computes load currents and cumulative voltage drops over a network of AutoCAD block references
' (poles, SED blocks and MT_PD design points) and stores the results as block attributes. Blocks
' are linked by handles: PREVHANDLE points one step toward the source and DELHANDLES lists the
' next blocks away from it. Each CalCaida entry point does three things in order. It resets the
' CORRIENTE and ESTADO attributes, then pushes load currents from the circuit ends back toward the
' source, using ESTADO to tell a first visit from a later one. Finally it walks away from the
' source, adding each span's drop to the total inherited from the block before it.
Imports System
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Public Class CaidaTension

    ''' <summary>
    ''' Depth-first recursion from Hsed through its DELHANDLES children. Each child's
    ''' CAIDA&lt;Tipo&gt; is set to its parent's CAIDA&lt;Tipo&gt; plus its own span drop, so the
    ''' value written is the total drop from the starting block. It reads the CORRIENTE&lt;Tipo&gt;
    ''' values, so CorrienteFullSP or CorrienteFullAP must have run first.
    ''' </summary>
    Public Shared Sub CaidaFull(ByVal Hsed As String, ByVal Tipo As String, ByVal v3f As Double, ByVal v1f As Double)
        'Caída de tensión para SED y Acometidas
        Application.SetSystemVariable("LWDISPLAY", 1) 'Habilita visualización de lineas anchas
        ' A block whose DELHANDLES is "0" splits into the single element "0". UBound is then 0, so
        ' the loop does not run, and that is where the recursion stops on each branch.
        Dim DelHands() As String = Split(GetByHandle(Hsed, "DELHANDLES"), "/")
        Dim Vano, AcumCorriente As Double
        For i = 1 To UBound(DelHands) 'Empezamos en 1 porque en 0 siempre hay un /
            Vano = Val(GetByHandle(DelHands(i), "VANO"))
            AcumCorriente = Val(GetByHandle(DelHands(i), "CORRIENTE" & Tipo))
            Dim kcond As Double = Val(GetByHandle(DelHands(i), "K" & Tipo))
            ' The span drop is length times the current the child carries times its conductor
            ' factor, divided by 1000. For example, 35 × 20 × 1.5 / 1000 gives 1.05.
            Dim Delta As Double = Vano * AcumCorriente * kcond / 1000

            ' The parent's CAIDA value, read before the child is processed, is the base for the
            ' sum. At the starting SED it is whatever value that block already holds, because
            ' Limpiar does not reset CAIDA attributes.
            Dim UpDelta As Double = Delta + GetByHandle(Hsed, "CAIDA" & Tipo)
            UpdateAttByHandle(DelHands(i), UpDelta, "CAIDA" & Tipo)
            ' The child's own updated CAIDA becomes the base for its children, so drops accumulate
            ' along each path from the root.
            CaidaFull(DelHands(i), Tipo, v3f, v1f)
        Next
    End Sub

    ''' <summary>
    ''' Recursive walk away from an MT design point or support along DELHANDLES. Each MT_SOP child
    ''' gets the drop of its own span in CAIDASP, computed from CORRIENTESP and KSP. It depends on
    ''' the currents that CorrienteFullMT has just written.
    ''' </summary>
    Public Shared Sub CaidaFullMT(ByVal Hpd As String, ByVal v3f As Double)

        ''Caída de tensión para MT
        Application.SetSystemVariable("LWDISPLAY", 1) 'Habilita visualización de lineas anchas
        Dim DelHands() As String = Split(GetByHandle(Hpd, "DELHANDLES"), "/")
        For i = 1 To UBound(DelHands) 'Empezamos en 1 porque en 0 siempre hay un /
            ' MT supports only: ACC also lists here the first BT support of a circuit from its SED.
            If Not ObtenerNombreBloquePorHandle(DelHands(i)) Like "MT_SOP*" Then Continue For
            Dim Vano As Double = Val(GetByHandle(DelHands(i), "VANO"))
            Dim AcumCorriente As Double = Val(GetByHandle(DelHands(i), "CORRIENTESP"))
            Dim kcond As Double = Val(GetByHandle(DelHands(i), "KSP"))
            Dim Delta As Double = Vano * AcumCorriente * kcond / 1000
            ' Unlike CaidaFull, the parent's value is not added, so CAIDASP holds one span's drop
            ' rather than a running total.
            UpdateAttByHandle(DelHands(i), Delta, "CAIDASP")
            CaidaFullMT(DelHands(i), v3f)
        Next
    End Sub
    ''' <summary>
    ''' Computes the service-connection current in CORRIENTESP for every BT_SOP and MT_SED block.
    ''' Each circuit end sums the loads hung on its own pole, then follows PREVHANDLE toward the
    ''' source and adds its running current to each block on the way. ESTADO must be "0" everywhere
    ''' beforehand, which Limpiar("SP") ensures.
    ''' </summary>
    Public Shared Sub CorrienteFullSP(ByVal V3f As Double, ByVal V1f As Double)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument

        Dim filterList(1) As TypedValue
        filterList(0) = New TypedValue(DxfCode.Start, "INSERT")
        ' The block-name pattern is built by FiltrarPorIniciarCon2Condiciones from the two
        ' prefixes, so SED blocks are selected along with supports.
        filterList(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon2Condiciones("BT_SOP", "MT_SED"))
        Dim SelectFilter As New SelectionFilter(filterList)
        Dim res As PromptSelectionResult = doc.Editor.SelectAll(SelectFilter)
        Dim [Set] As SelectionSet = res.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If res.Status = PromptStatus.OK Then
                For Each objId As SelectedObject In [Set]
                    If Not IsDBNull(objId) Then
                        Dim BlockRef As BlockReference = DirectCast(tr.GetObject(objId.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim DelHand As String = GetByEnt(BlockRef, "DELHANDLES")
                        ' Only circuit ends start an upward walk. Blocks with children get their
                        ' current solely from the walks that pass through them, which keeps each
                        ' load from being counted more than once along a path.
                        If DelHand = "0" Then '---------------------------------------Verifica que no sea fin de circuito
                            Dim AcumCorriente As Double = 0 'Corriente acumulada se define aqui porque al llegar a un SED debe empezar desde el principio
                            Dim Selset2 As SelectionSet = GetAcometidasPorPoste(BlockRef.Handle.ToString)
                            For Each Objid2 In Selset2
                                Dim BlRef2 As BlockReference = tr.GetObject(Objid2.ObjectId, OpenMode.ForRead)
                                Dim CargaW As Double = Val(GetByEnt(BlRef2, "POTENCIA")) 'Carga de la Acometida
                                Dim TipoCarga As String = GetByEnt(BlRef2, "TIPOCARGA").ToUpper 'TIPOCARGA
                                Dim cosphi As Double = Val(GetByEnt(BlRef2, "FP")) 'factor de potencia
                                Dim K As Double = Val(GetByEnt(BlRef2, "FS")) 'Factor de simultaneidad
                                ' Loads with zero or unreadable power, power factor or
                                ' simultaneity factor add nothing, so they cannot cause a division
                                ' by zero.
                                If CargaW = 0 Or cosphi = 0 Or K = 0 Then Continue For
                                Dim It As Double = 0
                                Select Case TipoCarga
                                    Case "1F"
                                        ' A single-phase load draws P·K / (V1f·cosφ): 2000 W with
                                        ' K 1 and cosφ 0.9 at 220 V gives about 10.1 A. A
                                        ' three-phase load divides instead by √3·V3f·cosφ: 10000
                                        ' W, K 0.8, cosφ 0.9 at 380 V gives about 13.5 A. Any
                                        ' other TIPOCARGA is ignored.
                                        It = CargaW * K / (V1f * cosphi)
                                    Case "3F"
                                        It = CargaW * K / (Math.Sqrt(3) * V3f * cosphi)
                                    Case Else
                                        Continue For
                                End Select
                                AcumCorriente += It
                            Next
                            'Grabar Info en SED
                            UpdateAttByEnt(BlockRef, AcumCorriente.ToString, "CORRIENTESP")
                            ' PrevCorrAcum is the current that flows from the block just left into
                            ' the next block upstream.
                            Dim PrevCorrAcum As Double = AcumCorriente
                            Dim PrevHand As String
                            PrevHand = GetByEnt(BlockRef, "PREVHANDLE")
                            Do
                                ' ESTADO "0" means this walk is the first to reach the block, so
                                ' its own loads are added once and ESTADO is set to "1". Later
                                ' walks take the else branch and add only the current they bring.
                                ' For example, branch A brings 10 A to a junction with 5 A of its
                                ' own load, so the junction gets 15 and an upstream block with 2 A
                                ' gets 17. Branch B then brings 7 A, raising the junction to 22
                                ' and the upstream block to 24, which equals 10+5+7+2.
                                If GetByHandle(PrevHand, "ESTADO") = "0" Then 'Si es una conexión Binaria se suman las acometidas
                                    Dim CurrCorrAcum As Double = PrevCorrAcum
                                    Dim It2 As Double = 0
                                    Dim Selset3 As SelectionSet = GetAcometidasPorPoste(PrevHand)
                                    For Each Objid2 In Selset3
                                        Dim BlRef2 As BlockReference = tr.GetObject(Objid2.ObjectId, OpenMode.ForRead)
                                        Dim CargaW As Double = Val(GetByEnt(BlRef2, "POTENCIA")) 'Carga de la Acometida
                                        Dim TipoCarga As String = GetByEnt(BlRef2, "TIPOCARGA").ToUpper 'TIPOCARGA
                                        Dim cosphi As Double = Val(GetByEnt(BlRef2, "FP")) 'factor de potencia
                                        Dim K As Double = Val(GetByEnt(BlRef2, "FS")) 'Factor de simultaneidad
                                        If CargaW = 0 Or cosphi = 0 Or K = 0 Then Continue For
                                        Select Case TipoCarga
                                            Case "1F"
                                                It2 += CargaW * K / (V1f * cosphi)
                                            Case "3F"
                                                It2 += CargaW * K / (Math.Sqrt(3) * V3f * cosphi)
                                            Case Else
                                                Continue For
                                        End Select
                                    Next
                                    CurrCorrAcum += It2
                                    UpdateAttByHandle(PrevHand, CurrCorrAcum, "CORRIENTESP")
                                    UpdateAttByHandle(PrevHand, "1", "ESTADO")
                                    'Preparacion para siguiente iteración
                                    PrevCorrAcum = CurrCorrAcum
                                Else 'Si es conexión ternaria simplemente se suman las corrientes
                                    ' PrevCorrAcum is left unchanged here. Upstream blocks
                                    ' therefore receive only this branch's contribution, because
                                    ' the loads of blocks already visited were carried up on the
                                    ' first pass.
                                    Dim CorrActual As Double = Val(GetByHandle(PrevHand, "CORRIENTESP"))
                                    Dim AcumCorr As Double = CorrActual + PrevCorrAcum
                                    UpdateAttByHandle(PrevHand, AcumCorr, "CORRIENTESP")
                                End If
                                ' The walk ends when PREVHANDLE is "0". Every block on the way
                                ' must therefore chain toward a block whose PREVHANDLE is "0".
                                PrevHand = GetByHandle(PrevHand, "PREVHANDLE")
                            Loop While PrevHand <> "0" '--------------------------------Bucle se detiene cuando llega a una derivación o a un IA
                        End If
                    End If
                Next
            Else
                Application.ShowAlertDialog("No existen estructuras")
            End If
            tr.Commit()
        End Using

    End Sub
    ''' <summary>
    ''' Same upward accumulation as CorrienteFullSP, applied to the luminaires on each pole and
    ''' stored in CORRIENTEAP. Limpiar("AP") must have reset ESTADO first.
    ''' </summary>
    Public Shared Sub CorrienteFullAP(ByVal V3f As Double, ByVal V1f As Double)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument

        Dim filterList(1) As TypedValue
        filterList(0) = New TypedValue(DxfCode.Start, "INSERT")
        filterList(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon2Condiciones("BT_SOP", "MT_SED"))
        Dim SelectFilter As New SelectionFilter(filterList)
        Dim res As PromptSelectionResult = doc.Editor.SelectAll(SelectFilter)
        Dim [Set] As SelectionSet = res.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If res.Status = PromptStatus.OK Then
                For Each objId As SelectedObject In [Set]
                    If Not IsDBNull(objId) Then
                        Dim BlockRef As BlockReference = DirectCast(tr.GetObject(objId.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim DelHand As String = GetByEnt(BlockRef, "DELHANDLES")
                        If DelHand = "0" Then '---------------------------------------Verifica que no sea fin de circuito
                            Dim AcumCorriente As Double = 0 'Corriente acumulada se define aqui porque al llegar a un SED debe empezar desde el principio
                            Dim Selset2 As SelectionSet = GetLuminariasPorPoste(BlockRef.Handle.ToString)
                            For Each Objid2 In Selset2
                                Dim BlRef2 As BlockReference = tr.GetObject(Objid2.ObjectId, OpenMode.ForRead)
                                Dim CargaW As Double = Val(GetByEnt(BlRef2, "POTENCIA")) 'Carga de la luminaria
                                Dim TipoCarga As String = GetByEnt(BlRef2, "TIPOCARGA").ToUpper 'TIPOCARGA
                                Dim cosphi As Double = Val(GetByEnt(BlRef2, "FP")) 'factor de potencia
                                Dim K As Double = Val(GetByEnt(BlRef2, "FS")) 'Factor de simultaneidad
                                If CargaW = 0 Or cosphi = 0 Or K = 0 Then Continue For
                                Dim It As Double = 0
                                Select Case TipoCarga
                                    Case "1F"
                                        It = CargaW * K / (V1f * cosphi)
                                    ' For luminaires the √3·V3f formula is applied to TIPOCARGA
                                    ' "2F". A "3F" luminaire falls into Case Else and adds no
                                    ' current.
                                    Case "2F"
                                        It = CargaW * K / (Math.Sqrt(3) * V3f * cosphi)
                                    Case Else
                                        Continue For
                                End Select
                                AcumCorriente += It
                            Next
                            'Grabar Info en SED
                            UpdateAttByEnt(BlockRef, AcumCorriente.ToString, "CORRIENTEAP")
                            Dim PrevCorrAcum As Double = AcumCorriente
                            Dim PrevHand As String
                            PrevHand = GetByEnt(BlockRef, "PREVHANDLE")
                            Do
                                If GetByHandle(PrevHand, "ESTADO") = "0" Then 'Si es una conexión Binaria se suman las luminarias
                                    Dim CurrCorrAcum As Double = PrevCorrAcum
                                    Dim It2 As Double = 0
                                    Dim Selset3 As SelectionSet = GetLuminariasPorPoste(PrevHand)
                                    For Each Objid2 In Selset3
                                        Dim BlRef2 As BlockReference = tr.GetObject(Objid2.ObjectId, OpenMode.ForRead)
                                        Dim CargaW As Double = Val(GetByEnt(BlRef2, "POTENCIA")) 'Carga de la luminaria
                                        Dim TipoCarga As String = GetByEnt(BlRef2, "TIPOCARGA").ToUpper 'TIPOCARGA
                                        Dim cosphi As Double = Val(GetByEnt(BlRef2, "FP")) 'factor de potencia
                                        Dim K As Double = Val(GetByEnt(BlRef2, "FS")) 'Factor de simultaneidad
                                        If CargaW = 0 Or cosphi = 0 Or K = 0 Then Continue For
                                        Select Case TipoCarga
                                            Case "1F"
                                                It2 += CargaW * K / (V1f * cosphi)
                                            Case "2F"
                                                It2 += CargaW * K / (Math.Sqrt(3) * V3f * cosphi)
                                            Case Else
                                                Continue For
                                        End Select
                                    Next
                                    CurrCorrAcum += It2
                                    UpdateAttByHandle(PrevHand, CurrCorrAcum, "CORRIENTEAP")
                                    UpdateAttByHandle(PrevHand, "1", "ESTADO")
                                    'Preparacion para siguiente iteración
                                    PrevCorrAcum = CurrCorrAcum
                                Else 'Si es conexión ternaria simplemente se suman las corrientes
                                    Dim CorrActual As Double = Val(GetByHandle(PrevHand, "CORRIENTEAP"))
                                    Dim AcumCorr As Double = CorrActual + PrevCorrAcum
                                    UpdateAttByHandle(PrevHand, AcumCorr, "CORRIENTEAP")
                                End If
                                PrevHand = GetByHandle(PrevHand, "PREVHANDLE")
                            Loop While PrevHand <> "0" '--------------------------------Bucle se detiene cuando llega a una derivación o a un IA
                        End If
                    End If
                Next
            Else
                Application.ShowAlertDialog("No existen estructuras")
            End If
            tr.Commit()
        End Using

    End Sub

    ''' <summary>
    ''' MT counterpart of the current pass. Every MT_SED block acts as a source whose current is
    ''' derived from its KVA rating, whatever its DELHANDLES holds. That current is then carried
    ''' along PREVHANDLE into CORRIENTESP of each MT block up to a block whose PREVHANDLE is "0". MT
    ''' supports add no load of their own.
    ''' </summary>
    Public Shared Sub CorrienteFullMT(ByVal v3f As Double)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor

        Dim filterList(1) As TypedValue
        filterList(0) = New TypedValue(DxfCode.Start, "INSERT")
        filterList(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarConNCondiciones({"MT_SOP", "MT_PD", "MT_SED"}))
        Dim SelectFilter As New SelectionFilter(filterList)
        Dim res As PromptSelectionResult = doc.Editor.SelectAll(SelectFilter)
        Dim [Set] As SelectionSet = res.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If res.Status = PromptStatus.OK Then
                For Each objId As SelectedObject In [Set]
                    If objId Is Nothing Then Continue For
                    Dim bt As BlockReference = tr.GetObject(objId.ObjectId, OpenMode.ForRead)
                    If Not bt.Name.StartsWith("MT_SED") Then Continue For
                    Dim Potencia As Double = Val(GetByEnt(bt, "KVA"))
                    Dim cosphi As Double = Val(GetByEnt(bt, "FP"))
                    Dim K As Double = Val(GetByEnt(bt, "FS"))
                    If Potencia = 0 Or cosphi = 0 Or K = 0 Then Continue For

                    ' The kVA rating is converted to VA before division. For example, 100 kVA with
                    ' K 1 and cosφ 0.9 at 10000 V gives 100000 / 15588, about 6.4 A.
                    Dim It As Double = (Potencia * 1000 * K) / (Math.Sqrt(3) * v3f * cosphi)

                    UpdateAttByEnt(bt, It.ToString, "CORRIENTESP")

                    Dim PrevCorrAcum As Double = It
                    Dim PrevHand As String = GetByEnt(bt, "PREVHANDLE")
                    ' The test comes before the body, so a SED whose PREVHANDLE is already "0"
                    ' only gets its own CORRIENTESP.
                    While PrevHand <> "0"
                        Dim Estado As String = GetByHandle(PrevHand, "ESTADO")
                        Dim CorrActual As Double = Val(GetByHandle(PrevHand, "CORRIENTESP"))
                        ' On a first visit the stored value is replaced by the incoming current,
                        ' not added to it. On later visits the incoming current is added, so a
                        ' block fed by two SEDs carries their sum. This relies on LimpiarMT having
                        ' set every ESTADO to "0".
                        If Estado = "0" Then
                            UpdateAttByHandle(PrevHand, PrevCorrAcum, "CORRIENTESP")
                            UpdateAttByHandle(PrevHand, "1", "ESTADO")
                        Else
                            Dim corrAcum As Double = CorrActual + PrevCorrAcum
                            UpdateAttByHandle(PrevHand, corrAcum, "CORRIENTESP")
                        End If
                        PrevHand = GetByHandle(PrevHand, "PREVHANDLE")
                    End While
                Next
            Else
                Application.ShowAlertDialog("No se encontraron bloques de Media Tensión")
            End If
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Zeroes CORRIENTE&lt;Tipo&gt; and ESTADO on every BT_SOP and MT_SED block, so the next
    ''' current pass starts from zero and treats each block as unvisited. CAIDA attributes are left
    ''' as they are.
    ''' </summary>
    Public Shared Sub Limpiar(ByVal Tipo As String)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim filterList(1) As TypedValue
        filterList(0) = New TypedValue(DxfCode.Start, "INSERT")
        filterList(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon2Condiciones("BT_SOP", "MT_SED"))
        Dim SelectFilter As New SelectionFilter(filterList)
        Dim res As PromptSelectionResult = doc.Editor.SelectAll(SelectFilter)
        Dim [Set] As SelectionSet = res.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If res.Status = PromptStatus.OK Then
                For Each objId As SelectedObject In [Set]
                    If Not IsDBNull(objId) Then
                        Dim BlockRef As BlockReference = DirectCast(tr.GetObject(objId.ObjectId, OpenMode.ForRead), BlockReference)
                        UpdateAttByEnt(BlockRef, "0", "CORRIENTE" & Tipo)
                        UpdateAttByEnt(BlockRef, "0", "ESTADO")
                    End If
                Next
            Else
                Application.ShowAlertDialog("No existen estructuras")
            End If
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' MT version of Limpiar: zeroes CORRIENTESP and ESTADO on all MT_SOP, MT_PD and MT_SED blocks.
    ''' It returns before opening a transaction when nothing matches.
    ''' </summary>
    Public Shared Sub LimpiarMT()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim filterList(1) As TypedValue
        filterList(0) = New TypedValue(DxfCode.Start, "INSERT")
        filterList(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarConNCondiciones({"MT_SOP", "MT_PD", "MT_SED"}))
        Dim SelectFilter As New SelectionFilter(filterList)
        Dim res As PromptSelectionResult = ed.SelectAll(SelectFilter)
        If res.Status <> PromptStatus.OK Then
            Application.ShowAlertDialog("No existen estructuras")
            Return
        End If
        Dim ss As SelectionSet = res.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction
            For Each so As SelectedObject In ss
                If so Is Nothing Then Continue For
                Dim bt As BlockReference = tr.GetObject(so.ObjectId, OpenMode.ForRead)
                UpdateAttByEnt(bt, "0", "CORRIENTESP")
                UpdateAttByEnt(bt, "0", "ESTADO")
            Next
            tr.Commit()
        End Using
    End Sub


    ''' <summary>
    ''' Street-lighting drop run, once per MT_SED block. It reads the SED's voltages, recomputes the
    ''' lighting currents for the whole drawing with those voltages, then walks down from that SED.
    ''' The called methods start their own transactions, which nest inside this one.
    ''' </summary>
    Public Shared Sub CalCaidaAP()
        Dim Doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim Filter(1) As TypedValue
        Filter(0) = New TypedValue(DxfCode.Start, "INSERT")
        Filter(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon1Condicion("MT_SED"))
        Dim SelFil As New SelectionFilter(Filter)
        Dim Res As PromptSelectionResult = Doc.Editor.SelectAll(SelFil)
        If Res.Status <> PromptStatus.OK Then
            Application.ShowAlertDialog("No existen estructuras")
            Exit Sub
        End If
        Dim Database As Database = Doc.Database

        Using tr As Transaction = Database.TransactionManager.StartTransaction()

            For Each So As SelectedObject In Res.Value
                If So Is Nothing Then Continue For
                Dim Bt As BlockReference = TryCast(tr.GetObject(So.ObjectId, OpenMode.ForRead), BlockReference)
                If Bt Is Nothing Then Continue For

                'Verificar tensiones
                Dim V3f As Double
                Dim V1f As Double
                Dim Att As AttributeReference
                Dim Coll As AttributeCollection = Bt.AttributeCollection
                For Each ObjID As ObjectId In Coll
                    Att = TryCast(tr.GetObject(ObjID, OpenMode.ForRead), AttributeReference)
                    If Att Is Nothing Then Continue For
                    If Att.Tag.ToUpper.Equals("TENSIONS") Then
                        Dim V As String = Att.TextString
                        Dim Vfs As String() = V.Split(New Char() {CChar("/")})
                        ' A single value such as "220" sets both voltages to it, and an unreadable
                        ' single value falls back to 220 for both.
                        If Vfs.Length = 2 Then
                            ' As in the SP run, "380/220" gives V3f 380 and V1f 220. If there is
                            ' no TENSIONS attribute, or it has more than two parts, both stay at 0.
                            If Not Double.TryParse(Vfs(0), V3f) Then V3f = 220
                            If Not Double.TryParse(Vfs(1), V1f) Then V1f = 220
                        ElseIf Vfs.Length = 1 Then
                            If Double.TryParse(Vfs(0), V1f) Then
                                V3f = V1f
                            Else
                                V3f = 220
                                V1f = 220
                            End If
                        End If
                        Exit For
                    End If
                Next

                ' The order is required. Limpiar resets ESTADO so CorrienteFullAP can tell first
                ' visits apart, and CaidaFull reads the currents that CorrienteFullAP has just
                ' written. Because the reset and current pass cover every block, each SED's
                ' iteration overwrites the currents left by the previous one.
                Limpiar("AP")
                CorrienteFullAP(V3f, V1f)
                CaidaFull(Bt.Handle.ToString, "AP", V3f, V1f)
            Next
            tr.Commit()
        End Using
    End Sub
    ''' <summary>
    ''' Same sequence as CalCaidaAP, run for the service-connection loads with the SP attributes.
    ''' </summary>
    Public Shared Sub CalCaidaSP()
        Dim Doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim Filter(1) As TypedValue
        Filter(0) = New TypedValue(DxfCode.Start, "INSERT")
        Filter(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon1Condicion("MT_SED"))
        Dim SelFil As New SelectionFilter(Filter)
        Dim Res As PromptSelectionResult = Doc.Editor.SelectAll(SelFil)
        If Res.Status <> PromptStatus.OK Then
            Application.ShowAlertDialog("No existen estructuras")
            Exit Sub
        End If
        Dim Database As Database = Doc.Database

        Using tr As Transaction = Database.TransactionManager.StartTransaction()

            For Each So As SelectedObject In Res.Value
                If So Is Nothing Then Continue For
                Dim Bt As BlockReference = TryCast(tr.GetObject(So.ObjectId, OpenMode.ForRead), BlockReference)
                If Bt Is Nothing Then Continue For

                'Verificar tensiones
                Dim V3f As Double
                Dim V1f As Double
                Dim Att As AttributeReference
                Dim Coll As AttributeCollection = Bt.AttributeCollection
                For Each ObjID As ObjectId In Coll
                    Att = TryCast(tr.GetObject(ObjID, OpenMode.ForRead), AttributeReference)
                    If Att Is Nothing Then Continue For
                    If Att.Tag.ToUpper.Equals("TENSIONS") Then
                        Dim V As String = Att.TextString
                        Dim Vfs As String() = V.Split(New Char() {CChar("/")})
                        If Vfs.Length = 2 Then
                            If Not Double.TryParse(Vfs(0), V3f) Then V3f = 220
                            If Not Double.TryParse(Vfs(1), V1f) Then V1f = 220
                        ElseIf Vfs.Length = 1 Then
                            If Double.TryParse(Vfs(0), V1f) Then
                                V3f = V1f
                            Else
                                V3f = 220
                                V1f = 220
                            End If
                        End If
                        Exit For
                    End If
                Next

                Limpiar("SP")
                CorrienteFullSP(V3f, V1f)

                CaidaFull(Bt.Handle.ToString, "SP", V3f, V1f)
            Next
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' MT drop run, once per MT_PD design point. It reads the primary voltage from TENSIONP, with
    ''' 10000 used when the block has no such attribute. It then resets and recomputes all MT
    ''' currents and writes the per-span drops downstream of that point.
    ''' </summary>
    Public Shared Sub CalCaidaMT()
        Dim Doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim Filter(1) As TypedValue
        Filter(0) = New TypedValue(DxfCode.Start, "INSERT")
        Filter(1) = New TypedValue(DxfCode.BlockName, FiltrarPorIniciarCon1Condicion("MT_PD"))
        Dim SelFil As New SelectionFilter(Filter)
        Dim Res As PromptSelectionResult = Doc.Editor.SelectAll(SelFil)
        If Res.Status <> PromptStatus.OK Then
            Application.ShowAlertDialog("No existen puntos de diseño (MT_PD)")
            Exit Sub
        End If
        Dim Database As Database = Doc.Database

        Using tr As Transaction = Database.TransactionManager.StartTransaction()

            For Each So As SelectedObject In Res.Value
                If So Is Nothing Then Continue For
                Dim Bt As BlockReference = TryCast(tr.GetObject(So.ObjectId, OpenMode.ForRead), BlockReference)
                If Bt Is Nothing Then Continue For

                'Verificar tensiones
                Dim Vp As Double = 10000
                Dim Att As AttributeReference
                Dim Coll As AttributeCollection = Bt.AttributeCollection
                For Each ObjID As ObjectId In Coll
                    Att = TryCast(tr.GetObject(ObjID, OpenMode.ForRead), AttributeReference)
                    If Att Is Nothing Then Continue For
                    If Att.Tag.ToUpper = "TENSIONP" Then
                        ' The return value is ignored. A TENSIONP text that cannot be parsed
                        ' therefore leaves Vp at whatever TryParse assigns on failure, not at
                        ' 10000.
                        Double.TryParse(Att.TextString, Vp)
                        Exit For
                    End If
                Next

                ' The reset must come first, because CorrienteFullMT replaces rather than adds on
                ' blocks whose ESTADO is "0".
                LimpiarMT()
                CorrienteFullMT(Vp)

                CaidaFullMT(Bt.Handle.ToString, Vp)
            Next
            tr.Commit()
        End Using
    End Sub

End Class
