' Places network blocks, lines and dimensions in model space through AutoCAD commands, and links
' them to each other by handle strings. Most commands follow the same path: pick an existing
' block, test its name prefix, and read block names and values with LeerValorPorClave. They then
' append a BlockReference plus one AttributeReference per non-constant attribute definition inside
' a transaction, commit, and write cross-reference handles with UpdateAttByEnt or
' UpdateAttByHandle. State passes between commands only through the drawing: attributes such as
' HANDLEP, PREVHANDLE, DELHANDLES, HLINE and HCOTA, and xdata under POSTES_EXTREMOS (HPPOSTE,
' HDPOSTE, TENSION) that ACC writes on span lines and AEE reads back when it splits one. FindKsp
' and FindKap supply the KSP and KAP attribute values from a cable table keyed by conductor name.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core.Application
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

''' <summary>
''' Every command here is an instance method and the class declares no fields, so nothing carries
''' over between invocations except what is written into the drawing.
''' </summary>
Public Class Insertar
    ''' <summary>
    ''' Returns the KSP value for conductor name Tcond. It scans row 1 of the MT or BT cable table
    ''' and returns row 2 of the first matching column. With no match the result stays "0", and with
    ''' no table at all it falls back to one setting shared by every conductor. Example: if
    ''' MxCablesBT(1, 4) equals Tcond, the result is MxCablesBT(2, 4).
    ''' </summary>
    Public Shared Function FindKsp(Tcond As String, LevelTensionMT As Boolean) As String
        ' IIf evaluates both tables before choosing and returns Object, which is assigned to the
        ' two-dimensional array through late binding; the first index is the row and each cable is
        ' a column.
        Dim AllCables(,) As Object = IIf(LevelTensionMT, MxCablesMT, MxCablesBT)
        Dim TempKsp As String = "0"
        ' A table that is Nothing switches to the settings fallback; a table with no columns skips
        ' the loop and leaves "0".
        If Not IsNothing(AllCables) Then
            For i As Integer = 0 To AllCables.GetUpperBound(1)
                ' Only the first column whose row-1 entry equals Tcond is used; Exit For stops
                ' there, so later duplicates are ignored.
                If Tcond = AllCables(1, i) Then
                    TempKsp = AllCables(2, i)
                    Exit For
                End If
            Next
        Else
            ' IIf calls LeerValorPorClave for both keys every time and keeps one; MT gets the KMT
            ' setting, the same key FindKap uses for MT.
            TempKsp = IIf(LevelTensionMT, LeerValorPorClave("KMT"), LeerValorPorClave("KspBT"))
        End If
        Return TempKsp
    End Function
    ''' <summary>
    ''' Same scan as FindKsp, but it returns row 3 of the matching column and the BT fallback key is
    ''' KapBT; an unknown conductor again gives "0".
    ''' </summary>
    Public Shared Function FindKap(Tcond As String, LevelTensionMT As Boolean) As String
        Dim AllCables(,) As Object = IIf(LevelTensionMT, MxCablesMT, MxCablesBT)
        Dim TempKap As String = "0"
        If Not IsNothing(AllCables) Then
            For i As Integer = 0 To AllCables.GetUpperBound(1)
                If Tcond = AllCables(1, i) Then
                    TempKap = AllCables(3, i)
                    Exit For
                End If
            Next
        Else
            TempKap = IIf(LevelTensionMT, LeerValorPorClave("KMT"), LeerValorPorClave("KapBT"))
        End If
        Return TempKap
    End Function

    ''' <summary>
    ''' Comando que inserta un bloque de manera interactiva con el mouse.
    ''' </summary>
    <CommandMethod("AH")>
    Public Sub InsertHitoConJig()
        ' These four setup calls run on every AH invocation, before the active document is read;
        ' AddBlock runs before the block table is checked for MT_PD_1 below.
        ClassEquipos.GuardarDefaultValues()
        ClassEquipos.CrearEstiloCotaEasynet()
        ClassEquipos.CrearCapasEasynet()
        ClassEquipos.AddBlock()
        ' Obtener el documento actual y su base de datos
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' LWDISPLAY set to 1 turns on lineweight display, so the line weights these commands
        ' assign are visible on screen.
        SetSystemVariable("LWDISPLAY", 1)
        ' Iniciar una transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Nombre del bloque a utilizar
            Dim blockName As String = "MT_PD_1"
            ' Read-only is enough here; model space is opened for write only after the jig
            ' succeeds.
            Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            ' Verificar si el bloque existe
            If Not blkTable.Has(blockName) Then
                ' Returning inside the Using disposes the transaction uncommitted, so the drawing
                ' is left unchanged.
                doc.Editor.WriteMessage(vbLf & "El bloque '" & blockName & "' no existe en el dibujo.")
                Return
            End If
            ' Obtener el ObjectId del bloque
            Dim blockId As ObjectId = blkTable(blockName)
            ' Crear una nueva referencia al bloque
            Dim blockRef As New BlockReference(Point3d.Origin, blockId)
            ' The layer is set before the jig runs, so the reference already carries it while
            ' dragged and when appended.
            blockRef.Layer = "Redes_Primarias"
            ' Crear una instancia del Jig personalizado
            Dim jig As New BlockJig(db, blockRef)
            ' Ejecutar el Jig para obtener la inserción interactiva
            If Not jig.Run() Then
                ' Si el usuario cancela, salir
                Return
            End If
            ' Obtener el BlockTableRecord del espacio modelo
            Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            ' Agregar la referencia al bloque al espacio modelo
            blkTableRec.AppendEntity(blockRef)
            ' The reference is appended only after the jig returns True, so a cancelled drag adds
            ' nothing; the position reached in the jig becomes its insertion point.
            tr.AddNewlyCreatedDBObject(blockRef, True)
            ' Obtener el BlockTableRecord del bloque maestro
            Dim blockDefRecord As BlockTableRecord = tr.GetObject(blockId, OpenMode.ForRead)
            ' Agregar atributos si el bloque tiene definiciones de atributos
            If blockDefRecord.HasAttributeDefinitions Then
                ' Iterating a BlockTableRecord yields the ObjectIds of every entity in the
                ' definition. Only non-constant AttributeDefinitions produce references, because
                ' constant ones are displayed from the definition itself.
                For Each attId As ObjectId In blockDefRecord
                    Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                    If attDef IsNot Nothing AndAlso Not attDef.Constant Then
                        Dim attRef As New AttributeReference()
                        ' BlockTransform already includes the position chosen in the jig, which is
                        ' why attributes are built after it; built earlier, they would be placed
                        ' relative to the origin.
                        attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                        If attDef.IsMTextAttributeDefinition Then
                            ' Multiline attribute definitions need this refresh after
                            ' SetAttributeFromBlock so that the reference's MText content follows
                            ' the definition.
                            attRef.UpdateMTextAttribute()
                        End If
                        ' Every attribute starts from the definition's default text; only
                        ' ESTRUCTURA and TENSIONP are rewritten below.
                        attRef.TextString = attDef.TextString
                        blockRef.AttributeCollection.AppendAttribute(attRef)
                        tr.AddNewlyCreatedDBObject(attRef, True)
                    End If
                Next
            End If
            ' The reference has a handle only once it is in the database, so this call must follow
            ' AppendEntity; it passes the block's own handle with tag ESTRUCTURA.
            UpdateAttByEnt(blockRef, blockRef.Handle.ToString, "ESTRUCTURA")
            ' The TENSIONP value comes straight from the V_Sistema setting.
            UpdateAttByEnt(blockRef, LeerValorPorClave("V_Sistema"), "TENSIONP")
            ' Confirmar la transacción
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' ACC draws a run of spans from a picked support: each picked point gets a line, an aligned
    ''' dimension and a new support block, and that block becomes the start of the next span. The
    ''' loop ends when a point prompt is cancelled or TestLicencia returns False. Spans already
    ''' drawn stay, since each is committed on its own.
    ''' </summary>
    <CommandMethod("ACC")>
    Public Sub InsertCircuito()
        ' Seleccionar objetos con el mouse
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        SetSystemVariable("LWDISPLAY", 1)
        ' Any block reference can be picked; the name-prefix test below decides whether the
        ' command continues.
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        ' The True argument asks for an exact class match, so only plain BlockReference objects
        ' pass, not derived classes.
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        ' Blocks on locked layers may be picked because the selected block is only read here.
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim TypeOfPost1 As Object
        Dim Circ As Integer
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' The fourth argument forces the open when the block lies on a locked layer; the block
            ' is only read.
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD"}
            ' TypeOfPost1 chooses MT or BT settings and is True only for MT_SOP and MT_PD names; a
            ' block starting with MT_SED leaves it False. Example: a start block named MT_SED_X
            ' gives TypeOfPost1 False and Poste1Type True, so the span is drawn with BT settings
            ' on Redes_Secundarias while the circuit number is incremented.
            TypeOfPost1 = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            Dim prefixesPoste() As String = {"MT_SED", "MT_SOP", "MT_PD", "BT_SOP"}
            ' Names outside these four prefixes end the command; Exit Sub inside the Using
            ' disposes the read transaction.
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                Poste1Type = Poste1.Name.StartsWith("MT_SED", StringComparison.OrdinalIgnoreCase)
                ' GetByEnt's result is converted to Integer through late binding, so the CIRCUITO
                ' text must be numeric.
                Circ = GetByEnt(Poste1, "CIRCUITO")
                If Poste1Type Then
                    ' Starting from an MT_SED block moves to the next circuit number. CIRCUITO 2
                    ' on the SED gives 3 to the new block, and 3 is written back onto the SED, so
                    ' the next run started from it gets 4.
                    Circ = Circ + 1
                End If
                ' HPoste1 carries the start block's handle out of the transaction; it is advanced
                ' to each new block's handle at the end of every span.
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        ' All choices below follow TypeOfPost1 and stay fixed for the whole run, even when later
        ' blocks have other prefixes.
        Dim TipoTension As String = If(TypeOfPost1, "MT", "BT")
        Dim tipSoporte As String = LeerValorPorClave(If(TypeOfPost1, "SoporteMT", "SoporteBT"))
        Dim tipConductor As String = LeerValorPorClave(If(TypeOfPost1, "ConductorMT", "ConductorBT"))
        Dim tipArmado As String = LeerValorPorClave(If(TypeOfPost1, "ArmadoMT", "ArmadoBT"))
        ' Assigned to LineWeight as an enum value: 30 is LineWeight030 (0.30 mm) and 0 is
        ' LineWeight000.
        Dim StrWidth As Double = If(TypeOfPost1, 30, 0)
        ' In the AutoCAD color index, 5 is blue and 1 is red.
        Dim StrColor As Integer = If(TypeOfPost1, 5, 1)
        Dim LayerRedes As String = If(TypeOfPost1, "Redes_Primarias", "Redes_Secundarias")
        ' Each pass draws one span and commits it; the license check runs before every point
        ' prompt.
        While TestLicencia(db)
            Dim optInsertPoint2 As New PromptPointOptions("")
            optInsertPoint2.Message = vbLf & "Precise el punto final: "
            optInsertPoint2.UseBasePoint = True
            ' The base point draws a rubber-band line from the current start, which moves to the
            ' last inserted block after every span.
            optInsertPoint2.BasePoint = DirectionP1
            Dim selpromptInsertPoint2 As PromptPointResult = doc.Editor.GetPoint(optInsertPoint2)
            If selpromptInsertPoint2.Status = PromptStatus.Cancel Then Exit Sub
            Dim DirectionP2 As Point3d = selpromptInsertPoint2.Value
            Using tr As Transaction = db.TransactionManager.StartTransaction
                Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
                Dim laytable As LayerTable = tr.GetObject(db.LayerTableId, OpenMode.ForRead)
                Dim btrecord As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
                ' The line first runs the full distance between the two insertion points, so
                ' Length below is that distance.
                Dim PostLine As New Line(DirectionP1, DirectionP2)
                ' HPPOSTE and TENSION are written under the POSTES_EXTREMOS application before the
                ' line is appended, and HDPOSTE is added once the new block has a handle. AEE
                ' reads these three values back to find the span's end blocks.
                AddXdataPair(PostLine, "HPPOSTE", HPoste1, tr, db, "POSTES_EXTREMOS")
                AddXdataPair(PostLine, "TENSION", TipoTension, tr, db, "POSTES_EXTREMOS")
                PostLine.SetDatabaseDefaults()
                PostLine.ColorIndex = StrColor
                PostLine.LineWeight = StrWidth
                Dim MidP As New Point3d((DirectionP2.X + DirectionP1.X) / 2, (DirectionP2.Y + DirectionP1.Y) / 2, 0)
                ' Scaling about the midpoint by 1 − 2/Length trims one unit from each end.
                ' Example: points 40 apart give factor 0.95, a 38-unit line with a one-unit gap at
                ' each insertion point. Points 2 units apart or closer give a factor of zero or
                ' below.
                PostLine.TransformBy(Matrix3d.Scaling(1 - 2 / PostLine.Length, MidP))
                PostLine.Layer = LayerRedes
                btrecord.AppendEntity(PostLine)
                tr.AddNewlyCreatedDBObject(PostLine, True)
                ' Available only after AddNewlyCreatedDBObject; it is stored in the new block's
                ' HLINE attribute below.
                Dim HPostLine As String = PostLine.Handle.ToString()
                Dim adim As New AlignedDimension()
                adim.SetDatabaseDefaults()
                ' The dimension measures between the untrimmed points, so it shows the full span
                ' rather than the shortened line; DimLinePoint on P2 keeps the dimension line on
                ' the span itself.
                adim.XLine1Point = DirectionP1
                adim.XLine2Point = DirectionP2
                adim.DimLinePoint = DirectionP2
                ' In dimension text, \X sends what follows below the dimension line, so the
                ' conductor type appears under the measurement.
                adim.Suffix = "\X" & tipConductor
                'Cambiar estilo de cota
                Dim dimtable As DimStyleTable = tr.GetObject(db.DimStyleTableId, OpenMode.ForRead)
                ' Without EASY_DIM, the style set by SetDatabaseDefaults stays.
                If dimtable.Has("EASY_DIM") Then
                    adim.DimensionStyle = dimtable("EASY_DIM")
                End If
                ' Measurement here is the P1–P2 distance. Example: P1 (0,0) and P2 (30,40) give
                ' 50, which becomes the new block's VANO text.
                Dim PostLineVano As Double = adim.Measurement
                adim.Layer = LayerRedes
                btrecord.AppendEntity(adim)
                tr.AddNewlyCreatedDBObject(adim, True)
                Dim HLineVano As String = adim.Handle.ToString()
                Dim PostBlock As BlockReference
                ' tipSoporte must name a block definition already in the drawing; the indexer is
                ' used without a Has check.
                Dim BlockRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(tipSoporte), OpenMode.ForRead, False), BlockTableRecord)
                ' The new support goes at the picked point itself, the far end of the span.
                PostBlock = New BlockReference(DirectionP2, BlockRecord.ObjectId)
                PostBlock.Layer = LayerRedes
                btrecord.AppendEntity(PostBlock)
                ' Appended before its attributes are built, so PostBlock.Handle exists for
                ' ESTRUCTURA.
                tr.AddNewlyCreatedDBObject(PostBlock, True)
                If BlockRecord.HasAttributeDefinitions Then
                    For Each attId As ObjectId In BlockRecord
                        Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                        Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                        If attDef IsNot Nothing AndAlso Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, PostBlock.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            ' Each tag receives a value for this span: circuit, own handle,
                            ' armado, conductor type, span length, cable factors, and the handles
                            ' of the dimension and line just created. Any other tag keeps its
                            ' default.
                            Select Case attDef.Tag
                                Case "CIRCUITO"
                                    attRef.TextString = Circ.ToString
                                Case "ESTRUCTURA"
                                    attRef.TextString = PostBlock.Handle.ToString
                                Case "ARMADOP"
                                    attRef.TextString = tipArmado
                                Case "TCONDUCTOR"
                                    attRef.TextString = tipConductor
                                Case "VANO"
                                    ' The Double span length is turned into text through late
                                    ' binding, using the current culture's number format.
                                    attRef.TextString = PostLineVano
                                Case "KSP"
                                    ' TypeOfPost1 selects the cable table, so a run started at an
                                    ' MT_SED block looks the conductor up in the BT table.
                                    attRef.TextString = FindKsp(tipConductor, TypeOfPost1)
                                Case "KAP"
                                    attRef.TextString = FindKap(tipConductor, TypeOfPost1)
                                Case "HCOTA"
                                    attRef.TextString = HLineVano
                                Case "HLINE"
                                    attRef.TextString = HPostLine
                                Case Else
                                    attRef.TextString = attDef.TextString
                            End Select
                            PostBlock.AttributeCollection.AppendAttribute(attRef)
                            tr.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    Next
                End If
                ' Completes the line's xdata with the handle of the block at its far end.
                AddXdataPair(PostLine, "HDPOSTE", PostBlock.Handle.ToString(), tr, db, "POSTES_EXTREMOS")
                ' AutoCAD color index 4 is cyan.
                PostBlock.ColorIndex = 4
                Dim HPost2 As String = PostBlock.Handle.ToString()
                Dim HPost1 As String = HPoste1
                ' PREVHANDLE links each new block back to the block the span came from, so a run
                ' forms a chain that can be followed backwards.
                UpdateAttByEnt(PostBlock, HPost1, "PREVHANDLE")
                ' DELHANDLES of the previous block gets "/" and the new handle appended. Example:
                ' the text "/1A2" with new handle 2B3 becomes "/1A2/2B3"; every span leaving that
                ' block adds one segment.
                Dim HPostNext As String = GetByHandle(HPost1, "DELHANDLES") & "/" & HPost2
                UpdateAttByHandle(HPost1, HPostNext, "DELHANDLES")
                ' For an MT_SED start, HANDLEP holds the handle of the support the SED was placed
                ' on by ASS, and that support's DELHANDLES also receives the new handle. The
                ' incremented circuit number goes back onto the SED.
                If Poste1Type Then
                    Dim HSED As Object = GetByHandle(HPost1, "HANDLEP")
                    HPostNext = GetByHandle(HSED, "DELHANDLES") & "/" & HPost2
                    UpdateAttByHandle(HSED, HPostNext, "DELHANDLES")
                    UpdateAttByEnt(Poste1, Circ, "CIRCUITO")
                End If
                ' Recomputed from the new block, which becomes the start of the next span; Circ is
                ' not incremented again.
                Poste1Type = PostBlock.Name.StartsWith("MT_SED", StringComparison.OrdinalIgnoreCase)
                ' Only BT runs recompute ARMADOP, for both ends of the span, and only after this
                ' span's PREVHANDLE and DELHANDLES updates have been written.
                If Not TypeOfPost1 Then
                    UpdateAttByEnt(PostBlock, AutoArmado(HPost2), "ARMADOP")
                    UpdateAttByHandle(HPost1, AutoArmado(HPost1), "ARMADOP")
                End If
                ' Advancing the start point and handle makes the next span begin at the block just
                ' inserted.
                DirectionP1 = DirectionP2
                HPoste1 = HPost2
                ' Each span commits separately, so cancelling a later prompt keeps the spans
                ' already drawn.
                tr.Commit()
            End Using
        End While
    End Sub

    ''' <summary>
    ''' Inserta Bloque de Sed
    ''' </summary>
    <CommandMethod("ASS")>
    Public Sub InsertSed()
        ' ASS places the block named by SED_tipo at the picked MT support's insertion point, fills
        ' its attributes from the SED_* settings and links it both ways with that support.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            ' Includes MT_SED, so picking an existing SED also gives Redes_Primarias.
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            ' BT_SOP is not accepted here. Every name that passes also matches prefixesMT, so the
            ' layer below always resolves to Redes_Primarias.
            Dim prefixesPoste() As String = {"MT_SED", "MT_SOP", "MT_PD"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        ' Rotation is fixed at 0; no direction is asked for.
        Dim Rotacion = 0.0
        Using trans As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques
            Dim blkTable As BlockTable = trans.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim blkTableRec As BlockTableRecord = trans.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            Dim SED_tipo As String = LeerValorPorClave("SED_tipo")
            Dim SED_Config As String = LeerValorPorClave("SED_Config")
            ' SED_KVA, SED_FP and SED_FS are converted to Double through late binding, so those
            ' settings must hold numbers; the Doubles are turned back into text when assigned to
            ' attributes.
            Dim SED_KVA As Double = LeerValorPorClave("SED_KVA")
            Dim SED_VP As String = LeerValorPorClave("SED_VP")
            Dim SED_VS As String = LeerValorPorClave("SED_VS")
            Dim SED_FP As Double = LeerValorPorClave("SED_FP")
            Dim SED_FS As Double = LeerValorPorClave("SED_FS")
            ' Conductor and armado come from the BT settings, and KSP/KAP are looked up with
            ' False, so these attributes use the BT table.
            Dim tipConductor As String = LeerValorPorClave("ConductorBT")
            Dim tipArmado As String = LeerValorPorClave("ArmadoBT")
            ' SED_tipo must name a block definition present in the drawing.
            Dim blockDefRecord As BlockTableRecord = DirectCast(trans.GetObject(blkTable(SED_tipo), OpenMode.ForRead, False), BlockTableRecord)
            ' Inserted at the support's own insertion point, so the SED sits on the support.
            Dim blockRef As New BlockReference(DirectionP1, blockDefRecord.ObjectId)
            ' Establecer la rotación del bloque
            blockRef.Rotation = Rotacion
            ' Asignar la capa de redes
            blockRef.Layer = LayerRedes
            ' Agregar el bloque al espacio del modelo
            blkTableRec.AppendEntity(blockRef)
            trans.AddNewlyCreatedDBObject(blockRef, True)
            ' Agregar atributos si el bloque los tiene
            If blockDefRecord.HasAttributeDefinitions Then
                For Each attId As ObjectId In blockDefRecord
                    Dim obj As DBObject = trans.GetObject(attId, OpenMode.ForRead, False)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                    If attDef IsNot Nothing Then
                        If Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            Select Case attDef.Tag
                                Case "ESTRUCTURA"
                                    attRef.TextString = blockRef.Handle.ToString()
                                Case "ARMADOP"
                                    attRef.TextString = tipArmado
                                Case "SED"
                                    attRef.TextString = SED_Config
                                Case "KVA"
                                    attRef.TextString = SED_KVA
                                Case "TENSIONP"
                                    attRef.TextString = SED_VP
                                Case "TENSIONS"
                                    attRef.TextString = SED_VS
                                Case "FP"
                                    attRef.TextString = SED_FP
                                Case "FS"
                                    attRef.TextString = SED_FS
                                Case "TCONDUCTOR"
                                    attRef.TextString = tipConductor
                                Case "VANO"
                                    ' VANO gets the fixed value 5, converted to text.
                                    attRef.TextString = 5
                                Case "KSP"
                                    attRef.TextString = FindKsp(tipConductor, False)
                                Case "KAP"
                                    attRef.TextString = FindKap(tipConductor, False)
                                Case Else
                                    attRef.TextString = attDef.TextString
                            End Select
                            blockRef.AttributeCollection.AppendAttribute(attRef)
                            trans.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    End If
                Next
            End If
            ' Committed before the four updates below, so they receive a block that is already in
            ' the drawing.
            trans.Commit()
            ' The support's SED attribute gets the new block's handle, and the SED's HANDLEP and
            ' PREVHANDLE get the support's handle. ACC reads HANDLEP from an MT_SED start to reach
            ' this support.
            UpdateAttByHandle(HPoste1, blockRef.Handle.ToString(), "SED")
            UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
            UpdateAttByEnt(blockRef, HPoste1, "PREVHANDLE")
            ' Writes the same handle that the attribute loop already put into ESTRUCTURA.
            UpdateAttByEnt(blockRef, blockRef.Handle.ToString(), "ESTRUCTURA")
        End Using
    End Sub
    ' Function to insert a Pat
    ''' <summary>
    ''' Inserta el bloque de la patilla en el poste.
    ''' </summary>
    <CommandMethod("ATP")>
    Public Sub InsertPat()
        ' ATP inserts a pat block at the picked support's insertion point, rotated toward a second
        ' point, and stores the support's handle in its HANDLEP attribute.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            ' True for any MT prefix, including MT_SED, which selects PatMT and Redes_Primarias;
            ' otherwise PatBT and Redes_Secundarias are used.
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            ' All four support prefixes are accepted; any other block name ends the command.
            Dim prefixesPoste() As String = {"MT_SED", "MT_SOP", "BT_SOP", "MT_PD"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        Dim TipoPat As String = LeerValorPorClave(If(Poste1Type, "PatMT", "PatBT"))
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        Dim optInsertPoint As New PromptPointOptions("")
        optInsertPoint.Message = vbLf & "Precise el punto final: "
        optInsertPoint.UseBasePoint = True
        optInsertPoint.BasePoint = DirectionP1
        Dim selpromptInsertPoint As PromptPointResult = doc.Editor.GetPoint(optInsertPoint)
        If selpromptInsertPoint.Status = PromptStatus.Cancel Then Exit Sub
        Dim DirectionP2 As Point3d = selpromptInsertPoint.Value
        ' Crear una nueva línea para calcular el ángulo
        Dim linea As New Line(DirectionP1, DirectionP2)
        ' Line.Angle is measured in the XY plane from the X axis, in radians. Example: P1 (0,0) to
        ' P2 (0,5) gives about 1.5708, a quarter turn.
        Dim Rotacion0 As Double = linea.Angle
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques
            Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            ' TipoPat must name a block definition present in the drawing.
            Dim blockDefRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(TipoPat), OpenMode.ForRead, False), BlockTableRecord)
            ' Inserted at the support's insertion point; only the rotation follows the picked
            ' point.
            Dim blockRef As New BlockReference(DirectionP1, blockDefRecord.ObjectId)
            ' Establecer la rotación del bloque
            blockRef.Rotation = Rotacion0
            ' Asignar la capa de redes
            blockRef.Layer = LayerRedes
            ' Agregar el bloque al espacio del modelo
            blkTableRec.AppendEntity(blockRef)
            tr.AddNewlyCreatedDBObject(blockRef, True)
            ' Agregar atributos si el bloque los tiene
            If blockDefRecord.HasAttributeDefinitions Then
                For Each attId As ObjectId In blockDefRecord
                    Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                    If attDef IsNot Nothing Then
                        If Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            ' No tag is handled specially, so every attribute keeps its definition
                            ' default.
                            attRef.TextString = attDef.TextString
                            blockRef.AttributeCollection.AppendAttribute(attRef)
                            tr.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    End If
                Next
            End If
            tr.Commit()
            ' The HANDLEP link is written after the commit, using the committed reference.
            UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
        End Using
    End Sub

    ''' <summary>
    ''' Inserta el bloque de la caja de distribuccion.
    ''' </summary>
    <CommandMethod("ACD")>
    Public Sub InsertCaja()
        ' ACD inserts the block named by the Caja setting at a BT_SOP support, rotated toward a
        ' picked point. It links the block back by HANDLEP and writes the block name into the
        ' support's CAJA attribute.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            ' Only BT_SOP names pass, and none of them can start with an MT prefix, so Poste1Type
            ' is always False past this point and the layer is Redes_Secundarias.
            Dim prefixesPoste() As String = {"BT_SOP"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        Dim optInsertPoint As New PromptPointOptions("")
        optInsertPoint.Message = vbLf & "Precise el punto final: "
        optInsertPoint.UseBasePoint = True
        optInsertPoint.BasePoint = DirectionP1
        Dim selpromptInsertPoint As PromptPointResult = doc.Editor.GetPoint(optInsertPoint)
        If selpromptInsertPoint.Status = PromptStatus.Cancel Then Exit Sub
        Dim DirectionP2 As Point3d = selpromptInsertPoint.Value
        ' Crear una nueva línea para calcular el ángulo
        Dim linea As New Line(DirectionP1, DirectionP2)
        Dim Rotacion0 As Double = linea.Angle
        ' Read before the transaction because the same name is also written to the support after
        ' the transaction ends.
        Dim BloqCaja As String = LeerValorPorClave("Caja")
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques
            Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            Dim blockDefRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(BloqCaja), OpenMode.ForRead, False), BlockTableRecord)
            Dim blockRef As New BlockReference(DirectionP1, blockDefRecord.ObjectId)
            ' Establecer la rotación del bloque
            blockRef.Rotation = Rotacion0
            ' Asignar la capa de redes
            blockRef.Layer = LayerRedes
            ' Agregar el bloque al espacio del modelo
            blkTableRec.AppendEntity(blockRef)
            tr.AddNewlyCreatedDBObject(blockRef, True)
            ' Agregar atributos si el bloque los tiene
            If blockDefRecord.HasAttributeDefinitions Then
                For Each attId As ObjectId In blockDefRecord
                    Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                    If attDef IsNot Nothing Then
                        If Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            attRef.TextString = attDef.TextString
                            blockRef.AttributeCollection.AppendAttribute(attRef)
                            tr.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    End If
                Next
            End If
            tr.Commit()
            UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
        End Using
        ' CAJA receives the block name, not a handle, and is written after the Using block has
        ' closed.
        UpdateAttByHandle(HPoste1, BloqCaja, "CAJA")
    End Sub

    ''' <summary>
    ''' Inserta el bloque de la Luminaria.
    ''' </summary>
    <CommandMethod("ALU")>
    Public Sub InsertLuminaria()
        ' ALU inserts luminaire blocks at an MT_SED or BT_SOP block, one per picked point, each
        ' rotated toward its point. The loop repeats until a point prompt is cancelled.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            ' Only MT_SED and BT_SOP are accepted; MT_SED makes Poste1Type True and the layer
            ' Redes_Primarias.
            Dim prefixesPoste() As String = {"MT_SED", "BT_SOP"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        Dim BloqLuminaria As String = LeerValorPorClave("Luminaria")
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        ' Every pass reuses the same base point, so all luminaires share the support's insertion
        ' point and differ only in rotation.
        While True
            Dim pointOptions As New PromptPointOptions("")
            pointOptions.Message = vbLf & "Precise el punto final: "
            pointOptions.UseBasePoint = True
            pointOptions.BasePoint = DirectionP1
            Dim pointResult As PromptPointResult = doc.Editor.GetPoint(pointOptions)
            If pointResult.Status = PromptStatus.Cancel Then Exit Sub
            Dim DirectionP2 As Point3d = pointResult.Value
            ' Crear una nueva línea para calcular el ángulo
            Dim linea As New Line(DirectionP1, DirectionP2)
            Dim Rotacion0 As Double = linea.Angle
            Using tr As Transaction = db.TransactionManager.StartTransaction()
                ' Abrir la tabla de bloques
                Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
                Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
                Dim blockDefRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(BloqLuminaria), OpenMode.ForRead, False), BlockTableRecord)
                Dim blockRef As New BlockReference(DirectionP1, blockDefRecord.ObjectId)
                ' Establecer la rotación del bloque
                blockRef.Rotation = Rotacion0
                ' Asignar la capa de redes
                blockRef.Layer = LayerRedes
                ' Agregar el bloque al espacio del modelo
                blkTableRec.AppendEntity(blockRef)
                tr.AddNewlyCreatedDBObject(blockRef, True)
                ' Agregar atributos si el bloque los tiene
                If blockDefRecord.HasAttributeDefinitions Then
                    Dim attId As ObjectId
                    For Each attId In blockDefRecord
                        Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                        Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                        If attDef IsNot Nothing Then
                            If Not attDef.Constant Then
                                Dim attRef As New AttributeReference()
                                attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                                If attDef.IsMTextAttributeDefinition Then
                                    attRef.UpdateMTextAttribute()
                                End If
                                ' Four tags come from the *_ALU settings; other tags keep their
                                ' defaults.
                                Select Case attDef.Tag
                                    Case "TIPOCARGA"
                                        attRef.TextString = LeerValorPorClave("TC_ALU")
                                    Case "POTENCIA"
                                        attRef.TextString = LeerValorPorClave("PW_ALU")
                                    Case "FP"
                                        attRef.TextString = LeerValorPorClave("FP_ALU")
                                    Case "FS"
                                        attRef.TextString = LeerValorPorClave("FS_ALU")
                                    Case Else
                                        attRef.TextString = attDef.TextString
                                End Select
                                blockRef.AttributeCollection.AppendAttribute(attRef)
                                tr.AddNewlyCreatedDBObject(attRef, True)
                            End If
                        End If
                    Next
                End If
                ' Each luminaire commits on its own and then gets HANDLEP set to the support's
                ' handle.
                tr.Commit()
                UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
            End Using
            ' USERI1 is a user integer system variable. When it is 2, ViewDiagramaCarga runs with
            ' "AP" after each insertion; 1 or any other value does nothing extra.
            Dim TipoSistema As Object = GetSystemVariable("USERI1")
            If TipoSistema = 2 Then
                Herramientas.ViewDiagramaCarga("AP")
            ElseIf TipoSistema = 1 Then
            End If
        End While
    End Sub

    ''' <summary>
    ''' Inserta el bloque de la Acometida.
    ''' </summary>
    <CommandMethod("ACO")>
    Public Sub InsertAcometida()
        ' ACO draws service drops from a BT_SOP support. For each picked point it adds a line and
        ' a drop block whose type and reach depend on the distance, links both to the support, and
        ' loops until a point prompt is cancelled.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            ' Only BT_SOP is accepted, so Poste1Type is always False and the layer is always
            ' Redes_Secundarias.
            Dim prefixesPoste() As String = {"BT_SOP"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        While True
            Dim pointOptions As New PromptPointOptions("")
            pointOptions.Message = vbLf & "Precise direccion: "
            pointOptions.UseBasePoint = True
            pointOptions.BasePoint = DirectionP1
            Dim pointResult As PromptPointResult = doc.Editor.GetPoint(pointOptions)
            If pointResult.Status = PromptStatus.Cancel Then Exit Sub
            Dim DirectionP2 As Point3d = pointResult.Value
            Using tr As Transaction = db.TransactionManager.StartTransaction()
                Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
                ' Crear una nueva línea para calcular el ángulo
                Dim linea As New Line(DirectionP1, DirectionP2)
                Dim Rotacion0 As Double = linea.Angle
                ' Distance from the support to the picked point, taken before any clamping.
                Dim DistancePoints As Double = linea.Length
                Dim BloqAcometida As String = ""
                ' The two length limits are settings converted to Double, so they must be numeric.
                Dim AcomLarga As Double = LeerValorPorClave("AcomLarga_l")
                Dim AcomCorta As Double = LeerValorPorClave("AcomCorta_l")
                ' Distance decides the block: up to AcomCorta_l the short block is used, and
                ' beyond it the long block. Beyond AcomLarga_l the point is also pulled back along
                ' the same direction to that length. Example: with limits 10 and 30, a pick 45
                ' away places the long block 30 units out, and a pick 8 away places the short
                ' block where it was picked.
                If DistancePoints > AcomCorta Then
                    BloqAcometida = LeerValorPorClave("AcomLarga")
                    If DistancePoints > AcomLarga Then
                        ' Rebuilds P2 at distance AcomLarga from the support along Rotacion0,
                        ' keeping the picked Z.
                        DirectionP2 = New Point3d(DirectionP1.Coordinate(0) + (AcomLarga * System.Math.Cos(Rotacion0)), DirectionP1.Coordinate(1) + (AcomLarga * System.Math.Sin(Rotacion0)), DirectionP2.Z)
                    End If
                Else
                    BloqAcometida = LeerValorPorClave("AcomCorta")
                End If
                ' One unit from the support toward the pick, so the drop line starts just clear of
                ' the support, as ACC spans do; its Z is 0.
                Dim DirectionP3 As New Point3d(DirectionP1.Coordinate(0) + System.Math.Cos(Rotacion0), DirectionP1.Coordinate(1) + System.Math.Sin(Rotacion0), 0)
                Dim lineAco As New Line(DirectionP3, DirectionP2)
                lineAco.SetDatabaseDefaults()
                ' Color index 3 is green.
                lineAco.ColorIndex = 3
                lineAco.Layer = LayerRedes
                Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
                blkTableRec.AppendEntity(lineAco)
                tr.AddNewlyCreatedDBObject(lineAco, True)
                ' Kept so it can be written into the block's HANDLEL attribute after the commit.
                Dim HAco As String = lineAco.Handle.ToString()
                Dim blockDefRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(BloqAcometida), OpenMode.ForRead, False), BlockTableRecord)
                ' The block goes at the line's far end, which is the clamped point when the pick
                ' was beyond AcomLarga_l.
                Dim blockRef As New BlockReference(DirectionP2, blockDefRecord.ObjectId)
                blockRef.Layer = LayerRedes
                blockRef.Rotation = Rotacion0
                ' Color 7 only when TC_ACO equals "1F" exactly, since Equals is case-sensitive;
                ' otherwise color 30.
                blockRef.ColorIndex = If(LeerValorPorClave("TC_ACO").Equals("1F"), 7, 30)
                blkTableRec.AppendEntity(blockRef)
                tr.AddNewlyCreatedDBObject(blockRef, True)
                ' Agregar atributos si el bloque los tiene
                If blockDefRecord.HasAttributeDefinitions Then
                    Dim attId As ObjectId
                    For Each attId In blockDefRecord
                        Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                        Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)
                        If attDef IsNot Nothing Then
                            If Not attDef.Constant Then
                                Dim attRef As New AttributeReference()
                                attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                                If attDef.IsMTextAttributeDefinition Then
                                    attRef.UpdateMTextAttribute()
                                End If
                                Select Case attDef.Tag
                                    Case "TIPOCARGA"
                                        attRef.TextString = LeerValorPorClave("TC_ACO")
                                    Case "POTENCIA"
                                        attRef.TextString = LeerValorPorClave("PW_ACO")
                                    Case "FP"
                                        attRef.TextString = LeerValorPorClave("FP_ACO")
                                    Case "FS"
                                        attRef.TextString = LeerValorPorClave("FS_ACO")
                                    Case Else
                                        attRef.TextString = attDef.TextString
                                End Select
                                blockRef.AttributeCollection.AppendAttribute(attRef)
                                tr.AddNewlyCreatedDBObject(attRef, True)
                            End If
                        End If
                    Next
                End If
                tr.Commit()
                ' HANDLEP and HANDLEL are written after the commit, linking the drop block to its
                ' support and to its line.
                UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
                UpdateAttByEnt(blockRef, HAco, "HANDLEL")
            End Using
            ' The same USERI1 switch as in ALU, here passing "SP".
            Dim TipoSistema As Object = GetSystemVariable("USERI1")
            If TipoSistema = 2 Then
                Herramientas.ViewDiagramaCarga("SP")
            ElseIf TipoSistema = 1 Then
            End If
        End While
    End Sub

    ''' <summary>
    ''' Inserta el bloque del murete en una acometida.
    ''' </summary>
    <CommandMethod("AMU")>
    Public Sub InsertMurete()
        ' AMU places the Murete block on a picked drop block, copying its insertion point,
        ' rotation and layer, and records on it both the drop's pole handle and the drop's own
        ' handle. Every check runs before anything is written.
        Dim doc = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db = doc.Database
        Dim ed = doc.Editor

        ' Seleccionar acometida
        Dim pEntAco As New PromptEntityOptions("" &
                               Chr(10) & "Seleccione una acometida:")
        pEntAco.SetRejectMessage("" &
                                Chr(10) & "❌ Solo se permiten bloques.")
        pEntAco.AddAllowedClass(GetType(BlockReference), True)
        pEntAco.AllowObjectOnLockedLayer = True
        Dim EntAco = ed.GetEntity(pEntAco)

        ' Any status other than OK ends the command, not only Cancel.
        If EntAco.Status <> PromptStatus.OK Then Exit Sub

        Using tr = db.TransactionManager.StartTransaction
            Dim BlAco As BlockReference = tr.GetObject(EntAco.ObjectId, OpenMode.ForRead)
            Dim Pt_BlAco As Point3d = BlAco.Position
            Dim RotBlAco As Double = BlAco.Rotation
            ' Buscar handle del poste desde el atributo HANDLEP del bloque
            Dim handlePoste As String = GetByEnt(BlAco, "HANDLEP")
            ' "-" counts as an empty HANDLEP, as blank text does, and "0" is what GetByEnt gives for a
            ' block without that attribute. The murete needs a drop that is
            ' already tied to a pole, and leaving here discards the transaction without changes.
            If String.IsNullOrWhiteSpace(handlePoste) OrElse handlePoste = "-" OrElse handlePoste = "0" Then
                ed.WriteMessage("" &
                               Chr(10) & "❌ El bloque seleccionado no contiene el atributo HANDLEP.")
                Exit Sub
            End If
            ' The block name comes from the Murete setting; a blank value means it is not
            ' configured.
            Dim BloqMurete As String = LeerValorPorClave("Murete")
            If String.IsNullOrWhiteSpace(BloqMurete) Then
                ed.WriteMessage("" &
                               Chr(10) & "❌ No se ha definido el bloque por defecto para muretes.")
                Exit Sub
            End If
            Dim bt As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            ' Checked with Has before the indexer, so a missing definition produces a message
            ' instead of an error.
            If Not bt.Has(BloqMurete) Then
                ed.WriteMessage("" &
                               Chr(10) & $"❌ El bloque '{BloqMurete}' no está cargado en el dibujo.")
                Exit Sub
            End If
            Dim ms As BlockTableRecord = tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            Dim btr As BlockTableRecord = tr.GetObject(bt(BloqMurete), OpenMode.ForRead)
            ' Crear nuevo bloque en la posición de la acometida
            Dim blRef As New BlockReference(Pt_BlAco, btr.ObjectId)
            blRef.Rotation = RotBlAco
            ' Takes the drop block's layer rather than a network layer.
            blRef.Layer = BlAco.Layer
            ms.AppendEntity(blRef)
            tr.AddNewlyCreatedDBObject(blRef, True)
            ' Asignar atributos si existen en la definición del bloque
            If btr.HasAttributeDefinitions Then
                For Each attId As ObjectId In btr
                    Dim attDef As AttributeDefinition = TryCast(tr.GetObject(attId, OpenMode.ForRead), AttributeDefinition)
                    If attDef IsNot Nothing AndAlso Not attDef.Constant Then
                        Dim attRef As New AttributeReference()
                        attRef.SetAttributeFromBlock(attDef, blRef.BlockTransform)
                        ' Tags are upper-cased before matching, so lower-case HANDLEP or HANDLEA
                        ' in the definition still match.
                        Select Case attDef.Tag.ToUpper()
                            Case "HANDLEP"
                                ' HANDLEP is copied from the drop, so the murete points to the
                                ' same pole; HANDLEA points to the drop itself.
                                attRef.TextString = handlePoste
                            Case "HANDLEA"
                                attRef.TextString = BlAco.Handle.ToString()
                            Case Else
                                attRef.TextString = attDef.TextString
                        End Select
                        blRef.AttributeCollection.AppendAttribute(attRef)
                        tr.AddNewlyCreatedDBObject(attRef, True)
                    End If
                Next
            End If
            ' One commit covers the block and its attributes; each early Exit Sub above leaves the
            ' transaction uncommitted.
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Inserta el bloque de la Retenida a un poste.
    ''' </summary>
    <CommandMethod("ARR")>
    Public Sub InsertRetenida()
        ' ARR inserts a retenida block at a picked support. It is rotated either toward a picked
        ' point or along the line whose handle is in the support's HLINE attribute.
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        ' Seleccionar objetos con el mouse
        Dim optSelPoste As New PromptEntityOptions(vbCrLf & "Designe un Objecto: ")
        Dim MsgError As String = vbLf & "La entidad designada no es un bloque"
        optSelPoste.SetRejectMessage(MsgError)
        optSelPoste.AddAllowedClass(GetType(BlockReference), True)
        optSelPoste.AllowObjectOnLockedLayer = True
        Dim seloptSelPoste As PromptEntityResult = doc.Editor.GetEntity(optSelPoste)
        If seloptSelPoste.Status = PromptStatus.Cancel Then Exit Sub
        Dim Poste1 As BlockReference
        Dim Poste1Type As Boolean
        Dim DirectionP1 As Point3d
        Dim HPoste1 As String
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Poste1 = tr.GetObject(seloptSelPoste.ObjectId, OpenMode.ForRead, False, True)
            Dim prefixesMT() As String = {"MT_SOP", "MT_PD", "MT_SED"}
            Poste1Type = prefixesMT.Any(Function(prefix) Poste1.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase))
            DirectionP1 = Poste1.Position
            Dim prefixesPoste() As String = {"MT_SED", "MT_SOP", "MT_PD", "BT_SOP"}
            If prefixesPoste.Any(Function(p) Poste1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                HPoste1 = Poste1.Handle.ToString()
            Else
                Exit Sub
            End If
        End Using
        ' MT prefixes, including MT_SED, select RetenidaMT and Redes_Primarias.
        Dim TipoRetenida As String = LeerValorPorClave(If(Poste1Type, "RetenidaMT", "RetenidaBT"))
        Dim LayerRedes As String = IIf(Poste1Type, "Redes_Primarias", "Redes_Secundarias")
        Dim optModo As New PromptKeywordOptions("")
        optModo.Message = vbLf & "Modo de Ingreso "
        optModo.Keywords.Add("Punto")
        optModo.Keywords.Add("Adelante")
        ' Punto is the default keyword offered at the prompt.
        optModo.Keywords.Default = "Punto"
        optModo.AllowNone = True
        Dim Modo As PromptResult = doc.Editor.GetKeywords(optModo)
        Dim optPoint2 As New PromptPointOptions("")

        Dim Rotacion0 As Double
        ' Any result that matches neither keyword leaves Rotacion0 at its initial 0, and the block
        ' is still inserted below.
        Select Case Modo.StringResult
            Case "Punto"
                optPoint2.Message = vbLf & "Precise direccion: "
                optPoint2.UseBasePoint = True
                optPoint2.BasePoint = DirectionP1
                Dim srP2 As PromptPointResult = doc.Editor.GetPoint(optPoint2)
                If srP2.Status = PromptStatus.Cancel Then Exit Sub
                Dim DirectionP2 As Point3d = srP2.Value
                Dim PostLine As New Line(DirectionP1, DirectionP2)
                Rotacion0 = PostLine.Angle
            Case "Adelante"
                ' This transaction is only read from and is never committed.
                Using tr As Transaction = db.TransactionManager.StartTransaction()
                    ' HLINE holds the handle of the span line written onto this support by ACC or
                    ' AEE, so Adelante follows that span's direction.
                    Dim HLine As String = GetByEnt(Poste1, "HLINE")
                    ' Handle strings are hexadecimal, so they are parsed with AllowHexSpecifier:
                    ' "2A3" becomes 675. GetObjectId with False looks the handle up without
                    ' creating an entry.
                    Dim PostLineId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
                    Dim PostLine As Line = DirectCast(tr.GetObject(PostLineId, OpenMode.ForRead), Line)
                    Rotacion0 = PostLine.Angle
                End Using
        End Select
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim blkTable As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim blkTableRec As BlockTableRecord = tr.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            ' TipoRetenida must name a block definition present in the drawing.
            Dim blockDefRecord As BlockTableRecord = DirectCast(tr.GetObject(blkTable(TipoRetenida), OpenMode.ForRead, False), BlockTableRecord)
            Dim blockRef As New BlockReference(DirectionP1, blockDefRecord.ObjectId)
            blockRef.Rotation = Rotacion0
            blockRef.Layer = LayerRedes
            blkTableRec.AppendEntity(blockRef)
            tr.AddNewlyCreatedDBObject(blockRef, True)
            ' Agregar atributos si el bloque los tiene
            If blockDefRecord.HasAttributeDefinitions Then
                For Each attId As ObjectId In blockDefRecord
                    Dim obj As DBObject = tr.GetObject(attId, OpenMode.ForRead, False)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)

                    If attDef IsNot Nothing Then
                        If Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, blockRef.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            attRef.TextString = attDef.TextString
                            blockRef.AttributeCollection.AppendAttribute(attRef)
                            tr.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    End If
                Next
            End If
            tr.Commit()
            ' Links the retenida to the support after the commit.
            UpdateAttByEnt(blockRef, HPoste1, "HANDLEP")
        End Using
    End Sub

    ''' <summary>
    ''' Inserta el bloque de la Estructura Enterrada.
    ''' </summary>
    <CommandMethod("AEE")>
    Public Sub InsertEstructura()

        ' --- Search Start Point --- '
        Dim doc = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        ' AEE splits a span line at the point on the pole-to-pole line nearest the pick. It reads
        ' the span's end blocks from the line's xdata, erases the line and the destination's
        ' dimension, and adds a new support with two lines and two dimensions. It then rewrites
        ' the handle links of both original blocks.
        Dim ed = doc.Editor
        Dim opt = New PromptEntityOptions(vbCrLf &
                                               "Designe un circulo: ")
        Dim MsgError = vbLf &
                       "La entidad designada no es una linea"
        opt.SetRejectMessage(MsgError)
        opt.AddAllowedClass(GetType(Line), True)
        opt.AllowObjectOnLockedLayer = True
        Dim srP1 = ed.GetEntity(opt)
        If srP1.Status <> PromptStatus.OK Then
            Exit Sub
        End If
        Dim SecPoint As Point3d
        ' The point where the line was picked; it is projected onto the pole-to-pole line below.
        SecPoint = srP1.PickedPoint
        Dim db = doc.Database
        Using trans As Transaction = db.TransactionManager.StartTransaction()
            ' Opened for write, forcing the open on a locked layer, because the line is erased
            ' below.
            Dim pLine As Line = trans.GetObject(srP1.ObjectId, OpenMode.ForWrite, False, True)
            ' All three values must be present: the handles are parsed as hex below, and Tension
            ' decides MT or BT. Lines made by ACC and by this command itself both carry them, so a
            ' split span can be split again.
            Dim hPPoste As String = GetXDataValue(pLine, "POSTES_EXTREMOS", "HPPOSTE")
            Dim hDPoste As String = GetXDataValue(pLine, "POSTES_EXTREMOS", "HDPOSTE")
            Dim Tension As String = GetXDataValue(pLine, "POSTES_EXTREMOS", "TENSION")
            ' The poles at the span's ends, which ACC measures from; its line stops one unit short.
            Dim SP1 As Point3d = DirectCast(trans.GetObject(db.GetObjectId(False, New Handle(Long.Parse(hPPoste, System.Globalization.NumberStyles.AllowHexSpecifier)), 0), OpenMode.ForRead), BlockReference).Position
            Dim SP2 As Point3d = DirectCast(trans.GetObject(db.GetObjectId(False, New Handle(Long.Parse(hDPoste, System.Globalization.NumberStyles.AllowHexSpecifier)), 0), OpenMode.ForRead), BlockReference).Position
            MsgBox(Tension)
            ' Only the exact text "MT" selects MT settings; anything else falls to BT.
            Dim BloqSoporte As String = LeerValorPorClave(If(Tension.Equals("MT"), "SoporteMT", "SoporteBT"))
            Dim StrWidth As Double = IIf(Tension.Equals("MT"), 30, 0)
            Dim StrColor As Integer = IIf(Tension.Equals("MT"), 5, 1)
            Dim CondControlle As String = LeerValorPorClave(If(Tension.Equals("MT"), "ConductorMT", "ConductorBT"))
            Dim ArmadoControlleP1 As String = LeerValorPorClave(If(Tension.Equals("MT"), "ArmadoMT", "ArmadoBT"))
            Dim CurrentLayer As String = IIf(Tension.Equals("MT"), "Redes_Primarias", "Redes_Secundarias")
            ' CLAYER stays changed after the command. SetDatabaseDefaults on the new lines and
            ' dimensions takes the current layer, which places them on the network layer chosen
            ' here.
            SetSystemVariable("CLAYER", CurrentLayer)

            ' Erase only marks the line; its StartPoint and EndPoint are still read below through
            ' the same open object.
            pLine.Erase()
            Dim LPtoPoste As Double
            Dim LVano As Double
            Dim myMidP2 As Point3d
            ' A vertical span (equal X) has no slope, so the split point takes the poles' X and
            ' the pick's Y; Z stays 0 from the default Point3d.
            If SP2.Coordinate(0) - SP1.Coordinate(0) = 0 Then
                LPtoPoste = SP1.Coordinate(0) - SecPoint.Coordinate(0)
                myMidP2 = New Point3d(SP1.Coordinate(0), SecPoint.Coordinate(1), myMidP2.Z)
            Else
                ' mi and bi are the slope and intercept of the line through the two poles, and ho
                ' is the pick's signed perpendicular distance from that line.
                Dim mi As Double = (SP2.Coordinate(1) - SP1.Coordinate(1)) / (SP2.Coordinate(0) - SP1.Coordinate(0))
                Dim bi As Double = SP1.Coordinate(1) - mi * SP1.Coordinate(0)
                Dim ho As Double = (-mi * SecPoint.Coordinate(0) + SecPoint.Coordinate(1) - bi) /
                    ((-mi) ^ 2 + 1) ^ 0.5
                ' The X shift ho·cos(alpha) moves the pick over onto the line, and Y is then taken
                ' from y = mi·x + bi so the point lies on it. Example: poles at (0,0) and (10,10)
                ' with a pick at (2,6) give mi 1, bi 0, ho ≈ 2.83 and alpha ≈ 0.785. Then X ≈ 2 +
                ' 2.83 × 0.707 = 4 and Y = 4, giving (4,4).
                Dim alpha As Double = 1.57075 - System.Math.Atan(mi)
                myMidP2 = New Point3d(0, 0, 0)
                myMidP2 = New Point3d(SecPoint.Coordinate(0) + (ho * System.Math.Cos(alpha)), myMidP2.Y, myMidP2.Z)
                myMidP2 = New Point3d(myMidP2.X, (mi * myMidP2.Coordinate(0)) + (bi), myMidP2.Z)
            End If
            Dim blkTable As BlockTable = DirectCast(trans.GetObject(db.BlockTableId, OpenMode.ForRead), BlockTable)
            Dim blkTableRec As BlockTableRecord = DirectCast(trans.GetObject(blkTable(BlockTableRecord.ModelSpace), OpenMode.ForWrite), BlockTableRecord)
            ' Formatting to "0.00" and converting back rounds the distance to two decimals, so
            ' 5.6568 becomes 5.66; both steps use the current culture.
            Dim LPtoPoste1 As Double = Format(System.Math.Sqrt(System.Math.Pow((SP1.Coordinate(0) - myMidP2.Coordinate(0)), 2.0R) + System.Math.Pow((SP1.Coordinate(1) - myMidP2.Coordinate(1)), 2.0R)), "0.00")
            Dim dimension1 As New AlignedDimension()
            dimension1.SetDatabaseDefaults()
            dimension1.XLine1Point = SP1
            dimension1.XLine2Point = myMidP2
            dimension1.DimLinePoint = myMidP2
            ' Uses the drawing's current style with local overrides: text height 1.2, two
            ' decimals, and both dimension lines and both extension lines suppressed, so only the
            ' text shows.
            dimension1.DimensionStyle = db.Dimstyle
            dimension1.Suffix = "\X" & CondControlle
            dimension1.Dimtxt = 1.2
            dimension1.Dimdec = 2
            dimension1.Dimsd1 = True
            dimension1.Dimsd2 = True
            dimension1.Dimse1 = True
            dimension1.Dimse2 = True
            ' Color index 2 is yellow.
            dimension1.ColorIndex = 2
            blkTableRec.AppendEntity(dimension1)
            trans.AddNewlyCreatedDBObject(dimension1, True)
            Dim hDim1 As String = dimension1.Handle.ToString()
            ' Starts at the old line's start, one unit short of the origin pole when ACC drew it,
            ' and ends exactly on the split point.
            Dim PostLine1 As New Line(pLine.StartPoint, myMidP2)
            PostLine1.SetDatabaseDefaults()
            PostLine1.ColorIndex = StrColor
            PostLine1.LineWeight = StrWidth
            blkTableRec.AppendEntity(PostLine1)
            trans.AddNewlyCreatedDBObject(PostLine1, True)
            AddXdataPair(PostLine1, "HPPOSTE", hPPoste, trans, db, "POSTES_EXTREMOS")
            AddXdataPair(PostLine1, "TENSION", Tension, trans, db, "POSTES_EXTREMOS")
            Dim HPostLine1 As String = PostLine1.Handle.ToString()
            ' BloqSoporte must name a block definition present in the drawing; the new support
            ' gets no explicit layer.
            Dim btrecord As BlockTableRecord = DirectCast(trans.GetObject(blkTable(BloqSoporte), OpenMode.ForRead, False), BlockTableRecord)
            Dim PostBlock1 As New BlockReference(myMidP2, btrecord.ObjectId)
            blkTableRec.AppendEntity(PostBlock1)
            ' Appended before its attributes, so its handle exists for ESTRUCTURA.
            trans.AddNewlyCreatedDBObject(PostBlock1, True)
            If btrecord.HasAttributeDefinitions Then
                For Each attId As ObjectId In btrecord
                    Dim obj As DBObject = trans.GetObject(attId, OpenMode.ForRead, False)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)

                    If attDef IsNot Nothing Then
                        If Not attDef.Constant Then
                            Dim attRef As New AttributeReference()
                            attRef.SetAttributeFromBlock(attDef, PostBlock1.BlockTransform)
                            If attDef.IsMTextAttributeDefinition Then
                                attRef.UpdateMTextAttribute()
                            End If
                            ' Check the tag of the attribute definition
                            Select Case attDef.Tag
                                Case "ESTRUCTURA"
                                    attRef.TextString = PostBlock1.Handle.ToString()
                                Case "ARMADOP"
                                    attRef.TextString = ArmadoControlleP1
                                Case "TCONDUCTOR"
                                    attRef.TextString = CondControlle
                                Case "VANO"
                                    ' LPtoPoste1, the rounded distance from origin to split point,
                                    ' becomes this support's VANO.
                                    attRef.TextString = LPtoPoste1
                                Case "CIRCUITO"
                                    ' The circuit is copied from the destination block.
                                    attRef.TextString = GetByHandle(hDPoste, "CIRCUITO")
                                Case "KSP"
                                    attRef.TextString = FindKsp(CondControlle, Tension.Equals("MT"))
                                Case "KAP"
                                    attRef.TextString = FindKap(CondControlle, Tension.Equals("MT"))
                                Case "HCOTA"
                                    attRef.TextString = hDim1
                                Case "HLINE"
                                    attRef.TextString = HPostLine1
                                Case Else
                                    attRef.TextString = attDef.TextString
                            End Select
                            PostBlock1.AttributeCollection.AppendAttribute(attRef)
                            trans.AddNewlyCreatedDBObject(attRef, True)
                        End If
                    End If
                Next
            End If
            ' HDPOSTE is added once the block exists, so the first segment's xdata runs from the
            ' origin pole to the new support.
            AddXdataPair(PostLine1, "HDPOSTE", PostBlock1.Handle.ToString(), trans, db, "POSTES_EXTREMOS")
            Dim HDPoste1 As String = PostBlock1.Handle.ToString()
            ' The new support points back to the origin pole, taking the place the destination
            ' had.
            UpdateAttByEnt(PostBlock1, hPPoste, "PREVHANDLE")
            ' The new support's DELHANDLES starts from whatever its attribute holds and gets "/"
            ' plus the destination's handle, making the destination its successor.
            Dim delhand1 As String = GetByEnt(PostBlock1, "DELHANDLES")
            UpdateAttByEnt(PostBlock1, delhand1 & "/" & hDPoste, "DELHANDLES")
            'Segmento de Vano
            Dim PostLine2 As New Line(myMidP2, pLine.EndPoint)
            PostLine2.SetDatabaseDefaults()
            PostLine2.ColorIndex = StrColor
            PostLine2.LineWeight = StrWidth
            blkTableRec.AppendEntity(PostLine2)
            trans.AddNewlyCreatedDBObject(PostLine2, True)
            ' The second segment's xdata runs from the new support to the destination, so a later
            ' AEE on it finds these two blocks.
            AddXdataPair(PostLine2, "HPPOSTE", PostBlock1.Handle.ToString(), trans, db, "POSTES_EXTREMOS")
            AddXdataPair(PostLine2, "HDPOSTE", hDPoste, trans, db, "POSTES_EXTREMOS")
            AddXdataPair(PostLine2, "TENSION", Tension, trans, db, "POSTES_EXTREMOS")
            Dim HPostLine2 As String = PostLine2.Handle.ToString()
            Dim dimension2 As New AlignedDimension()
            dimension2.SetDatabaseDefaults()
            ' Measures from the split point to the destination pole; DimLinePoint at the split
            ' point keeps the dimension line on the span.
            dimension2.XLine1Point = myMidP2
            dimension2.XLine2Point = SP2
            dimension2.DimLinePoint = myMidP2
            dimension2.DimensionStyle = db.Dimstyle
            dimension2.Suffix = "\X" & CondControlle
            dimension2.Dimtxt = 1.2
            dimension2.Dimdec = 2
            dimension2.Dimsd1 = True
            dimension2.Dimsd2 = True
            dimension2.Dimse1 = True
            dimension2.Dimse2 = True
            dimension2.ColorIndex = 2
            blkTableRec.AppendEntity(dimension2)
            trans.AddNewlyCreatedDBObject(dimension2, True)
            Dim hDim2 As String = dimension2.Handle.ToString()
            ' Rounded like LPtoPoste1; it becomes the destination's new VANO.
            LVano = Format(System.Math.Sqrt(System.Math.Pow((myMidP2.Coordinate(0) - SP2.Coordinate(0)), 2.0R) + System.Math.Pow((myMidP2.Coordinate(1) - SP2.Coordinate(1)), 2.0R)), "0.00")
            'Borrar Dimencion antigua
            Dim DimentionId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(GetByHandle(hDPoste, "HCOTA"), System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim objDimAx As AlignedDimension = DirectCast(trans.GetObject(DimentionId, OpenMode.ForWrite), AlignedDimension)
            objDimAx.Erase()
            'Actualizar atributos del poste destino y las referencias del poste origen
            UpdateAttByHandle(hDPoste, LVano, "VANO")
            UpdateAttByHandle(hDPoste, HDPoste1, "PREVHANDLE")
            UpdateAttByHandle(hDPoste, HPostLine2, "HLINE")
            UpdateAttByHandle(hDPoste, hDim2, "HCOTA")
            ' ReemplazarEnDelHandles receives the origin's DELHANDLES, the destination handle and
            ' the new support handle, and its result is stored back on the origin.
            Dim delhand2 As String = GetByHandle(hPPoste, "DELHANDLES")
            UpdateAttByHandle(hPPoste, ReemplazarEnDelHandles(delhand2, hDPoste, HDPoste1), "DELHANDLES")
            ' One commit covers the erasures and everything created through trans; an exception
            ' before it disposes the transaction uncommitted, and those changes are dropped.
            trans.Commit()
        End Using
    End Sub
End Class
