Imports System.IO
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Public Class Funciones
    <CommandMethod("EDITXDATA")>
    Public Sub EditarXdataDesdeComando()
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim db As Database = doc.Database

        ' 1. Solicitar selección de entidad
        Dim peo As New PromptEntityOptions(vbLf & "Selecciona una entidad:")
        peo.SetRejectMessage("Debe ser una entidad válida.")
        peo.AllowNone = False

        Dim entSel = ed.GetEntity(peo)

        If entSel.Status <> PromptStatus.OK Then Exit Sub

        ' 2. Pedir parámetros al usuario
        Dim appName = ed.GetString(vbLf & "Nombre del App (por ejemplo: POSTES_EXTREMOS):")
        ' The plain GetString overload does not accept spaces, so application name, key and value
        ' are each a single word.
        If appName.Status <> PromptStatus.OK Then Exit Sub

        Dim clave = ed.GetString(vbLf & "Clave a modificar (por ejemplo: HPPOSTE):")
        If clave.Status <> PromptStatus.OK Then Exit Sub

        Dim nuevoValor = ed.GetString(vbLf & "Nuevo valor:")
        If nuevoValor.Status <> PromptStatus.OK Then Exit Sub

        ' 3. Editar XData
        Using tr = db.TransactionManager.StartTransaction()
            ' Opened for write because EditXData assigns XData.
            Dim obj = tr.GetObject(entSel.ObjectId, OpenMode.ForWrite)
            EditXData(obj, appName.StringResult, clave.StringResult, nuevoValor.StringResult)
            tr.Commit()
        End Using

        ed.WriteMessage(vbLf & "XData actualizado.")
    End Sub

    ''' <summary>
    ''' Sets clave to nuevoValor in acObj's XData, treating the strings as key/value pairs of 1000
    ''' entries. acObj must be open for write. Unlike AddXdataPair, this does not add appName to the
    ''' RegAppTable.
    ''' </summary>
    Public Shared Sub EditXData(acObj As DBObject, appName As String, clave As String, nuevoValor As String)
        Dim rb As ResultBuffer = acObj.XData
        Dim nuevaLista As New List(Of TypedValue)()

        Dim encontrado As Boolean = False
        Dim appExistente As Boolean = False

        If rb IsNot Nothing Then
            Dim data = rb.AsArray()
            Dim i As Integer = 0

            While i < data.Length
                Dim tv = data(i)

                ' 1. Detectar bloque de XData para el app correcto
                If tv.TypeCode = 1001 AndAlso tv.Value.ToString() = appName Then
                    ' Finding the 1001 marker only records that appName already has a group; the
                    ' key search below is not limited to that group.
                    nuevaLista.Add(tv)
                    appExistente = True
                    i += 1
                    Continue While
                End If

                ' 2. Detectar clave existente y reemplazar valor
                If tv.TypeCode = 1000 AndAlso tv.Value.ToString() = clave Then
                    ' The key match is case-sensitive and applies to a 1000 string equal to clave
                    ' under any application, not only appName.
                    nuevaLista.Add(tv)
                    ' A key with no 1000 value after it is copied unchanged and does not count as
                    ' found, so a new pair is still appended.
                    If i + 1 < data.Length AndAlso data(i + 1).TypeCode = 1000 Then
                        nuevaLista.Add(New TypedValue(1000, nuevoValor)) ' reemplazar
                        encontrado = True
                        i += 2
                        Continue While
                    End If
                End If

                ' 3. Agregar cualquier otra entrada sin cambios
                nuevaLista.Add(tv)
                i += 1
            End While
        End If

        ' 4. Si no se encontró el app, agregarlo manualmente
        If Not appExistente Then
            ' Without an existing group, appName's 1001 marker is placed in front of all other
            ' entries.
            nuevaLista.Insert(0, New TypedValue(1001, appName))
        End If

        ' 5. Si no se encontró la clave, agregarla al final
        If Not encontrado Then
            ' The new pair goes at the very end of the buffer, that is, into whichever application
            ' group comes last.
            nuevaLista.Add(New TypedValue(1000, clave))
            nuevaLista.Add(New TypedValue(1000, nuevoValor))
        End If

        ' 6. Asignar nueva lista
        acObj.XData = New ResultBuffer(nuevaLista.ToArray())
    End Sub

    ''' <summary>
    ''' Returns True when the signed-in user holds a valid cloud licence. Otherwise the drawing
    ''' passes only while it has at most 15 supports in model space. An AutoCAD error during the
    ''' check yields False.
    ''' </summary>
    Public Shared Function TestLicencia(ByVal db As Database) As Boolean
        Try
            ' ✅ Licencia válida en la nube
            If AuthManager.IsLoggedIn AndAlso AuthManager.HasValidLicense() Then
                Return True
            End If

            ' 🔢 Sin licencia válida: aplicar conteo local
            Dim soportes = ContarSoportes(db)
            Return (soportes <= 15)

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts model-space block references whose name starts with BT_SOP or MT_SOP, ignoring case.
    ''' References in paper space or nested inside other blocks are not counted.
    ''' </summary>
    Public Shared Function ContarSoportes(ByVal db As Database) As Integer
        Dim ContarSoporte As Integer = 0

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim btr As BlockTableRecord = tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForRead)

            For Each objId As ObjectId In btr
                Dim acEnt As DBObject = tr.GetObject(objId, OpenMode.ForRead)
                Dim blockRef As BlockReference = TryCast(acEnt, BlockReference)
                If blockRef IsNot Nothing Then
                    Dim blockName As String = blockRef.Name.ToUpperInvariant()
                    If blockName.StartsWith("BT_SOP") OrElse blockName.StartsWith("MT_SOP") Then
                        ContarSoporte += 1
                    End If
                End If
            Next
        End Using

        Return ContarSoporte
    End Function

    <CommandMethod("ListarXDataLinea")>
    Public Sub ListarXDataLinea()
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim db As Database = doc.Database

        ' Solicitar selección de una línea
        Dim peo As New PromptEntityOptions(vbLf & "Seleccione una línea:")
        peo.SetRejectMessage("Solo se permiten líneas.")
        ' True makes the class match exact, so only Line objects are accepted and classes derived
        ' from it are not.
        peo.AddAllowedClass(GetType(Line), True)

        Dim per = ed.GetEntity(peo)
        If per.Status <> PromptStatus.OK Then
            Exit Sub
        End If

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim ent As Entity = TryCast(tr.GetObject(per.ObjectId, OpenMode.ForRead), Entity)
            If ent Is Nothing Then
                ed.WriteMessage(vbLf & "Entidad no válida.")
                Exit Sub
            End If

            ' Obtener el XData completo
            Dim rb As ResultBuffer = ent.XData
            If rb Is Nothing Then
                ed.WriteMessage(vbLf & "La entidad no contiene XData.")
            Else
                ed.WriteMessage(vbLf & "Listado de XData:")

                ' Lists the XData of every application on the line in stored order, 1001 markers
                ' included.
                Dim iter As ResultBufferEnumerator = rb.GetEnumerator()
                While iter.MoveNext()
                    Dim tv As TypedValue = iter.Current

                    Dim valorComoTexto As String
                    If tv.Value IsNot Nothing Then
                        valorComoTexto = tv.Value.ToString()
                    Else
                        valorComoTexto = "(nulo)"
                    End If

                    ed.WriteMessage(vbLf & $"  Código {tv.TypeCode}: {valorComoTexto}")
                End While
            End If

            tr.Commit()
        End Using
    End Sub


    <CommandMethod("ADDBLOCKS")>
    Public Sub ConfigurarRutaBloques()
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor

        Dim promptOptions As New PromptStringOptions(vbLf & "Ingrese la ruta completa a la carpeta de bloques:")
        ' Spaces are allowed so folder paths containing them are accepted.
        promptOptions.AllowSpaces = True
        Dim result = ed.GetString(promptOptions)

        If result.Status = PromptStatus.OK Then
            Dim ruta As String = result.StringResult

            ' Validar si existe el directorio
            If Directory.Exists(ruta) Then
                ' PathBlocks must already exist in MiAppConfig. ActualizarValorPorClave only
                ' reports a missing key, and the success message and AddBlock still run.
                ActualizarValorPorClave("PathBlocks", ruta)
                ed.WriteMessage(vbLf & "✅ Ruta guardada: " & ruta)
                ClassEquipos.AddBlock()
            Else
                ed.WriteMessage(vbLf & "❌ La ruta ingresada no existe: " & ruta)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the definition name of the block reference with the given hex handle. It returns
    ''' Nothing when the object is not a block reference or AutoCAD raises an error. A handle string
    ''' that is not hexadecimal throws FormatException, which is not caught here.
    ''' </summary>
    Public Shared Function ObtenerNombreBloquePorHandle(ByVal handleStr As String) As String
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Try
            Using tr As Transaction = db.TransactionManager.StartTransaction()

                ' Convertir el handle desde string hexadecimal
                Dim objHandle As New Handle(Convert.ToInt64(handleStr, 16))

                Dim objId As ObjectId = db.GetObjectId(False, objHandle, 0)
                Dim ent As Entity = TryCast(tr.GetObject(objId, OpenMode.ForRead), Entity)

                If TypeOf ent Is BlockReference Then
                    Dim bRef As BlockReference = DirectCast(ent, BlockReference)
                    Dim btr As BlockTableRecord = tr.GetObject(bRef.BlockTableRecord, OpenMode.ForRead)
                    Return btr.Name
                Else
                    ed.WriteMessage(vbLf & "⚠️ El objeto con handle " & handleStr & " no es un BlockReference.")
                End If

                tr.Commit()
            End Using

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ed.WriteMessage(vbLf & "❌ Error: " & ex.Message)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Reads setting clave from its Xrecord in the MiAppConfig dictionary under the named-object
    ''' dictionary of db (the active drawing when omitted). Only the first value of the Xrecord is
    ''' returned. Returns Nothing when the dictionary, the key or any data is missing.
    ''' </summary>
    Public Shared Function LeerValorPorClave(clave As String, Optional db As Database = Nothing) As Object
        If db Is Nothing Then db = Core.Application.DocumentManager.MdiActiveDocument.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim nod As DBDictionary = tr.GetObject(db.NamedObjectsDictionaryId, OpenMode.ForRead)

            If Not nod.Contains("MiAppConfig") Then
                Return Nothing
            End If

            Dim configDict As DBDictionary = tr.GetObject(nod.GetAt("MiAppConfig"), OpenMode.ForRead)

            If Not configDict.Contains(clave) Then
                Return Nothing
            End If

            Dim rec As Xrecord = tr.GetObject(configDict.GetAt(clave), OpenMode.ForRead)
            Dim values = rec.Data.AsArray()

            ' Solo retorna el primer valor (puedes ampliar si hay más)
            If values.Length > 0 Then
                Return values(0).Value
            End If

            Return Nothing
        End Using
    End Function

    ''' <summary>
    ''' Overwrites an existing MiAppConfig setting. It never creates the dictionary or the key; when
    ''' either is missing it reports and returns with nothing changed.
    ''' </summary>
    Public Shared Sub ActualizarValorPorClave(clave As String, valor As Object)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim nod As DBDictionary = tr.GetObject(db.NamedObjectsDictionaryId, OpenMode.ForRead)

            If Not nod.Contains("MiAppConfig") Then
                ed.WriteMessage(vbLf & "No existe el diccionario MiAppConfig.")
                Exit Sub
            End If

            Dim subDictId As ObjectId = nod.GetAt("MiAppConfig")
            Dim menuDict As DBDictionary = tr.GetObject(subDictId, OpenMode.ForWrite)

            If Not menuDict.Contains(clave) Then
                ed.WriteMessage(vbLf & $"La clave '{clave}' no existe.")
                Exit Sub
            End If

            ' Tipo del valor (simple)
            Dim dxf As DxfCode

            ' Select Case True runs the first branch whose TypeOf test holds. Integer shares the
            ' Int16 group code, and Boolean is stored as 1 or 0 under that same code, so it reads
            ' back as a number. Long, Decimal and other types are refused.
            Select Case True
                Case TypeOf valor Is String
                    dxf = DxfCode.Text
                Case TypeOf valor Is Integer OrElse TypeOf valor Is Int16
                    dxf = DxfCode.Int16
                Case TypeOf valor Is Double OrElse TypeOf valor Is Single
                    dxf = DxfCode.Real
                Case TypeOf valor Is Boolean
                    dxf = DxfCode.Int16 ' Se guarda como 1 o 0
                    valor = If(CBool(valor), 1, 0)
                Case Else
                    ed.WriteMessage(vbLf & "Tipo de valor no soportado.")
                    Exit Sub
            End Select

            ' Obtener el Xrecord existente y actualizarlo
            Dim xrecId As ObjectId = menuDict.GetAt(clave)
            Dim xrec As Xrecord = tr.GetObject(xrecId, OpenMode.ForWrite)
            ' The Xrecord's whole data is replaced by this single value, so any further values it
            ' held are dropped.
            xrec.Data = New ResultBuffer(New TypedValue(CInt(dxf), valor))

            tr.Commit()
            ed.WriteMessage(vbLf & $"Clave '{clave}' actualizada con éxito.")
        End Using
    End Sub

    ''' <summary>
    ''' Converts a UTM point to geographic degrees: X of the result is longitude, Y latitude, and Z
    ''' is always 0. Zone and hemisphere come from the MiAppConfig keys Zhuso and Hemis, not from
    ''' the point.
    ''' </summary>
    Public Overloads Shared Function utm_gsm(ByVal utm As Point3d) As Point3d
        ' A missing Zhuso comes back as Nothing, which CInt turns into 0.
        Dim zcc As Integer = CInt(LeerValorPorClave("Zhuso"))
        Dim Hemisferio As String = CStr(LeerValorPorClave("Hemis"))

        ' a and b are the WGS84 semi-major and semi-minor axes. e is the second eccentricity, and
        ' c = a²/b is the polar radius of curvature.
        Dim a As Double = 6378137
        Dim b As Double = 6356752.31424518
        Dim f As Double = (a * a - b * b) ^ 0.5 / a
        Dim e As Double = (a * a - b * b) ^ 0.5 / b
        Dim ess As Double = e * e
        Dim c As Double = a * a / b

        ' se cambia a los valores gauss
        utm = New Point3d(utm.X - 500000, utm.Y, utm.Z)
        ' The 500 000 m false easting has just been removed. Only the exact text "SUR" also
        ' removes the 10 000 000 m false northing; any other Hemis value is taken as north.
        If Hemisferio = "SUR" Then
            utm = New Point3d(utm.X, utm.Y - 10000000, utm.Z)
        End If
        ' This is the central meridian of the zone in degrees; zone 18 gives 6·18 − 183 = −75.
        Dim zcm As Double = (6 * zcc - 183)

        Dim Bo As Double = utm.Y / (6363651.2449104)
        Dim nsquare = c / (1 + ess * Math.Cos(Bo) * Math.Cos(Bo)) ^ 0.5
        ' 0.9996 is the UTM scale factor on the central meridian.
        Dim ko As Double = 0.9996
        Dim m = nsquare * ko
        ' From here a and b no longer hold the ellipsoid axes. a becomes the easting, and later b
        ' the northing residual, each divided by the scaled radius m.
        a = utm.X / m

        ' Se calcula la longitud meridional con respecto al ecuador
        Dim sen2Bo As Double = Math.Sin(2 * Bo)
        Dim sen2BoCoscwBo As Double = sen2Bo * Math.Cos(Bo) * Math.Cos(Bo)
        Dim sen4BoCoscwBo As Double = Bo + sen2Bo / 2
        Dim sen6BoCoscwBo As Double = (3 * sen4BoCoscwBo + sen2BoCoscwBo) / 4
        Dim sen8BoCoscwBo As Double = (5 * sen6BoCoscwBo + sen2BoCoscwBo * Math.Cos(Bo) * Math.Cos(Bo)) / 3

        Dim epsilon = (3 * ess / 4)
        Dim epsilon1 As Double = (5 * epsilon * epsilon / 3)
        Dim Betha As Double = (35 * epsilon * epsilon * epsilon / 27)

        Dim AA0 As Double = ko * c * (Bo - epsilon * sen4BoCoscwBo + epsilon1 * sen6BoCoscwBo - Betha * sen8BoCoscwBo)
        b = (utm.Y - AA0) / m

        'Se calcula el valor de phi1
        Dim C1 As Double = ess * a * a * Math.Cos(Bo) * Math.Cos(Bo) / 2
        Dim V1 As Double = a * (1 - C1 / 3)
        Dim Phi1 As Double = b * (1 - C1) + Bo

        'Se calcula el valos de Landa1
        Dim Landa1 As Double = (Math.Exp(V1) - Math.Exp(-V1)) / 2
        Dim Landa2 As Double = Math.Atan(Landa1 / Math.Cos(Phi1))

        Dim Phi2 As Double = Math.Atan(Math.Cos(Landa2) * Math.Tan(Phi1))
        Dim resp As New Point3d(0, 0, 0)
        ' Longitude is Landa2 in degrees plus the central meridian.
        resp = New Point3d(Landa2 * 180 / 3.141592654 + zcm, resp.Y, resp.Z)


        Dim Phi3 As Double
        Phi3 = Bo + (1 + ess * Math.Cos(Bo) * Math.Cos(Bo) - 3 * ess * Math.Sin(Bo) * Math.Cos(Bo) * (Phi2 - Bo) / 2) * (Phi2 - Bo)

        'se actualizan los resultados
        resp = New Point3d(resp.X, Phi3 * 180 / 3.141592654, resp.Z)

        Return resp

    End Function

    ''' <summary>
    ''' Derives the priority vector of a square pairwise comparison matrix: each column is divided
    ''' by its sum, then each row of the result is averaged. Example: [[1, 3], [1/3, 1]] has column
    ''' sums 4/3 and 4, normalises to [[0.75, 0.75], [0.25, 0.25]] and gives 0.75 and 0.25. The
    ''' returned array always has 7 entries, and positions beyond the matrix size stay 0. A column
    ''' summing to zero yields NaN or Infinity.
    ''' </summary>
    Public Overloads Shared Function CallHeightAHP(ByVal MatrixPrefer As Double(,)) As Object
        Dim i As Integer
        Dim j As Integer
        Dim upperbound1 As Integer
        Dim upperbound2 As Integer


        upperbound1 = MatrixPrefer.GetUpperBound(0)
        upperbound2 = MatrixPrefer.GetUpperBound(1)

        ' ReDim Preserve allocates a new array and copies the values, so the in-place
        ' normalisation below does not change the caller's matrix.
        ReDim Preserve MatrixPrefer(upperbound1, upperbound2)

        Dim ColSum() As Double = New Double(MatrixPrefer.GetUpperBound(1)) {}
        For i = MatrixPrefer.GetLowerBound(0) To MatrixPrefer.GetUpperBound(0)
            For j = MatrixPrefer.GetLowerBound(1) To MatrixPrefer.GetUpperBound(1)
                ColSum(j) = ColSum(j) + MatrixPrefer(i, j)
            Next
        Next

        For i = MatrixPrefer.GetLowerBound(0) To MatrixPrefer.GetUpperBound(0)
            For j = MatrixPrefer.GetLowerBound(1) To MatrixPrefer.GetUpperBound(1)
                MatrixPrefer(i, j) = MatrixPrefer(i, j) / ColSum(j)
            Next
        Next

        Dim RowSum() As Double = New Double(6) {}
        For i = MatrixPrefer.GetLowerBound(1) To MatrixPrefer.GetUpperBound(1)
            For j = MatrixPrefer.GetLowerBound(0) To MatrixPrefer.GetUpperBound(0)
                RowSum(i) = RowSum(i) + MatrixPrefer(i, j)
            Next
            RowSum(i) = RowSum(i) / (MatrixPrefer.GetUpperBound(0) + 1)
        Next

        Return RowSum
    End Function

    ''' <summary>
    ''' True when the two points lie within 1 drawing unit of each other in plan, with Z ignored.
    ''' Example: (0,0) and (0.6,0.8) are exactly 1 apart and pass.
    ''' </summary>
    Public Overloads Shared Function ValidarPoste(ByVal Posiblepoint As Point3d, ByVal punto As Point3d) As Boolean
        Return IIf(Math.Sqrt(((Posiblepoint.Coordinate(0) - punto.Coordinate(0)) ^ 2) +
                ((Posiblepoint.Coordinate(1) - punto.Coordinate(1)) ^ 2)) > 1, False, True)
    End Function

    ''' <summary>
    ''' Returns the text of attribute Strtag on the block with hex handle strHandle. It returns "0"
    ''' when the tag is absent or AutoCAD raises an error, and callers treat "0" as not set. The tag
    ''' comparison is case-sensitive. A non-hex handle throws FormatException, which is not caught.
    ''' </summary>
    Public Overloads Shared Function GetByHandle(ByVal strHandle As String, ByVal Strtag As String) As String
        Dim db As Database = Core.Application.DocumentManager.MdiActiveDocument.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Try
                Dim blkId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(strHandle, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim br As BlockReference = tr.GetObject(blkId, OpenMode.ForRead)
                Dim attCol As AttributeCollection = br.AttributeCollection
                For Each objId As Object In attCol
                    Dim attRef As AttributeReference = tr.GetObject(objId, OpenMode.ForRead)
                    If attRef.Tag = Strtag Then
                        Return attRef.TextString
                    End If
                Next
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
            End Try
            Return "0"
        End Using
    End Function

    ''' <summary>
    ''' Same lookup as GetByHandle on a block already in hand. Inside a caller's transaction this
    ''' one is nested and ends without commit, which leaves a read unaffected.
    ''' </summary>
    Public Overloads Shared Function GetByEnt(ByVal EntBlock As BlockReference, ByVal Strtag As String) As String
        Dim db As Database = Core.Application.DocumentManager.MdiActiveDocument.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()

            Try
                Dim attCol As AttributeCollection = EntBlock.AttributeCollection
                For Each objId As Object In attCol
                    Dim attRef As AttributeReference = tr.GetObject(objId, OpenMode.ForRead)
                    If attRef.Tag = Strtag Then
                        Return attRef.TextString
                    End If
                Next
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
            End Try

            Return "0"
        End Using
    End Function

    ''' <summary>
    ''' Writes AttValue to the first attribute tagged Strtag; nothing changes when no attribute has
    ''' that tag. Inside a caller's transaction this nested commit becomes permanent only when the
    ''' outer transaction commits.
    ''' </summary>
    Public Overloads Shared Sub UpdateAttByEnt(ByVal EntBlock As BlockReference, ByVal AttValue As String, ByVal Strtag As String)
        Dim db As Database = Core.Application.DocumentManager.MdiActiveDocument.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()

            Try
                Dim attCol As AttributeCollection = EntBlock.AttributeCollection
                For Each objId As Object In attCol
                    Dim attRef As AttributeReference = tr.GetObject(objId, OpenMode.ForWrite)
                    If attRef.Tag = Strtag Then
                        attRef.TextString = AttValue
                        Exit For
                    End If
                Next
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
            End Try
            tr.Commit()
        End Using

    End Sub

    Public Overloads Shared Sub UpdateAttByHandle(ByVal strHandle As String, ByVal AttValue As String, ByVal Strtag As String)
        Dim db As Database = Core.Application.DocumentManager.MdiActiveDocument.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Try
                Dim blkId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(strHandle, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim br As BlockReference = tr.GetObject(blkId, OpenMode.ForRead)
                Dim attCol As AttributeCollection = br.AttributeCollection

                For Each objId As Object In attCol
                    Dim attRef As AttributeReference = tr.GetObject(objId, OpenMode.ForWrite)
                    If attRef.Tag = Strtag Then
                        attRef.TextString = AttValue
                        Exit For
                    End If
                Next
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
            End Try
            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Collects model-space blocks whose name starts with BT_ACO in any case and whose HANDLEP
    ''' attribute equals handlePoste exactly. Returns an empty selection set when none match.
    ''' </summary>
    Public Overloads Shared Function GetAcometidasPorPoste(ByVal handlePoste As String) As SelectionSet
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim acometidas As New List(Of ObjectId)()
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim btr As BlockTableRecord = tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForRead)

            For Each objId As ObjectId In btr
                Dim acEnt As Entity = TryCast(tr.GetObject(objId, OpenMode.ForRead), Entity)
                If TypeOf acEnt Is BlockReference Then
                    Dim blkRef As BlockReference = DirectCast(acEnt, BlockReference)
                    If blkRef.Name.ToUpper().StartsWith("BT_ACO") Then
                        Dim currentHandleP = GetByEnt(blkRef, "HANDLEP")
                        If currentHandleP = handlePoste Then
                            acometidas.Add(objId)
                        End If
                    End If
                End If
            Next

            tr.Commit()
        End Using

        Return SelectionSet.FromObjectIds(acometidas.ToArray())
    End Function

    ''' <summary>
    ''' Same as GetAcometidasPorPoste, for blocks starting with BT_ALU.
    ''' </summary>
    Public Overloads Shared Function GetLuminariasPorPoste(ByVal handlePoste As String) As SelectionSet
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim luminarias As New List(Of ObjectId)()
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim btr As BlockTableRecord = tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForRead)

            For Each objId As ObjectId In btr
                Dim acEnt As Entity = TryCast(tr.GetObject(objId, OpenMode.ForRead), Entity)
                If TypeOf acEnt Is BlockReference Then
                    Dim blkRef As BlockReference = DirectCast(acEnt, BlockReference)
                    If blkRef.Name.ToUpper().StartsWith("BT_ALU") Then
                        Dim currentHandleP = GetByEnt(blkRef, "HANDLEP")
                        If currentHandleP = handlePoste Then
                            luminarias.Add(objId)
                        End If
                    End If
                End If
            Next

            tr.Commit()
        End Using

        Return SelectionSet.FromObjectIds(luminarias.ToArray())
    End Function

    ''' <summary>
    ''' These helpers treat a string of space-separated numbers as a zero-based vector. Val reads
    ''' only a leading number with '.' as the decimal point and gives 0 for non-numeric text, so "0"
    ''' or empty entries add nothing. An index past the last entry throws.
    ''' </summary>
    Public Shared Function OnOffBit(ByVal matriz As String, ByVal posicion As Integer, ByVal valor As Integer) As String
        Dim intVector() As String = Split(matriz, " ")
        intVector(posicion) = valor
        Return Join(intVector, " ")
    End Function

    Public Shared Function SumMatrix(ByVal matriz As String, ByVal posicion As Integer, ByVal valor As Integer) As String
        Dim intVector() As String = Split(matriz, " ")
        intVector(posicion) = Val(intVector(posicion)) + valor
        Return Join(intVector, " ")
    End Function

    ''' <summary>
    ''' Adds 1 at posicion1 and, when posicion2 is not negative, also at posicion2; −1 means there
    ''' is no second position. Example: "3 0 0 0" with 1 and −1 gives "3 1 0 0".
    ''' </summary>
    Public Shared Function Sum2Matrix(ByVal matriz As String, ByVal posicion1 As Integer, ByVal posicion2 As Integer) As String
        Dim intVector() As String = Split(matriz, " ")
        intVector(posicion1) = Val(intVector(posicion1)) + 1
        If posicion2 >= 0 Then
            intVector(posicion2) = Val(intVector(posicion2)) + 1
        End If
        Return Join(intVector, " ")
    End Function

    Public Shared Function RestMatrix(ByVal matriz As String, ByVal posicion As Integer, ByVal valor As Integer) As String
        Dim intVector() As String = Split(matriz, " ")
        intVector(posicion) = Val(intVector(posicion)) - valor
        Return Join(intVector, " ")
    End Function

    ''' <summary>
    ''' matrizc and each array need at least four entries. Each term reduces to p·fs·count/220
    ''' because fp appears above and below the line; fp = 0 makes that term NaN. Example: p 100, fs
    ''' 0.5 and count 4 give 100·0.5·4/220 ≈ 0.909.
    ''' </summary>
    Public Shared Function ProdMatrix(ByVal matrizc As String, ByVal matrizp() As Double, ByVal matrizfs() As Double, ByVal matrizfp() As Double) As Double
        'usar con particularidad fases
        Dim intVector() As String = Split(matrizc, " ")
        Return (matrizp(0) * matrizfs(0) * matrizfp(0) * Val(intVector(0))) / (220 * matrizfp(0)) + (matrizp(1) * matrizfs(1) * matrizfp(1) * Val(intVector(1))) / (220 * matrizfp(1)) + (matrizp(2) * matrizfs(2) * matrizfp(2) * Val(intVector(2))) / (220 * matrizfp(2)) + (matrizp(3) * matrizfs(3) * matrizfp(3) * Val(intVector(3))) / (220 * matrizfp(3))
    End Function

    ''' <summary>
    ''' Dot product over the entries of matrizp, so matrizc needs at least as many. The sum is
    ''' turned into text and converted back to Double on return.
    ''' </summary>
    Public Shared Function ProdMatrix2D(ByVal matrizc As String, ByVal matrizp As String) As Double
        'usar con particularidad fases
        Dim intVectorc() As String = Split(matrizc, " ")
        Dim intVectorp() As String = Split(matrizp, " ")
        Dim result As Double = 0
        For i = 0 To intVectorp.Length - 1
            result = result + (Val(intVectorc(i)) * Val(intVectorp(i)))
        Next
        Return result.ToString()
    End Function

    ''' <summary>
    ''' Only the first entry is scaled and the others are kept. Example: "2 1 0 0" with "30.5" gives
    ''' "61 1 0 0".
    ''' </summary>
    Public Shared Function ProdMatrixE(ByVal matrizc As String, ByVal escalar As String) As String
        'Producto Matrix por un escalar
        Dim intVector() As String = Split(matrizc, " ")
        intVector(0) = (Val(intVector(0)) * Val(escalar)).ToString()
        Return Join(intVector, " ")
    End Function

    ''' <summary>
    ''' Adds the first four entries of FACOM1, FACOM2, FACOM1M and FACOM2M on support Phandle
    ''' element by element. Each attribute must hold at least four values, since a missing one comes
    ''' back as "0" with a single entry. Entries of FACOM1 beyond the fourth are kept unchanged.
    ''' </summary>
    Public Shared Function MatrizTotal(ByVal Phandle As String) As String
        Dim count1() As String = Split(GetByHandle(Phandle, "FACOM1"), " ")
        Dim count2() As String = Split(GetByHandle(Phandle, "FACOM2"), " ")
        Dim count1m() As String = Split(GetByHandle(Phandle, "FACOM1M"), " ")
        Dim count2m() As String = Split(GetByHandle(Phandle, "FACOM2M"), " ")
        count1(0) = Val(count1(0)) + Val(count2(0)) + Val(count1m(0)) + Val(count2m(0))
        count1(1) = Val(count1(1)) + Val(count2(1)) + Val(count1m(1)) + Val(count2m(1))
        count1(2) = Val(count1(2)) + Val(count2(2)) + Val(count1m(2)) + Val(count2m(2))
        count1(3) = Val(count1(3)) + Val(count2(3)) + Val(count1m(3)) + Val(count2m(3))
        Return Join(count1, " ")
    End Function

    ''' <summary>
    ''' Total of the same sixteen entries as a single number, under the same four-value requirement.
    ''' </summary>
    Public Shared Function ValorMatrizTotal(ByVal Phandle As String) As Integer
        Dim count1() As String = Split(GetByHandle(Phandle, "FACOM1"), " ")
        Dim count2() As String = Split(GetByHandle(Phandle, "FACOM2"), " ")
        Dim count1m() As String = Split(GetByHandle(Phandle, "FACOM1M"), " ")
        Dim count2m() As String = Split(GetByHandle(Phandle, "FACOM2M"), " ")
        Return Val(count1(0)) + Val(count1(1)) + Val(count1(2)) + Val(count1(3)) + Val(count2(0)) + Val(count2(1)) + Val(count2(2)) + Val(count2(3)) + Val(count1m(0)) + Val(count1m(1)) + Val(count1m(2)) + Val(count1m(3)) + Val(count2m(0)) + Val(count2m(1)) + Val(count2m(2)) + Val(count2m(3))
    End Function

    Public Shared Function MatrixPropia(ByVal matriz As String) As Integer
        Dim intVector() As String = Split(matriz, " ")
        Return Val(intVector(0)) + Val(intVector(1)) + Val(intVector(2)) + Val(intVector(3))
    End Function

    ''' <summary>
    ''' The result length follows matriz1, so matriz2 needs at least as many entries and its extras
    ''' are dropped. Example: "1 2 0 0" and "3 0 1 0 9" give "4 2 1 0".
    ''' </summary>
    Public Shared Function Sum2Vector(ByVal matriz1 As String, ByVal matriz2 As String) As String
        Dim matriz1int() As String = Split(matriz1, " ")
        Dim matriz2int() As String = Split(matriz2, " ")
        Dim matriz3int(0 To matriz1int.Length - 1) As String

        Dim i As Integer
        For i = 0 To matriz1int.Length - 1
            matriz3int(i) = (Val(matriz1int(i)) + Val(matriz2int(i))).ToString()
        Next
        Return Join(matriz3int, " ")
    End Function

    ''' <summary>
    ''' Total = 0 gives Infinity or NaN entries, because the division is on Double.
    ''' </summary>
    Public Shared Function DivMatrix(ByVal matriz As String, ByVal Total As Integer) As String
        Dim matriz1int() As String = Split(matriz, " ")
        Dim matriz2int(0 To matriz1int.Length - 1) As String

        Dim i As Integer
        For i = 0 To matriz1int.Length - 1
            matriz2int(i) = (Val(matriz1int(i)) / Total).ToString()
        Next
        Return Join(matriz2int, " ")
    End Function

    ''' <summary>
    ''' Builds an 8-entry vector over all BT_SOP blocks. Entry 0 is their count, and entries 1–7
    ''' count how often each armado digit appears in ARMADOP. Example: two supports with "E3" and
    ''' "E1+E5" give "2 1 0 1 0 1 0 0".
    ''' </summary>
    Public Shared Function CountPosteArmados() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_SOP*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        'define la variable ss que indica la cantidad de objetos seleccionados
        Dim ss As Integer = If(selSet IsNot Nothing, selSet.Count, 0)
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            'crea la matriz de resultado
            Dim var_PosteResult As String = ss.ToString() + " 0 0 0 0 0 0 0"
            'crea las variables necesarias para realizar el campo
            Dim var_Count As Double = 0
            Dim var_ArmadoAux As String
            If selRes.Status = PromptStatus.OK Then
                ' Iterate through the selection set
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForRead), BlockReference)
                        For Each objID As Object In acEnt.AttributeCollection
                            Dim attRef As AttributeReference = tr.GetObject(objID, OpenMode.ForRead)
                            Dim strTag As String = attRef.Tag
                            Select Case strTag
                                Case "ARMADOP"
                                    Dim matArmaP() As String = Split(attRef.TextString, "+")
                                    If matArmaP.Length = 1 Then
                                        var_ArmadoAux = -1
                                    Else
                                        var_ArmadoAux = Mid(matArmaP(1), 2, 1)
                                    End If
                                    ' The digit is the second character of the part before '+'
                                    ' and, if present, of the part after it. Text without '+'
                                    ' passes −1, so only one entry is raised. Digits must be 1–7
                                    ' to fit the vector.
                                    var_PosteResult = Sum2Matrix(var_PosteResult, CInt(Mid(matArmaP(0), 2, 1)), var_ArmadoAux)
                            End Select
                        Next

                    End If
                Next
            Else
                CountPosteArmados = "No existen estructuras"
            End If
            tr.Commit()
            CountPosteArmados = var_PosteResult
        End Using
    End Function

    ''' <summary>
    ''' Sums VANO over every BT_SOP block. CDbl parses with the current culture, the same culture
    ''' that turned the dimension Measurement into text when VANO was written. A non-numeric VANO
    ''' throws.
    ''' </summary>
    Public Shared Function CountConductor() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_SOP*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            'crea las variables necesarias para realizar el campo
            Dim var_Count As Double = 0
            If selRes.Status = PromptStatus.OK Then
                ' Iterate through the selection set
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForRead), BlockReference)
                        For Each objID As Object In acEnt.AttributeCollection
                            Dim attRef As AttributeReference = tr.GetObject(objID, OpenMode.ForRead)
                            Dim strTag As String = attRef.Tag
                            Select Case strTag
                                Case "VANO"
                                    var_Count = var_Count + CDbl(attRef.TextString)
                            End Select
                        Next

                    End If
                Next
            Else
                CountConductor = "No Vanos"
            End If
            tr.Commit()
            CountConductor = var_Count
        End Using
    End Function

    ''' <summary>
    ''' Counts BT_PAT references; the filter matches the block name exactly, wildcards aside.
    ''' </summary>
    Public Shared Function CountPat() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_PAT*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If selRes.Status = PromptStatus.OK Then
                CountPat = selSet.Count.ToString()
            Else
                CountPat = "0"
            End If
            tr.Commit()
        End Using
    End Function

    Public Shared Function CountRet() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        ' A comma in a BlockName filter separates alternatives, so both block names are counted
        ' together.
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_RET_I*,BT_RET_V*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If selRes.Status = PromptStatus.OK Then
                CountRet = selSet.Count.ToString()
            Else
                CountRet = "0"
            End If
            tr.Commit()
        End Using
    End Function

    Public Shared Function CountLu() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_ALU*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If selRes.Status = PromptStatus.OK Then
                CountLu = selSet.Count.ToString()
            Else
                CountLu = "0"
            End If
            tr.Commit()
        End Using
    End Function

    Public Shared Function CountAcm() As String
        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_ACO_L*,BT_ACO_C*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If selRes.Status = PromptStatus.OK Then
                CountAcm = selSet.Count.ToString()
            Else
                CountAcm = "0"
            End If
            tr.Commit()
        End Using
    End Function

    ''' <summary>
    ''' Adds the vectors in attribute AttAhp over all blocks named NameBloque. The result keeps four
    ''' entries, so entries beyond the fourth in an attribute are ignored.
    ''' </summary>
    Public Shared Function SumaAhp(ByVal AttAhp As String, ByVal NameBloque As String) As String

        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, NameBloque), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim Resultado As String = "0 0 0 0"
            If selRes.Status = PromptStatus.OK Then
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForRead), BlockReference)
                        For Each objID As Object In acEnt.AttributeCollection
                            Dim attRef As AttributeReference = tr.GetObject(objID, OpenMode.ForRead)
                            Dim strTag As String = attRef.Tag
                            If strTag = AttAhp Then
                                Resultado = Sum2Vector(Resultado, attRef.TextString)
                            End If
                        Next
                    End If
                Next
            Else
                SumaAhp = "0 0 0 0"
            End If
            SumaAhp = Resultado
            tr.Commit()
        End Using
    End Function

    ''' <summary>
    ''' For each BT_SOP block, scales the first entry of AVFISC by the span length VANO and adds
    ''' the vectors. Example: AVFISC "2 1 0 0" with VANO 30.5 contributes "61 1 0 0".
    ''' </summary>
    Public Shared Function SumaAhpConductor(ByVal AttAhp As String) As String

        'Solicita al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, "BT_SOP*"), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim Resultado As String = "0 0 0 0"
            If selRes.Status = PromptStatus.OK Then
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim var_AVFISC As String = GetByEnt(acEnt, "AVFISC")
                        Dim var_VANO As String = GetByEnt(acEnt, "VANO")
                        Resultado = Sum2Vector(Resultado, ProdMatrixE(var_AVFISC, var_VANO))
                    End If
                Next
            Else
                SumaAhpConductor = "0 0 0 0"
            End If
            SumaAhpConductor = Resultado
            tr.Commit()
        End Using

    End Function


    ''' <summary>
    ''' Moves a support to EndPoint and drags along everything tied to it. That covers the blocks
    ''' whose HANDLEP attribute holds the support's handle, the span ending at the support (its own
    ''' HCOTA dimension and HLINE line) and every following span listed in DELHANDLES.
    ''' BloqueEstructura must be open for write because it is transformed here. All edits share one
    ''' transaction and are committed together at the end.
    ''' </summary>
    Public Shared Sub MoveSoporte(ByVal BloqueEstructura As BlockReference, ByVal EndPoint As Point3d, ByVal LevelTensionMT As Boolean)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        ' The block-name filter is the comma-joined list of block definitions present in the
        ' drawing that start with these prefixes.
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, FiltrarPorIniciarConNCondiciones("MT_SED", "BT_RET", "MT_RET", "BT_ALU", "MT_PAT", "BT_PAT", "BT_ACO", "BT_CD")), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim db As Database = doc.Database
        Dim PuntoDesplazamiento As Vector3d
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value

        Dim var_HLine As String = ""
        Dim var_HCota As String = ""
        'Inicio la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            'selecciona todos los bloques que tengan el handle del poste para desplazarlos

            If selRes.Status = PromptStatus.OK Then
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        ' The trailing True opens entities even on locked layers, so fittings on
                        ' locked layers move with the support.
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForWrite, False, True), BlockReference)
                        Dim currentHandleP = GetByEnt(acEnt, "HANDLEP")
                        If (BloqueEstructura.Handle.ToString() = currentHandleP) Then
                            ' The two _SM service blocks keep their offset from the support: they
                            ' and their HANDLEL line get the support's own displacement. Every
                            ' other attached block gets the vector from its own position to
                            ' EndPoint, so it lands exactly on the new support position.
                            If (acEnt.Name = "BT_ACO_L_SM") Or (acEnt.Name = "BT_ACO_C_SM") Then
                                ' BloqueEstructura.Position is still the old position here,
                                ' because the support itself is moved only after the spans are
                                ' updated. Moving it earlier would make this vector zero.
                                PuntoDesplazamiento = BloqueEstructura.Position.GetVectorTo(EndPoint)
                                var_HLine = GetByEnt(acEnt, "HANDLEL")
                                Dim acEnt1Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim acad1Ent As Line = CType(tr.GetObject(acEnt1Id, OpenMode.ForWrite, False, True), Line)
                                acad1Ent.TransformBy(Matrix3d.Displacement(PuntoDesplazamiento))
                            Else
                                PuntoDesplazamiento = acEnt.Position.GetVectorTo(EndPoint)
                            End If
                            acEnt.TransformBy(Matrix3d.Displacement(PuntoDesplazamiento))
                        End If
                    End If
                Next
            End If

            'funcion para desplazar la cotización y las lineas de referecia de la estructura
            var_HCota = GetByEnt(BloqueEstructura, "HCOTA")
            ' The support's own HCOTA dimension measures the span that ends at it. XLine1Point
            ' stays on the previous support and only XLine2Point follows the move. HCOTA and HLINE
            ' must name an existing aligned dimension and line; GetByEnt returns "0" when a tag is
            ' missing.
            Dim acEnt2Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HCota, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acad2Ent As AlignedDimension = CType(tr.GetObject(acEnt2Id, OpenMode.ForWrite, False, True), AlignedDimension)
            acad2Ent.XLine2Point = EndPoint
            acad2Ent.DimLinePoint = EndPoint
            Dim ptoold As Point3d = acad2Ent.XLine1Point

            var_HLine = GetByEnt(BloqueEstructura, "HLINE")
            Dim acEntId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acadEnt As Line = CType(tr.GetObject(acEntId, OpenMode.ForWrite, False, True), Line)


            acadEnt.StartPoint = acad2Ent.XLine1Point
            acadEnt.EndPoint = EndPoint
            ' The midpoint is built with Z = 0, so the scaling centre lies in the XY plane
            ' whatever the span's elevation.
            Dim PtoNew As New Point3d((EndPoint.Coordinate(0) + ptoold.Coordinate(0)) / 2, (EndPoint.Coordinate(1) + ptoold.Coordinate(1)) / 2, 0)

            ' The line was first drawn along the full span and is now scaled about its midpoint by
            ' 1 - 2/L, which trims one drawing unit from each end. For a 30-unit span the factor
            ' is 1 - 2/30 ≈ 0.933 and the line becomes 28 units long. A span of 2 units or less
            ' gives a factor of zero or below.
            acadEnt.TransformBy(Matrix3d.Scaling(1 - (2 / (acadEnt.Length)), PtoNew))

            ' VANO receives the dimension's Measurement, read after both XLine points have moved,
            ' so it holds the new span length as text.
            UpdateAttByEnt(BloqueEstructura, acad2Ent.Measurement, "VANO")

            'Calcula el vector de desplazamiento de la estructura
            PuntoDesplazamiento = BloqueEstructura.Position.GetVectorTo(EndPoint)
            'Desplaza la estructura
            BloqueEstructura.TransformBy(Matrix3d.Displacement(PuntoDesplazamiento))

            ' DELHANDLES is a '/'-separated list that starts with '/', so element 0 is empty and
            ' the loop starts at 1. Each listed handle is a following support whose own HCOTA and
            ' HLINE describe the span starting at this support. A missing tag comes back as "0",
            ' which splits into one element, so the loop does nothing.
            Dim vanosadj() As String = Split(GetByEnt(BloqueEstructura, "DELHANDLES"), "/")

            For i = 1 To vanosadj.Length - 1
                var_HCota = GetByHandle(vanosadj(i), "HCOTA")
                Dim acEnt3Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HCota, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim acad3Ent As AlignedDimension = CType(tr.GetObject(acEnt3Id, OpenMode.ForWrite, False, True), AlignedDimension)

                ' For a following span the moved support is the start. XLine1Point and the line
                ' start move, while XLine2Point stays on the following support.
                acad3Ent.XLine1Point = EndPoint
                acad3Ent.DimLinePoint = EndPoint
                ptoold = acad3Ent.XLine2Point

                Dim var_HLine1 As String = GetByHandle(vanosadj(i), "HLINE")
                Dim acEnt1Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine1, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim acadEnt4 As Line = CType(tr.GetObject(acEnt1Id, OpenMode.ForWrite, False, True), Line)

                acadEnt4.EndPoint = ptoold
                acadEnt4.StartPoint = EndPoint
                PtoNew = New Point3d((EndPoint.Coordinate(0) + ptoold.Coordinate(0)) / 2, (EndPoint.Coordinate(1) + ptoold.Coordinate(1)) / 2, 0)
                acadEnt4.TransformBy(Matrix3d.Scaling(1 - (2 / (acadEnt4.Length)), PtoNew))
                UpdateAttByHandle(vanosadj(i), acad3Ent.Measurement, "VANO")

                ' Only low-tension moves recompute ARMADOP of the following supports from the new
                ' angles through AutoArmado; medium-tension supports keep their stored value.
                If Not LevelTensionMT Then
                    UpdateAttByHandle(vanosadj(i), AutoArmado(vanosadj(i)), "ARMADOP")
                End If

            Next

            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Erases a support together with its attached blocks and the span that ends at it (HCOTA
    ''' dimension and HLINE line). Each following span is then reconnected to the previous support
    ''' named in PREVHANDLE. Everything happens in one transaction, and BloqueEstructura must be
    ''' open for write.
    ''' </summary>
    Public Shared Sub DeleteSoporte(ByVal BloqueEstructura As BlockReference)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        'Crea dos arrays, uno para lanzar los tipos de valores del filtro
        'El otro para los valores
        Dim filTipo(1) As TypedValue
        filTipo.SetValue(New TypedValue(DxfCode.Start, "INSERT"), 0)
        ' MT_SED is not in this list, so MT_SED blocks tied to the support stay in the drawing,
        ' unlike in MoveSoporte.
        filTipo.SetValue(New TypedValue(DxfCode.BlockName, FiltrarPorIniciarConNCondiciones("BT_RET", "MT_RET", "BT_ALU", "MT_PAT", "BT_PAT", "BT_ACO", "BT_CD")), 1)
        'Crea un nuevo filtro
        Dim selFiltro As New SelectionFilter(filTipo)
        'Solicita seccionar todos los objetos selecionables y guarda
        'los objetos en un conjunto de selección según el filtro creado
        Dim db As Database = doc.Database
        Dim selRes As PromptSelectionResult = doc.Editor.SelectAll(selFiltro)
        Dim selSet As SelectionSet = selRes.Value

        Dim var_HLine1 As String = ""

        Dim var_HCota As String = ""

        Dim var_handlevanoant = ""
        Dim PuntoPrev As Point3d

        'Inicio la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            'selecciona todos los bloques que tengan el handle del poste para eliminarlos

            If selRes.Status = PromptStatus.OK Then
                For Each acEntObj As SelectedObject In selSet
                    If Not IsDBNull(acEntObj) Then
                        Dim acEnt As BlockReference = CType(tr.GetObject(acEntObj.ObjectId, OpenMode.ForWrite, False, True), BlockReference)
                        Dim currentHandleP = GetByEnt(acEnt, "HANDLEP")
                        If (BloqueEstructura.Handle.ToString() = currentHandleP) Then
                            ' The two _SM service blocks also own a separate line found through
                            ' HANDLEL, which is erased with them.
                            If (acEnt.Name = "BT_ACO_L_SM") Or (acEnt.Name = "BT_ACO_C_SM") Then
                                var_HLine1 = GetByEnt(acEnt, "HANDLEL")
                                Dim acEmId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine1, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim acadEm As Line = CType(tr.GetObject(acEmId, OpenMode.ForWrite, False, True), Line)
                                acadEm.Erase()
                            End If
                            acEnt.Erase()
                        End If
                    End If
                Next
            End If

            'elimina la cotización y la linea de referencia de la estructura
            var_HCota = GetByEnt(BloqueEstructura, "HCOTA")
            Dim acEnt2Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HCota, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acad2Ent As AlignedDimension = CType(tr.GetObject(acEnt2Id, OpenMode.ForWrite, False, True), AlignedDimension)
            acad2Ent.Erase()

            var_HLine1 = GetByEnt(BloqueEstructura, "HLINE")
            Dim acEntId As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine1, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acadEnt As Line = CType(tr.GetObject(acEntId, OpenMode.ForWrite, False, True), Line)
            acadEnt.Erase()

            ' PREVHANDLE must name an existing support; its position becomes the new start of
            ' every following span.
            var_handlevanoant = GetByEnt(BloqueEstructura, "PREVHANDLE")
            Dim acEnt4Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_handlevanoant, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acBr1Ent As BlockReference = CType(tr.GetObject(acEnt4Id, OpenMode.ForRead), BlockReference)
            ' The previous support's position and DELHANDLES are read here. The erased support's
            ' own attributes stay readable until its final Erase.
            PuntoPrev = acBr1Ent.Position

            Dim AdjHandlePrev As String = GetByEnt(acBr1Ent, "DELHANDLES")
            Dim AdjHandlePost As String = GetByEnt(BloqueEstructura, "DELHANDLES")
            Dim vanosadj() As String = Split(AdjHandlePost, "/")

            For i = 1 To vanosadj.Length - 1
                var_HCota = GetByHandle(vanosadj(i), "HCOTA")
                Dim acEnt3Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HCota, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim acad3Ent As AlignedDimension = CType(tr.GetObject(acEnt3Id, OpenMode.ForWrite, False, True), AlignedDimension)

                ' Following spans now start at the previous support. The dimension's first point
                ' and the line's start move there while the far end stays, and each following
                ' support's VANO and PREVHANDLE are rewritten to match.
                acad3Ent.XLine1Point = PuntoPrev
                acad3Ent.DimLinePoint = PuntoPrev
                Dim ptoold As Point3d = acad3Ent.XLine2Point

                Dim var_HLine As String = GetByHandle(vanosadj(i), "HLINE")
                Dim acEnt1Id As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(var_HLine, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                Dim acadEnt4 As Line = CType(tr.GetObject(acEnt1Id, OpenMode.ForWrite, False, True), Line)

                acadEnt4.EndPoint = ptoold
                acadEnt4.StartPoint = PuntoPrev
                Dim PtoNew = New Point3d((ptoold.Coordinate(0) + PuntoPrev.Coordinate(0)) / 2, (ptoold.Coordinate(1) + PuntoPrev.Coordinate(1)) / 2, 0)
                ' This is the same trim as in MoveSoporte: scaling by 1 - 2/L about the midpoint
                ' leaves a one-unit gap at each support.
                acadEnt4.TransformBy(Matrix3d.Scaling(1 - (2 / (acadEnt4.Length)), PtoNew))

                UpdateAttByHandle(vanosadj(i), acad3Ent.Measurement, "VANO")
                UpdateAttByHandle(vanosadj(i), var_handlevanoant, "PREVHANDLE")

            Next

            ' Both ends get a "/" so that only a whole entry matches, not one that contains the handle.
            Dim UpdateAdjHandlePrev As String = Replace(AdjHandlePrev & "/", "/" & BloqueEstructura.Handle.ToString() & "/", Mid(AdjHandlePost, 2, AdjHandlePost.Length - 1) & "/", 1, -1)
            UpdateAttByHandle(var_handlevanoant, Left(UpdateAdjHandlePrev, UpdateAdjHandlePrev.Length - 1), "DELHANDLES")

            ' The support is erased last because its Handle and attributes are read right up to
            ' the DELHANDLES rewrite above.
            BloqueEstructura.Erase()

            tr.Commit()
        End Using
    End Sub


    ''' <summary>
    ''' Returns the foot of the perpendicular from Oldpunto to the infinite line through LineObj, in
    ''' plan, with Z = 0. Example: a line from (0,0) to (1,1) and the point (2,0) give slope 1,
    ''' intercept 0, signed distance −2/√2 ≈ −1.414 and Angle2 ≈ π/4, so the result is about (1,1).
    ''' </summary>
    Public Shared Function ProyectOnline(ByVal LineObj As Line, ByVal Oldpunto As Point3d) As Point3d
        'definir los puntos de inicio y fin de la linea
        Dim puntoInicio As Point3d = LineObj.StartPoint
        Dim puntoFin As Point3d = LineObj.EndPoint
        Dim Xproy As New Point3d

        'caso dos puntos de la linea tengan igual valor en X
        If puntoFin.Coordinate(0) - puntoInicio.Coordinate(0) = 0 Then
            ' A vertical line has no slope; the foot is then the line's X with the point's Y.
            Dim distancia1 = puntoInicio.Coordinate(0) - Oldpunto.Coordinate(0)
            Return New Point3d(puntoInicio.Coordinate(0), Oldpunto.Coordinate(1), Xproy.Z)
        Else
            Dim Slope As Double = (puntoFin.Coordinate(1) - puntoInicio.Coordinate(1)) / (puntoFin.Coordinate(0) - puntoInicio.Coordinate(0))
            Dim Intercept As Double = puntoInicio.Coordinate(1) - (Slope * puntoInicio.Coordinate(0))
            Dim distancia As Double = ((-Slope) * Oldpunto.Coordinate(0) + Oldpunto.Coordinate(1) + (-Intercept)) / (((-Slope) ^ 2 + 1) ^ 0.5)
            Dim Angle2 As Double = 1.57075 - Math.Atan(Slope)
            Xproy = New Point3d(0, 0, 0)
            Xproy = New Point3d(Oldpunto.Coordinate(0) + (distancia * Math.Cos(Angle2)), Xproy.Y, Xproy.Z)
            Xproy = New Point3d(Xproy.X, (Slope * Xproy.Coordinate(0)) + Intercept, Xproy.Z)
        End If

        Return Xproy

    End Function

    ''' <summary>
    ''' Picks a fitting code for support Hposte from the number of following supports in its
    ''' DELHANDLES. Where needed it also uses VANOFLOJO, TCONDUCTOR and the angle between spans. The
    ''' result is "E3" with no following support, one of "E1", "E2", "E4" or "E7" with one, "E5" or
    ''' "E6" with two, and "?" with more.
    ''' </summary>
    Public Shared Function AutoArmado(ByVal Hposte As String) As String
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()

            ' Splitting gives one element more than the number of handles because the list starts
            ' with '/'. An empty list and the "0" returned for a missing tag both give length 1.
            Dim handels() As String = Split(GetByHandle(Hposte, "DELHANDLES"), "/")
            Select Case handels.Length
                Case 1
                    Return "E3"
                Case 2
                    Dim vanoflojo As Int16 = Val(GetByHandle(Hposte, "VANOFLOJO"))
                    Dim vanoflojoAd As Int16 = Val(GetByHandle(handels(1), "VANOFLOJO"))

                    ' VANOFLOJO is read with Val, so a missing tag counts as 0. A non-zero value
                    ' on either side of the span decides between E4 and E2 without looking at
                    ' angles.
                    If (vanoflojo + vanoflojoAd) >= 1 Then
                        If GetByHandle(Hposte, "TCONDUCTOR") = GetByHandle(handels(1), "TCONDUCTOR") Then
                            Return "E4"
                        Else
                            Return "E2"
                        End If
                    Else
                        If GetByHandle(Hposte, "TCONDUCTOR") = GetByHandle(handels(1), "TCONDUCTOR") Then
                            Dim HLine As String = GetByHandle(Hposte, "HLINE")
                            Dim RotLine0 As Double
                            ' "0" is what GetByHandle returns for a missing tag; that case is
                            ' treated as a span at angle 0.
                            If HLine <> "0" Then
                                Dim acEntId0 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim acBrLin0 As Line = CType(tr.GetObject(acEntId0, OpenMode.ForRead), Line)
                                RotLine0 = acBrLin0.Angle
                            Else
                                RotLine0 = 0
                            End If

                            Dim HLine1 As String = GetByHandle(handels(1), "HLINE")
                            Dim acEntId1 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine1, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                            Dim acBrLin1 As Line = CType(tr.GetObject(acEntId1, OpenMode.ForRead), Line)
                            Dim RotLine1 As Double = acBrLin1.Angle
                            Dim Angulo As Double
                            ' Line.Angle lies in [0, 2π), so the raw difference can exceed π, and
                            ' folding it back gives the smaller angle between the spans. Example:
                            ' 0.1 and 6.2 rad differ by 6.1, which folds to 6.2832 - 6.1 ≈ 0.183
                            ' rad (about 10.5°). That exceeds a Max_ang_ali of 10° (0.1745 rad),
                            ' so the result is E7.
                            Angulo = IIf(RotLine0 > RotLine1, RotLine0 - RotLine1, RotLine1 - RotLine0)


                            ' Max_ang_ali is kept in degrees in MiAppConfig and converted to
                            ' radians here.
                            Dim angVano As Double = ((LeerValorPorClave("Max_ang_ali") * Math.PI) / 180)

                            If Angulo > 3.1416 Then
                                Angulo = 6.2832 - Angulo
                            End If

                            Return If(Angulo > angVano, "E7", "E1")
                        Else
                            Return "E2"
                        End If
                    End If
                Case 3
                    Dim HLine As String = GetByHandle(Hposte, "HLINE")
                    Dim RotLine0 As Double
                    If HLine <> "0" Then
                        Dim acEntId0 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                        Dim acBrLin0 As Line = CType(tr.GetObject(acEntId0, OpenMode.ForRead), Line)
                        RotLine0 = acBrLin0.Angle
                    Else
                        RotLine0 = 0
                    End If

                    Dim HLine1 As String = GetByHandle(handels(1), "HLINE")
                    Dim acEntId1 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine1, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                    Dim acBrLin1 As Line = CType(tr.GetObject(acEntId1, OpenMode.ForRead), Line)
                    Dim RotLine1 As Double = acBrLin1.Angle

                    Dim HLine2 As String = GetByHandle(handels(2), "HLINE")
                    Dim acEntId2 As ObjectId = db.GetObjectId(False, New Handle(Long.Parse(HLine2, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                    Dim acBrLin2 As Line = CType(tr.GetObject(acEntId2, OpenMode.ForRead), Line)
                    Dim RotLine2 As Double = acBrLin2.Angle

                    Dim Angulo1 As Double = IIf(RotLine0 > RotLine1, RotLine0 - RotLine1, RotLine1 - RotLine0)
                    Dim Angulo2 As Double = IIf(RotLine0 > RotLine2, RotLine0 - RotLine2, RotLine2 - RotLine0)
                    If Angulo1 > 3.1416 Then
                        Angulo1 = 6.2832 - Angulo1
                    End If
                    If Angulo2 > 3.1416 Then
                        Angulo2 = 6.2832 - Angulo2
                    End If
                    Dim angVano As Double = ((LeerValorPorClave("Max_ang_ali") * Math.PI) / 180)

                    ' E6 needs both following spans to deviate from the incoming one by more than
                    ' the limit; one straight continuation is enough for E5.
                    Return If(Angulo1 > angVano And Angulo2 > angVano, "E6", "E5")

                Case Else
                    Return "?"
            End Select
        End Using

    End Function

    ''' <summary>
    ''' Swaps the block with handle HandleCurrBLock for a new reference to NameNewBlock at the same
    ''' position, rotation and layer, and returns the new handle. Scale, colour and other properties
    ''' are not carried over. Attribute values are copied by tag: tags the old block lacked keep the
    ''' definition's default, and constant attributes are not created. Blocks storing the old
    ''' handle, such as in HANDLEP, still hold it; ActualizarReferenciasHandleP rewrites those.
    ''' </summary>
    Public Shared Function BlockReferenceReplace(ByVal HandleCurrBLock As String, ByVal NameNewBlock As String) As String
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim HandleId As ObjectId
            Dim currEnt As BlockReference

            HandleId = db.GetObjectId(False, New Handle(Long.Parse(HandleCurrBLock, Globalization.NumberStyles.AllowHexSpecifier)), 0)
            currEnt = TryCast(tr.GetObject(HandleId, OpenMode.ForWrite, False, True), BlockReference)

            ' Guardar atributos actuales antes de eliminar la referencia
            Dim attrib As AttributeReference
            ' Values are collected before Erase, while the old attributes can still be read.
            Dim dicAttributes As New Dictionary(Of String, String)()

            For Each objID As ObjectId In currEnt.AttributeCollection
                attrib = TryCast(tr.GetObject(objID, OpenMode.ForRead), AttributeReference)
                If attrib IsNot Nothing Then
                    dicAttributes(attrib.Tag) = attrib.TextString
                End If
            Next

            ' Guardar propiedades del bloque actual
            Dim pto As Point3d = currEnt.Position
            Dim angleInsertBL As Double = currEnt.Rotation
            Dim currentLayer As String = currEnt.Layer

            ' Eliminar el bloque actual
            currEnt.Erase()

            ' Obtener referencias al nuevo bloque
            Dim acBlkTbl As BlockTable = TryCast(tr.GetObject(db.BlockTableId, OpenMode.ForRead), BlockTable)
            ' NameNewBlock must exist in the block table; the indexer throws otherwise.
            Dim acBlkTblRec As BlockTableRecord = TryCast(tr.GetObject(acBlkTbl(NameNewBlock), OpenMode.ForRead), BlockTableRecord)
            Dim acBlkTblRec1 As BlockTableRecord
            acBlkTblRec1 = tr.GetObject(acBlkTbl(BlockTableRecord.ModelSpace), OpenMode.ForWrite)

            Dim BloqueNuevo As New BlockReference(pto, acBlkTblRec.ObjectId)
            BloqueNuevo.Rotation = angleInsertBL
            BloqueNuevo.Layer = currentLayer

            acBlkTblRec1.AppendEntity(BloqueNuevo)
            tr.AddNewlyCreatedDBObject(BloqueNuevo, True)

            ' Ahora añadimos atributos con los valores guardados
            If acBlkTblRec.HasAttributeDefinitions Then
                For Each idObj As ObjectId In acBlkTblRec
                    Dim obj As DBObject = tr.GetObject(idObj, OpenMode.ForRead)
                    Dim attDef As AttributeDefinition = TryCast(obj, AttributeDefinition)

                    If attDef IsNot Nothing AndAlso Not attDef.Constant Then
                        Dim attRef As New AttributeReference()
                        ' Using the new reference's BlockTransform places the attribute where the
                        ' definition puts it relative to the inserted block.
                        attRef.SetAttributeFromBlock(attDef, BloqueNuevo.BlockTransform)

                        If attDef.IsMTextAttributeDefinition Then
                            attRef.UpdateMTextAttribute()
                        End If

                        ' SI hay un valor guardado para ese tag -> lo aplicamos
                        If dicAttributes.ContainsKey(attDef.Tag) Then
                            attRef.TextString = dicAttributes(attDef.Tag)
                        End If

                        BloqueNuevo.AttributeCollection.AppendAttribute(attRef)
                        tr.AddNewlyCreatedDBObject(attRef, True)
                    End If
                Next
            End If

            tr.Commit()

            Return BloqueNuevo.Handle.ToString

        End Using

    End Function

    ''' <summary>
    ''' Swaps handleAntiguo for handleNuevo in a "/"-separated DELHANDLES list. Only a whole entry
    ''' matches, so "0/1C/1C6" with 1C becomes "0/N/1C6".
    ''' </summary>
    Public Shared Function ReemplazarEnDelHandles(ByVal lista As String, ByVal handleAntiguo As String, ByVal handleNuevo As String) As String
        Dim partes As String() = Split(lista, "/")
        For k As Integer = 0 To partes.Length - 1
            If partes(k) = handleAntiguo Then partes(k) = handleNuevo
        Next
        Return Join(partes, "/")
    End Function

    ''' <summary>
    ''' Rewrites HANDLEP from handleAntiguo to handleNuevo on every block reference in the drawing.
    ''' The tag matches in any case and the value must match exactly. Only the first matching
    ''' HANDLEP of each block is changed.
    ''' </summary>
    Public Shared Sub ActualizarReferenciasHandleP(ByVal handleAntiguo As String, ByVal handleNuevo As String)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Filtra solo los bloques insertados
            Dim filterType() As TypedValue = {New TypedValue(DxfCode.Start, "INSERT")}
            Dim selectionFilter As New SelectionFilter(filterType)
            Dim psr As PromptSelectionResult = ed.SelectAll(selectionFilter)

            If psr.Status = PromptStatus.OK Then
                Dim ids = psr.Value.GetObjectIds()
                For Each objId In ids
                    Dim bref As BlockReference = TryCast(tr.GetObject(objId, OpenMode.ForWrite, False, True), BlockReference)
                    If bref IsNot Nothing Then
                        If bref.AttributeCollection.Count > 0 Then
                            Dim foundAndUpdated As Boolean = False

                            ' Buscar y actualizar directamente
                            For Each attId As ObjectId In bref.AttributeCollection
                                Dim attr As AttributeReference = TryCast(tr.GetObject(attId, OpenMode.ForRead), AttributeReference)
                                If attr IsNot Nothing AndAlso attr.Tag.ToUpper() = "HANDLEP" Then
                                    If attr.TextString = handleAntiguo Then

                                        ' Asegúrate de tener permisos de escritura
                                        If Not bref.IsWriteEnabled Then
                                            bref.UpgradeOpen()
                                        End If

                                        If Not attr.IsWriteEnabled Then
                                            attr.UpgradeOpen()
                                        End If

                                        attr.TextString = handleNuevo
                                        foundAndUpdated = True
                                        Exit For
                                    End If
                                End If
                            Next

                            If foundAndUpdated Then
                                ed.WriteMessage($"{vbLf}Bloque actualizado con nuevo HANDLEP: {handleNuevo}")
                            End If
                        End If
                    End If
                Next
            End If

            tr.Commit()
        End Using
    End Sub


    ''' <summary>
    ''' Zooms the current view. Passing the origin for both pMin and pMax fits the extents of the
    ''' current space. A pCenter at the origin counts as no center, so a zoom centred exactly on 0,0
    ''' cannot be requested. With dFactor 0 only the center moves and the view size stays.
    ''' </summary>
    Public Shared Sub Zoom(ByVal pMin As Point3d, ByVal pMax As Point3d, ByVal pCenter As Point3d, ByVal dFactor As Double)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Get the number of the current viewport
        Dim iCVPort As Integer = Convert.ToInt32(Core.Application.GetSystemVariable("CVPORT"))

        ' Get the extents of the current space when no points 
        ' or only a center point is provided
        ' Check to see if Model space is current
        If db.TileMode = True Then
            If pMin.Equals(New Point3d()) = True And pMax.Equals(New Point3d()) = True Then
                pMin = db.Extmin
                pMax = db.Extmax
            End If
        Else
            ' Check to see if Paper space is current
            If iCVPort = 1 Then
                ' Get the extents of Paper space
                If pMin.Equals(New Point3d()) = True And pMax.Equals(New Point3d()) = True Then
                    ' With TileMode off, CVPORT 1 is paper space itself; any other value means a
                    ' model-space viewport is active.
                    pMin = db.Pextmin
                    pMax = db.Pextmax
                End If
            Else
                ' Check to see if Model space is current
                If pMin.Equals(New Point3d()) = True And pMax.Equals(New Point3d()) = True Then
                    ' Get the extents of Model space
                    pMin = db.Extmin
                    pMax = db.Extmax
                End If
            End If
        End If

        ' Start a transaction
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Get the current view
            Using dNCurView As ViewTableRecord = doc.Editor.GetCurrentView()
                Dim dNWidth, dNHeight, dNViewRatio As Double
                Dim vNewCentre As Point2d
                Dim matWCStoDCS As Matrix3d
                Dim extents As Extents3d

                ' Translate WCS coordinates to DCS
                matWCStoDCS = Matrix3d.PlaneToWorld(dNCurView.ViewDirection)
                matWCStoDCS = Matrix3d.Displacement(dNCurView.Target - Point3d.Origin) * matWCStoDCS
                matWCStoDCS = Matrix3d.Rotation(-dNCurView.ViewTwist, dNCurView.ViewDirection, dNCurView.Target) * matWCStoDCS

                If pCenter.DistanceTo(Point3d.Origin) <> 0 Then
                    pMin = New Point3d(pCenter.X - (dNCurView.Width / 2), pCenter.Y - (dNCurView.Height / 2), 0)
                    pMax = New Point3d((dNCurView.Width / 2) + pCenter.X, (dNCurView.Height / 2) + pCenter.Y, 0)
                End If

                ' Create an extents object using a line
                Using acLine As Line = New Line(pMin, pMax)
                    extents = New Extents3d(acLine.Bounds.Value.MinPoint, acLine.Bounds.Value.MaxPoint)
                End Using

                dNViewRatio = (dNCurView.Width / dNCurView.Height)

                matWCStoDCS = matWCStoDCS.Inverse()
                ' Calculate the new extents of the zoom window
                extents.TransformBy(matWCStoDCS)

                If pCenter.DistanceTo(Point3d.Origin) <> 0 Then
                    dNWidth = dNCurView.Width
                    dNHeight = dNCurView.Height
                    If dFactor = 0 Then
                        pCenter = pCenter.TransformBy(matWCStoDCS)
                    End If
                    vNewCentre = New Point2d(pCenter.X, pCenter.Y)
                Else
                    dNWidth = extents.MaxPoint.X - extents.MinPoint.X
                    dNHeight = extents.MaxPoint.Y - extents.MinPoint.Y
                    vNewCentre = New Point2d(((extents.MaxPoint.X + extents.MinPoint.X) * (0.5)), ((extents.MaxPoint.Y + extents.MinPoint.Y) * (0.5)))
                End If

                ' Keeps the view's aspect ratio by raising the height when the window is wider
                ' than the view. Example: width 100 and height 20 in a view with ratio 2 give
                ' height 50.
                If dNWidth > (dNHeight * dNViewRatio) Then
                    dNHeight = dNWidth / dNViewRatio
                End If

                If dFactor <> 0 Then
                    dNCurView.Height = dNHeight * dFactor
                    dNCurView.Width = dNWidth * dFactor
                End If

                ' Set the zoom center
                dNCurView.CenterPoint = vNewCentre

                ' Set the current view
                doc.Editor.SetCurrentView(dNCurView)
            End Using

            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Solves x²(x + A) = B for x by Newton–Raphson from x = 10, using the derivative 3x² + 2Ax and
    ''' stopping when a step is below 0.0001. Example: A = 0, B = 8 first steps by 992/300 ≈ 3.31 to
    ''' 6.69 and then converges to 2. There is no iteration limit.
    ''' </summary>
    Public Shared Function EcCambioCondiciones(ByVal Parametro_A As Double, ByVal Parametro_B As Double) As Object
        'Variables Iniciales de interacion
        Dim parametro_i As Double
        Dim fi(), fid() As Double
        Dim xi(0) As Double
        xi = New Double(0) {}
        xi(0) = 10
        parametro_i = 0
        Dim band As Boolean = False
        'Interacion de Newton Raphson
        While (band = False)
            ReDim Preserve fi(parametro_i)
            fi(parametro_i) = ((xi(parametro_i) ^ 2) * (xi(parametro_i) + Parametro_A)) - Parametro_B

            ReDim Preserve fid(parametro_i)
            fid(parametro_i) = (3 * (xi(parametro_i) ^ 2)) + (2 * Parametro_A * xi(parametro_i))

            ReDim Preserve xi(parametro_i + 1)
            xi(parametro_i + 1) = xi(parametro_i) - (fi(parametro_i) / fid(parametro_i))

            If (Math.Abs(xi(parametro_i + 1) - xi(parametro_i))) < 0.0001 Then
                EcCambioCondiciones = xi(parametro_i + 1)
                band = True
            Else
                ' parametro_i never changes, so only the first two slots of each array are used
                ' and each new estimate is copied back into slot 0.
                xi(parametro_i) = xi(parametro_i + 1)
            End If
        End While

    End Function

    ''' <summary>
    ''' Replaces regap's XData on acObj with a single string, registering regap in the RegAppTable
    ''' first when missing. An AutoCAD error on assignment is shown in a message box and not
    ''' rethrown.
    ''' </summary>
    Public Shared Sub AddXdata(ByRef acObj As DBObject, ByVal StrValue As String, ByRef tr As Transaction, ByRef db As Database, ByVal regap As String)
        Dim acRegAppTbl As RegAppTable
        acRegAppTbl = tr.GetObject(db.RegAppTableId, OpenMode.ForRead)

        ' Registrar la aplicación si no existe
        If acRegAppTbl.Has(regap) = False Then
            Dim acRegAppTblRec As New RegAppTableRecord()
            acRegAppTblRec.Name = regap
            ' The RegAppTable is opened for read and upgraded only when a record has to be added.
            acRegAppTbl.UpgradeOpen()
            acRegAppTbl.Add(acRegAppTblRec)
            tr.AddNewlyCreatedDBObject(acRegAppTblRec, True)
        End If

        Using acXdBlock As New ResultBuffer()
            acXdBlock.Add(New TypedValue(1001, regap))
            ' String XData
            acXdBlock.Add(New TypedValue(DxfCode.ExtendedDataAsciiString, StrValue))

            ' Asignar el XData al objeto
            Try
                acObj.XData = acXdBlock
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
                MsgBox(ex.Message)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Appends a key/value pair to appName's XData, registering appName first when needed. Existing
    ''' pairs are kept and the new pair is added even when the key is already present. GetXDataValue
    ''' returns the first match, so the older value is the one read back; EditXData replaces in
    ''' place instead. acObj must be open for write.
    ''' </summary>
    Public Shared Sub AddXdataPair(acObj As DBObject, key As String, value As String, tr As Transaction, db As Database, appName As String)
        Dim acRegAppTbl As RegAppTable
        acRegAppTbl = tr.GetObject(db.RegAppTableId, OpenMode.ForRead)

        If acRegAppTbl.Has(appName) = False Then
            Dim acRegAppTblRec As New RegAppTableRecord()
            acRegAppTblRec.Name = appName
            acRegAppTbl.UpgradeOpen()
            acRegAppTbl.Add(acRegAppTblRec)
            tr.AddNewlyCreatedDBObject(acRegAppTblRec, True)
        End If

        ' Obtener XData existente
        Dim rbExistente As ResultBuffer = acObj.GetXDataForApplication(appName)

        Dim resultado As New List(Of TypedValue)
        resultado.Add(New TypedValue(1001, appName)) ' siempre nombre de la app al inicio

        If rbExistente IsNot Nothing Then
            Dim lista As List(Of TypedValue) = rbExistente.AsArray().ToList()
            ' The first entry of the existing buffer is appName's own 1001 marker, which is
            ' already at the head of resultado.
            resultado.AddRange(lista.Skip(1)) ' Saltar el que ya incluye el appName
        End If

        resultado.Add(New TypedValue(1000, key))
        resultado.Add(New TypedValue(1000, value))

        ' Assigning XData replaces only the groups of the applications named in the buffer, so
        ' other applications' XData on the object stays.
        acObj.XData = New ResultBuffer(resultado.ToArray())
    End Sub

    ''' <summary>
    ''' Reads the value stored after key clave in appName's XData. Keys compare case-insensitively,
    ''' unlike in EditXData. Returns "" when the application, the key or its 1000 value is missing.
    ''' </summary>
    Public Shared Function GetXDataValue(ent As DBObject, appName As String, clave As String) As String
        Dim rb As ResultBuffer = ent.GetXDataForApplication(appName)
        If rb Is Nothing Then Return ""

        Dim data() As TypedValue = rb.AsArray()
        ' The loop stops one short of the end so data(i + 1) always exists; a key in the last slot
        ' has no value and is skipped.
        For i As Integer = 0 To data.Length - 2
            If data(i).TypeCode = 1000 Then
                Dim key As String = data(i).Value.ToString()
                If key.Equals(clave, StringComparison.OrdinalIgnoreCase) Then
                    If data(i + 1).TypeCode = 1000 Then
                        Return data(i + 1).Value.ToString()
                    End If
                End If
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Returns the names of all block definitions starting with prefijo, compared
    ''' case-sensitively; anonymous and layout blocks are included when they match.
    ''' </summary>
    Public Shared Function ObtenerNombresBloques(ByVal prefijo As String) As List(Of String)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Dim listaNombres As New List(Of String)

        ' Iniciar la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques en modo de lectura
            Dim blkTbl As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)

            ' Iterar sobre las definiciones de bloque
            For Each objId As ObjectId In blkTbl
                Dim blkDef As BlockTableRecord = tr.GetObject(objId, OpenMode.ForRead)

                Dim nombreBloque As String = blkDef.Name

                ' Verificar si el nombre del bloque cumple con la condición de inicio del texto
                If nombreBloque.StartsWith(prefijo) Then

                    listaNombres.Add(nombreBloque)
                End If
            Next
            tr.Commit() ' Commit the transaction when the loop is complete
        End Using

        Return listaNombres ' Devolver la lista de nombres de bloques
    End Function

    ''' <summary>
    ''' Builds a label from the third, fourth and fifth underscore-separated parts of the name.
    ''' Example: "P0_P1_P2_P3_P4" gives "P2 P3/P4", and parts after the fifth are ignored.
    ''' </summary>
    Public Shared Function ObtenerTextoDesdeNombreBloque(ByVal nombreBloque As String) As String
        ' Separar el nombre del bloque por guiones bajos
        Dim partes() As String = nombreBloque.Split("_"c)

        ' Verificar si hay suficientes partes en el nombre del bloque
        If partes.Length >= 5 Then
            ' Concatenar la tercera, cuarta y quinta parte
            Return partes(2) & " " & partes(3) & "/" & partes(4)
        Else
            Return "Formato inválido"
        End If
    End Function

    ''' <summary>
    ''' Same as FiltrarPorIniciarConNCondiciones with exactly two prefixes.
    ''' </summary>
    Public Shared Function FiltrarPorIniciarCon2Condiciones(ByVal Cond1 As String, ByVal Cond2 As String) As String
        Dim resultado As New List(Of String)()

        ' Solicitar al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Iniciar la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques en modo de lectura
            Dim blkTbl As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)

            ' Iterar sobre todas las definiciones de bloques
            For Each objId As ObjectId In blkTbl
                Dim btr As BlockTableRecord = tr.GetObject(objId, OpenMode.ForRead)
                Dim blockName As String = btr.Name

                ' Verifica si el bloque no es anónimo ni compuesto solo por caracteres especiales
                If Not btr.IsAnonymous AndAlso Not blockName.StartsWith("*") Then
                    ' Verifica si el nombre del bloque comienza con alguna de las condiciones
                    If blockName.StartsWith(Cond1) OrElse blockName.StartsWith(Cond2) Then
                        resultado.Add(blockName)
                    End If
                End If
            Next

            ' Commit de la transacción (no se hacen cambios, pero se cierra correctamente)
            tr.Commit()
        End Using

        Return String.Join(",", resultado)
    End Function

    ''' <summary>
    ''' Same as FiltrarPorIniciarConNCondiciones with a single prefix.
    ''' </summary>
    Public Shared Function FiltrarPorIniciarCon1Condicion(ByVal Cond1 As String) As String
        Dim resultado As New List(Of String)()

        ' Solicitar al documento actual
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Iniciar la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques en modo de lectura
            Dim blkTbl As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)

            ' Iterar sobre todas las definiciones de bloques
            For Each objId As ObjectId In blkTbl
                Dim btr As BlockTableRecord = tr.GetObject(objId, OpenMode.ForRead)
                Dim blockName As String = btr.Name

                ' Verifica si el bloque no es anónimo ni compuesto solo por caracteres especiales
                If Not btr.IsAnonymous AndAlso Not blockName.StartsWith("*") Then
                    ' Verifica si el nombre del bloque comienza con la condición
                    If blockName.StartsWith(Cond1) Then
                        resultado.Add(blockName)
                    End If
                End If

            Next

            ' Commit de la transacción (no se hacen cambios, pero se cierra correctamente)
            tr.Commit()
        End Using

        Return String.Join(",", resultado)

    End Function

    ''' <summary>
    ''' Returns the names of non-anonymous block definitions that start with any of the prefixes,
    ''' comma-joined for use as a BlockName selection filter, where commas separate alternatives.
    ''' The prefix match is case-sensitive. No matching definition gives an empty string.
    ''' </summary>
    Public Shared Function FiltrarPorIniciarConNCondiciones(ParamArray condiciones() As String) As String
        Dim resultado As New List(Of String)()

        ' Obtener el documento y la base de datos
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Validar que se hayan pasado condiciones
        If condiciones Is Nothing OrElse condiciones.Length = 0 Then
            Return String.Empty
        End If

        ' Iniciar la transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Abrir la tabla de bloques en modo de lectura
            Dim blkTbl As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)

            ' Iterar sobre todas las definiciones de bloque
            For Each objId As ObjectId In blkTbl
                Dim btr As BlockTableRecord = tr.GetObject(objId, OpenMode.ForRead)
                Dim blockName As String = btr.Name

                ' Verificar que el bloque no sea anónimo ni compuesto solo por caracteres especiales
                If Not btr.IsAnonymous AndAlso Not blockName.StartsWith("*") Then
                    ' Verificar que el nombre del bloque comience con alguna de las condiciones ingresadas
                    For Each condicion In condiciones
                        If blockName.StartsWith(condicion) Then
                            resultado.Add(blockName)
                            Exit For ' Evitar duplicados si cumple más de una condición
                        End If
                    Next
                End If
            Next

            ' Confirmar la transacción (no se hacen cambios, solo lectura)
            tr.Commit()
        End Using

        ' Retornar los resultados como una cadena separada por comas
        Return String.Join(",", resultado.Distinct())
    End Function

    ''' <summary>
    ''' Sets the ACI colour of the block with hex handle handleBloque. Every exception, including
    ''' one from a malformed handle, is caught and only reported on the command line.
    ''' </summary>
    Public Shared Sub AsignarColorABloquePorHandle(ByVal handleBloque As String, ByVal colorIndex As Short)
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Try
            Using tr As Transaction = db.TransactionManager.StartTransaction()
                Dim objHandle As New Handle(Convert.ToInt64(handleBloque, 16))
                Dim objId As ObjectId = db.GetObjectId(False, objHandle, 0)

                If objId.IsValid Then
                    Dim ent As BlockReference = TryCast(tr.GetObject(objId, OpenMode.ForWrite, False, True), BlockReference)
                    If ent IsNot Nothing Then
                        ' Asignar color por índice
                        ent.Color = Autodesk.AutoCAD.Colors.Color.FromColorIndex(Autodesk.AutoCAD.Colors.ColorMethod.ByAci, colorIndex)
                    Else
                        ed.WriteMessage($"{vbLf}El objeto con handle {handleBloque} no es un BlockReference.")
                    End If
                Else
                    ed.WriteMessage($"{vbLf}No se encontró objeto con handle: {handleBloque}")
                End If

                tr.Commit()
            End Using
        Catch ex As System.Exception
            ed.WriteMessage($"{vbLf}Error: {ex.Message}")
        End Try
    End Sub

End Class
