' Stand-in for the AutoCAD .NET API (part: drawing files) written for EasyNet. It reads and writes the
' stand-in's own plain text drawing format, which stands in for DWG:
'
'   # comment                         lines starting with # are comments; blank lines are ignored
'   ATTDEF <TAG>|<default text>       block-library shorthand: an attribute definition in model space at
'                                     0,0 (tag upper-cased), in file order
'   <HANDLE><TAB><Type><TAB><field>=<value><TAB>...
'                                     one database object: hex handle, class name (BlockReference, Line,
'                                     AlignedDimension, AttributeReference, AttributeDefinition,
'                                     BlockTable, BlockTableRecord, LayerTable(Record), TextStyle...,
'                                     DimStyle..., RegApp..., DBDictionary, Xrecord) and its stored fields
'
' Field values: text with %, tab, CR, LF and | written as %25 %09 %0D %0A %7C; numbers in invariant
' culture; enums by name; points x,y,z; colours as their ACI number; a reference to another object as
' its hex handle (empty for none); lists as items joined by |; a typed value (XData, Xrecord data) as
' <group code>:<value>. Every object carries Owner, Erased and XD (its XData) besides its own fields,
' e.g. "2A<TAB>BlockReference<TAB>Owner=1F<TAB>...<TAB>Layer=Redes_Primarias<TAB>ColorIndex=4<TAB>
' Position=10,5,0<TAB>Rotation=0<TAB>Btr=21<TAB>Atts=2B|2C". The named-objects dictionary is the
' DBDictionary without owner. A file with no object lines gets the default tables first.
' SAVE writes every object that is not erased; ReadDwgFile/OPEN read it back with the same handles.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.DatabaseServices
    Friend Module DwgFile
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Friend Sub Read(db As Database, path As String)
            Dim recs As New List(Of KeyValuePair(Of DBObject, String())), defs As New List(Of String)
            For Each line In File.ReadAllLines(path)
                If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
                If line.StartsWith("ATTDEF ") Then defs.Add(line.Substring(7)) : Continue For
                Dim f = line.Split(ControlChars.Tab)
                Dim o = DirectCast(Activator.CreateInstance(GetType(DBObject).Assembly.GetType(GetType(DBObject).Namespace & "." & f(1)), True), DBObject)
                o.Db = db : o.H = Convert.ToInt64(f(0), 16)
                db.Objs(o.H) = o
                db.NextH = Math.Max(db.NextH, o.H + 1)
                recs.Add(New KeyValuePair(Of DBObject, String())(o, f.Skip(2).ToArray()))
            Next
            For Each r In recs : Apply(r.Key, r.Value) : Next
            If recs.Count = 0 Then db.MakeDefaults()
            For Each d In defs
                Dim p = d.Split("|"c)
                db.ModelSpace.AppendEntity(New AttributeDefinition With {.Tag = p(0).Trim().ToUpperInvariant(), .TextString = If(p.Length > 1, d.Substring(p(0).Length + 1), "")})
            Next
        End Sub

        Friend Sub Save(db As Database, path As String)
            File.WriteAllLines(path, {"# EasyNet stand-in drawing (text form; see DwgFile.vb)"}.Concat(
                db.Objs.Values.Where(Function(o) Not o.Erased).OrderBy(Function(o) o.H).Select(Function(o) o.H.ToString("X") & vbTab & o.GetType().Name & vbTab & Fields(o))))
        End Sub

        Private Function FieldList(t As Type) As List(Of FieldInfo)
            Dim l As New List(Of FieldInfo)
            While t IsNot GetType(Object)
                l.AddRange(t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Where(Function(f) Not {"Db", "H", "WriteEnabled"}.Contains(f.Name)))
                t = t.BaseType
            End While
            Return l
        End Function

        ''' <summary>The object's stored fields as name=value pairs joined by tabs.</summary>
        Friend Function Fields(o As DBObject) As String
            Return String.Join(vbTab, FieldList(o.GetType()).Select(Function(f) f.Name.TrimStart("_"c) & "=" & Encode(f.GetValue(o))))
        End Function

        Friend Sub Apply(o As DBObject, pairs As String)
            Apply(o, pairs.Split(ControlChars.Tab))
        End Sub
        Private Sub Apply(o As DBObject, pairs As String())
            Dim fl = FieldList(o.GetType())
            For Each p In pairs
                Dim i = p.IndexOf("="c)
                Dim f = fl.FirstOrDefault(Function(x) x.Name.TrimStart("_"c) = p.Substring(0, i))
                If f IsNot Nothing Then f.SetValue(o, Decode(p.Substring(i + 1), f.FieldType, o.Db))
            Next
        End Sub

        ''' <summary>A copy of the object that belongs to no database yet.</summary>
        Friend Function Copy(o As DBObject) As DBObject
            Dim c = DirectCast(Activator.CreateInstance(o.GetType(), True), DBObject)
            c.Db = o.Db
            Apply(c, Fields(o))
            c.Db = Nothing : c.Owner = Nothing
            Return c
        End Function

        Private Function Encode(v As Object) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is String Then Return CStr(v).Replace("%", "%25").Replace(vbTab, "%09").Replace(vbCr, "%0D").Replace(vbLf, "%0A").Replace("|", "%7C")
            If TypeOf v Is Point3d Then Return v.ToString()
            If TypeOf v Is ObjectId Then Return Encode(DirectCast(v, ObjectId).Obj)
            If TypeOf v Is DBObject Then Return DirectCast(v, DBObject).H.ToString("X")
            If TypeOf v Is Color Then Return DirectCast(v, Color).ColorIndex.ToString()
            If TypeOf v Is TypedValue Then Return DirectCast(v, TypedValue).TypeCode & ":" & Encode(DirectCast(v, TypedValue).Value)
            If TypeOf v Is IList Then Return String.Join("|", DirectCast(v, IList).Cast(Of Object).Select(AddressOf Encode))
            If TypeOf v Is Double Then Return DirectCast(v, Double).ToString("R", Inv)
            Return Convert.ToString(v, Inv)
        End Function

        Private Function Decode(s As String, t As Type, db As Database) As Object
            If t Is GetType(String) Then Return Uri.UnescapeDataString(s)
            If t Is GetType(Point3d) Then
                Dim c = s.Split(","c).Select(Function(x) Double.Parse(x, Inv)).ToArray()
                Return New Point3d(c(0), c(1), c(2))
            End If
            If t Is GetType(ObjectId) Then Return New ObjectId(DirectCast(Decode(s, GetType(DBObject), db), DBObject))
            If GetType(DBObject).IsAssignableFrom(t) Then
                Dim o As DBObject = Nothing
                Return If(s <> "" AndAlso db.Objs.TryGetValue(Convert.ToInt64(s, 16), o), o, Nothing)
            End If
            If t Is GetType(Color) Then Return Color.FromColorIndex(ColorMethod.ByAci, Short.Parse(s))
            If t Is GetType(TypedValue) Then
                Dim i = s.IndexOf(":"c)
                Return New TypedValue(Integer.Parse(s.Substring(0, i)), Uri.UnescapeDataString(s.Substring(i + 1)))
            End If
            If t.IsEnum Then Return [Enum].Parse(t, s)
            If t.IsGenericType Then
                Dim l = DirectCast(Activator.CreateInstance(t), IList)
                If s <> "" Then
                    For Each p In s.Split("|"c) : l.Add(Decode(p, t.GetGenericArguments()(0), db)) : Next
                End If
                Return l
            End If
            Return Convert.ChangeType(s, t, Inv)
        End Function
    End Module
End Namespace
