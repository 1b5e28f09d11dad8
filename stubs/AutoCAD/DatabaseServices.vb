' Stand-in for the AutoCAD .NET API (part: DatabaseServices) written for EasyNet: the in-memory drawing.
' Objects get upper-case hex handles when they join a database. A transaction that ends without Commit
' undoes what it did: objects it added are erased and objects it opened for write (or upgraded) get
' their fields back from a snapshot taken in the DwgFile text form.
Imports System.Globalization
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.DatabaseServices
    ''' <summary>
    ''' An in-memory drawing database that objects join through SymbolTable.Add,
    ''' BlockTableRecord.AppendEntity, AttributeCollection.AppendAttribute and DBDictionary.SetAt,
    ''' all of which go through Database.Add to get a handle and be enrolled in the top transaction.
    ''' Transaction.GetObject for write and DBObject.UpgradeOpen snapshot an object's fields before
    ''' the first change. A nested transaction that commits passes its added objects and snapshots
    ''' to the outer one. Abort or Dispose without Commit restores the snapshots and flags the added
    ''' objects erased. Enumerations of tables, blocks, dictionaries and attributes skip erased
    ''' objects.
    ''' </summary>
    Public Enum OpenMode
        ForRead
        ForWrite
    End Enum
    Public Enum FileOpenMode
        OpenForReadAndAllShare = 3
    End Enum
    Public Enum DxfCode
        Start = 0
        Text = 1
        BlockName = 2
        LayerName = 8
        Real = 40
        Int16 = 70
        ExtendedDataAsciiString = 1000
        ExtendedDataRegAppName = 1001
        ExtendedDataReal = 1040
    End Enum
    ''' <summary>Hundredths of a millimetre.</summary>
    Public Enum LineWeight
        ByLayer = -1
        LineWeight000 = 0
        LineWeight030 = 30
    End Enum

    Public Structure Handle
        Public ReadOnly Property Value As Long
        Public Sub New(value As Long)
            Me.Value = value
        End Sub
        Public Overrides Function ToString() As String
            Return Value.ToString("X")
        End Function
    End Structure

    Public Structure ObjectId
        Friend ReadOnly Obj As DBObject
        Friend Sub New(o As DBObject)
            Obj = o
        End Sub
        Public ReadOnly Property IsValid As Boolean
            Get
                Return Obj IsNot Nothing AndAlso Obj.Db IsNot Nothing
            End Get
        End Property
        Friend ReadOnly Property Live As Boolean
            Get
                Return IsValid AndAlso Not Obj.Erased
            End Get
        End Property
        Public ReadOnly Property ObjectClass As Runtime.RXClass
            Get
                Return New Runtime.RXClass(Obj.DxfName)
            End Get
        End Property
        Public Shared Operator =(a As ObjectId, b As ObjectId) As Boolean
            Return a.Obj Is b.Obj
        End Operator
        Public Shared Operator <>(a As ObjectId, b As ObjectId) As Boolean
            Return a.Obj IsNot b.Obj
        End Operator
    End Structure

    Public Structure TypedValue
        Public ReadOnly Property TypeCode As Short
        Public ReadOnly Property Value As Object
        ''' <summary>The value takes the type of its group code (reals Double, 16-bit groups Short, ...).</summary>
        Public Sub New(typeCode As Integer, value As Object)
            Me.TypeCode = CShort(typeCode)
            Dim c = typeCode, t As Type = Nothing
            If (c >= 10 AndAlso c < 60) OrElse (c >= 110 AndAlso c < 150) OrElse (c >= 210 AndAlso c < 240) OrElse (c >= 1010 AndAlso c < 1060) Then
                t = GetType(Double)
            ElseIf (c >= 60 AndAlso c < 80) OrElse (c >= 170 AndAlso c < 180) OrElse (c >= 270 AndAlso c < 290) OrElse c = 1070 Then
                t = GetType(Short)
            ElseIf (c >= 90 AndAlso c < 100) OrElse c = 1071 Then
                t = GetType(Integer)
            ElseIf c < 10 OrElse (c >= 1000 AndAlso c < 1010) Then
                t = GetType(String)
            End If
            Me.Value = If(value Is Nothing OrElse t Is Nothing, value, Convert.ChangeType(value, t, CultureInfo.InvariantCulture))
        End Sub
    End Structure

    Public Class ResultBuffer
        Implements IDisposable
        Friend ReadOnly Values As New List(Of TypedValue)
        Public Sub New(ParamArray values As TypedValue())
            Me.Values.AddRange(values)
        End Sub
        Public Sub Add(v As TypedValue)
            Values.Add(v)
        End Sub
        Public Function AsArray() As TypedValue()
            Return Values.ToArray()
        End Function
        Public Function GetEnumerator() As ResultBufferEnumerator
            Return New ResultBufferEnumerator(Values)
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
    Public Class ResultBufferEnumerator
        Private ReadOnly Values As List(Of TypedValue)
        Private i As Integer = -1
        Friend Sub New(values As List(Of TypedValue))
            Me.Values = values
        End Sub
        Public Function MoveNext() As Boolean
            i += 1
            Return i < Values.Count
        End Function
        Public ReadOnly Property Current As TypedValue
            Get
                Return Values(i)
            End Get
        End Property
    End Class

    Public MustInherit Class DBObject
        Implements IDisposable
        Friend Db As Database
        Friend H As Long
        Friend WriteEnabled As Boolean
        Friend Owner As DBObject
        Friend Erased As Boolean
        Friend XD As New List(Of TypedValue)

        Public ReadOnly Property Handle As Handle
            Get
                Return New Handle(H)
            End Get
        End Property
        Public ReadOnly Property ObjectId As ObjectId
            Get
                Return If(Db Is Nothing, Nothing, New ObjectId(Me))
            End Get
        End Property
        Friend Overridable ReadOnly Property DxfName As String
            Get
                Return Me.GetType().Name.ToUpperInvariant()
            End Get
        End Property
        Public ReadOnly Property IsWriteEnabled As Boolean
            Get
                Return WriteEnabled
            End Get
        End Property
        Public Sub UpgradeOpen()
            Db?.TransactionManager.Top?.Track(Me)
            WriteEnabled = True
        End Sub
        ''' <summary>
        ''' Only sets the flag, with no check of the open mode, whereas AutoCAD throws
        ''' eNotOpenForWrite when the object is not open for write.
        ''' </summary>
        Public Sub [Erase]()
            Erased = True
        End Sub
        ''' <summary>All applications' groups; setting replaces only the groups of the applications in the buffer.</summary>
        Public Property XData As ResultBuffer
            Get
                Return If(XD.Count = 0, Nothing, New ResultBuffer(XD.ToArray()))
            End Get
            Set(value As ResultBuffer)
                For Each g In Groups(value.Values)
                    Dim old = Groups(XD).FirstOrDefault(Function(o) o(0).Value.Equals(g(0).Value))
                    If old IsNot Nothing Then XD.RemoveRange(XD.IndexOf(old(0)), old.Count)
                    If g.Count > 1 Then XD.AddRange(g)
                Next
            End Set
        End Property
        Public Function GetXDataForApplication(appName As String) As ResultBuffer
            Dim g = Groups(XD).FirstOrDefault(Function(o) String.Equals(CStr(o(0).Value), appName, StringComparison.OrdinalIgnoreCase))
            Return If(g Is Nothing, Nothing, New ResultBuffer(g.ToArray()))
        End Function
        Private Shared Function Groups(l As List(Of TypedValue)) As List(Of List(Of TypedValue))
            Dim r As New List(Of List(Of TypedValue))
            For Each v In l
                If v.TypeCode = DxfCode.ExtendedDataRegAppName Then r.Add(New List(Of TypedValue))
                If r.Count > 0 Then r(r.Count - 1).Add(v)
            Next
            Return r
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public MustInherit Class Entity
        Inherits DBObject
        Public Property Layer As String = "0"
        Public Property ColorIndex As Integer = 256
        Public Property LineWeight As LineWeight = LineWeight.ByLayer
        Public Property Visible As Boolean = True
        Public Property Color As Color
            Get
                Return Color.FromColorIndex(ColorMethod.ByAci, CShort(ColorIndex))
            End Get
            Set(value As Color)
                ColorIndex = value.ColorIndex
            End Set
        End Property
        ''' <summary>Points that place the entity (used for bounds, picking and LIST).</summary>
        Friend MustOverride Function Points() As Point3d()
        Public MustOverride Sub TransformBy(m As Matrix3d)
        ''' <summary>
        ''' Takes only the layer from CLAYER and always resets colour and lineweight to ByLayer,
        ''' whereas AutoCAD takes the current colour (CECOLOR), lineweight (CELWEIGHT) and the other
        ''' entity defaults from the database.
        ''' </summary>
        Public Overridable Sub SetDatabaseDefaults()
            Layer = CStr(ApplicationServices.Core.Application.GetSystemVariable("CLAYER"))
            ColorIndex = 256
            LineWeight = LineWeight.ByLayer
        End Sub
        Public ReadOnly Property Bounds As Extents3d?
            Get
                Dim p = Points()
                Dim e = New Extents3d(p(0), p(0))
                For Each q In p
                    e = New Extents3d(New Point3d(Math.Min(e.MinPoint.X, q.X), Math.Min(e.MinPoint.Y, q.Y), Math.Min(e.MinPoint.Z, q.Z)),
                                      New Point3d(Math.Max(e.MaxPoint.X, q.X), Math.Max(e.MaxPoint.Y, q.Y), Math.Max(e.MaxPoint.Z, q.Z)))
                Next
                Return e
            End Get
        End Property
        Friend Overridable Function DistanceTo(p As Point3d) As Double
            Return Points().Min(Function(q) New Point3d(q.X, q.Y, 0).DistanceTo(New Point3d(p.X, p.Y, 0)))
        End Function
    End Class

    Public Class BlockReference
        Inherits Entity
        Public Property Position As Point3d
        Public Property Rotation As Double
        Friend Btr As ObjectId
        Friend Atts As New List(Of ObjectId)
        Friend Sub New()
        End Sub
        Public Sub New(position As Point3d, blockTableRecordId As ObjectId)
            Me.Position = position
            Btr = blockTableRecordId
        End Sub
        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "INSERT"
            End Get
        End Property
        Public ReadOnly Property BlockTableRecord As ObjectId
            Get
                Return Btr
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return DirectCast(Btr.Obj, BlockTableRecord).Name
            End Get
        End Property
        Public ReadOnly Property AttributeCollection As AttributeCollection
            Get
                Return New AttributeCollection(Me)
            End Get
        End Property
        Public ReadOnly Property BlockTransform As Matrix3d
            Get
                Return Matrix3d.Displacement(Position - Point3d.Origin) * Matrix3d.Rotation(Rotation, New Vector3d(0, 0, 1), Point3d.Origin)
            End Get
        End Property
        Friend Overrides Function Points() As Point3d()
            Return {Position}
        End Function
        ''' <summary>Moves the insertion point and its attributes; the rotation follows the transformed X axis.</summary>
        Public Overrides Sub TransformBy(m As Matrix3d)
            Dim x = New Point3d(Position.X + Math.Cos(Rotation), Position.Y + Math.Sin(Rotation), Position.Z).TransformBy(m)
            Position = Position.TransformBy(m)
            Rotation = Line.AngleOf(Position, x)
            For Each a In AttributeCollection
                a.Obj.Db?.TransactionManager.Top?.Track(a.Obj)
                DirectCast(a.Obj, Entity).TransformBy(m)
            Next
        End Sub
    End Class

    Public Class AttributeCollection
        Implements IEnumerable(Of ObjectId)
        Private ReadOnly R As BlockReference
        Friend Sub New(r As BlockReference)
            Me.R = r
        End Sub
        Public Function AppendAttribute(a As AttributeReference) As ObjectId
            a.Owner = R
            R.Db?.Add(a)
            Dim id = New ObjectId(a)
            R.Atts.Add(id)
            Return id
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Enumerable.Count(Me)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of ObjectId) Implements IEnumerable(Of ObjectId).GetEnumerator
            Return R.Atts.Where(Function(i) i.Obj IsNot Nothing AndAlso Not i.Obj.Erased).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class AttributeDefinition
        Inherits Entity
        Public Property Tag As String
        Public Property TextString As String = ""
        Public Property Position As Point3d
        ''' <summary>
        ''' Read-only and always False here, whereas in AutoCAD Constant and
        ''' IsMTextAttributeDefinition can also be set.
        ''' </summary>
        Public ReadOnly Property Constant As Boolean
        Public ReadOnly Property IsMTextAttributeDefinition As Boolean
        Friend Overrides Function Points() As Point3d()
            Return {Position}
        End Function
        Public Overrides Sub TransformBy(m As Matrix3d)
            Position = Position.TransformBy(m)
        End Sub
    End Class

    Public Class AttributeReference
        Inherits Entity
        Public Property Tag As String
        Public Property TextString As String = ""
        Public Property Position As Point3d
        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "ATTRIB"
            End Get
        End Property
        Public Sub SetAttributeFromBlock(def As AttributeDefinition, blockTransform As Matrix3d)
            Tag = def.Tag
            TextString = def.TextString
            Position = def.Position.TransformBy(blockTransform)
            Layer = def.Layer
        End Sub
        ''' <summary>Nothing to lay out: there are no multi-line attributes here.</summary>
        Public Sub UpdateMTextAttribute()
        End Sub
        Friend Overrides Function Points() As Point3d()
            Return {Position}
        End Function
        Public Overrides Sub TransformBy(m As Matrix3d)
            Position = Position.TransformBy(m)
        End Sub
    End Class

    Public Class Line
        Inherits Entity
        Public Property StartPoint As Point3d
        Public Property EndPoint As Point3d
        Friend Sub New()
        End Sub
        Public Sub New(a As Point3d, b As Point3d)
            StartPoint = a
            EndPoint = b
        End Sub
        Public ReadOnly Property Length As Double
            Get
                Return StartPoint.DistanceTo(EndPoint)
            End Get
        End Property
        ''' <summary>Angle of start to end in the XY plane, in [0, 2pi).</summary>
        Public ReadOnly Property Angle As Double
            Get
                Return AngleOf(StartPoint, EndPoint)
            End Get
        End Property
        Friend Shared Function AngleOf(a As Point3d, b As Point3d) As Double
            Dim r = Math.Atan2(b.Y - a.Y, b.X - a.X)
            Return If(r < 0, r + 2 * Math.PI, r)
        End Function
        Friend Overrides Function Points() As Point3d()
            Return {StartPoint, EndPoint}
        End Function
        Public Overrides Sub TransformBy(m As Matrix3d)
            StartPoint = StartPoint.TransformBy(m)
            EndPoint = EndPoint.TransformBy(m)
        End Sub
        Friend Overrides Function DistanceTo(p As Point3d) As Double
            Dim dx = EndPoint.X - StartPoint.X, dy = EndPoint.Y - StartPoint.Y, l2 = dx * dx + dy * dy
            Dim t = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((p.X - StartPoint.X) * dx + (p.Y - StartPoint.Y) * dy) / l2)))
            Return Math.Sqrt((StartPoint.X + t * dx - p.X) ^ 2 + (StartPoint.Y + t * dy - p.Y) ^ 2)
        End Function
    End Class

    Public MustInherit Class Dimension
        Inherits Entity
        Public Property Suffix As String = ""
        Public Property DimensionStyle As ObjectId
        Public Property Dimtxt As Double
        Public Property Dimdec As Integer
        Public Property Dimsd1 As Boolean
        Public Property Dimsd2 As Boolean
        Public Property Dimse1 As Boolean
        Public Property Dimse2 As Boolean
        Public MustOverride ReadOnly Property Measurement As Double
        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "DIMENSION"
            End Get
        End Property
        Public Overrides Sub SetDatabaseDefaults()
            MyBase.SetDatabaseDefaults()
            DimensionStyle = ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.Database.Dimstyle
        End Sub
    End Class

    Public Class AlignedDimension
        Inherits Dimension
        Public Property XLine1Point As Point3d
        Public Property XLine2Point As Point3d
        Public Property DimLinePoint As Point3d
        Public Overrides ReadOnly Property Measurement As Double
            Get
                Return XLine1Point.DistanceTo(XLine2Point)
            End Get
        End Property
        Friend Overrides Function Points() As Point3d()
            Return {XLine1Point, XLine2Point, DimLinePoint}
        End Function
        Public Overrides Sub TransformBy(m As Matrix3d)
            XLine1Point = XLine1Point.TransformBy(m)
            XLine2Point = XLine2Point.TransformBy(m)
            DimLinePoint = DimLinePoint.TransformBy(m)
        End Sub
    End Class

    Public MustInherit Class SymbolTableRecord
        Inherits DBObject
        Public Property Name As String
    End Class

    Public MustInherit Class SymbolTable
        Inherits DBObject
        Implements IEnumerable(Of ObjectId)
        Friend Recs As New List(Of ObjectId)
        Public Function Has(name As String) As Boolean
            Return Find(name) IsNot Nothing
        End Function
        Friend Function Find(name As String) As SymbolTableRecord
            Return Me.Select(Function(i) DirectCast(i.Obj, SymbolTableRecord)).FirstOrDefault(Function(r) String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public ReadOnly Property Item(name As String) As ObjectId
            Get
                Dim r = Find(name)
                If r Is Nothing Then Throw New Runtime.Exception("eKeyNotFound: " & name)
                Return r.ObjectId
            End Get
        End Property
        ''' <summary>
        ''' A duplicate name is accepted, and Find then returns the first live record with that
        ''' name, whereas AutoCAD throws eDuplicateRecordName. The table also need not be open for
        ''' write here.
        ''' </summary>
        Public Function Add(rec As SymbolTableRecord) As ObjectId
            rec.Owner = Me
            Db.Add(rec)
            Recs.Add(rec.ObjectId)
            Return rec.ObjectId
        End Function
        Public Function GetEnumerator() As IEnumerator(Of ObjectId) Implements IEnumerable(Of ObjectId).GetEnumerator
            Return Recs.Where(Function(i) i.Live).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
    Public Class BlockTable
        Inherits SymbolTable
    End Class
    Public Class LayerTable
        Inherits SymbolTable
    End Class
    Public Class TextStyleTable
        Inherits SymbolTable
    End Class
    Public Class DimStyleTable
        Inherits SymbolTable
    End Class
    Public Class RegAppTable
        Inherits SymbolTable
    End Class

    Public Class BlockTableRecord
        Inherits SymbolTableRecord
        Implements IEnumerable(Of ObjectId)
        Public Const ModelSpace As String = "*Model_Space"
        Friend Ents As New List(Of ObjectId)
        Public Function AppendEntity(e As Entity) As ObjectId
            e.Owner = Me
            Db.Add(e)
            Ents.Add(e.ObjectId)
            Return e.ObjectId
        End Function
        Public ReadOnly Property HasAttributeDefinitions As Boolean
            Get
                Return Me.Any(Function(i) TypeOf i.Obj Is AttributeDefinition)
            End Get
        End Property
        Public ReadOnly Property IsLayout As Boolean
            Get
                Return Name.StartsWith(ModelSpace, StringComparison.OrdinalIgnoreCase) OrElse Name.StartsWith("*Paper_Space", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
        Public ReadOnly Property IsAnonymous As Boolean
            Get
                Return Name.StartsWith("*") AndAlso Not IsLayout
            End Get
        End Property
        ''' <summary>Blocks here have no parameters.</summary>
        Public ReadOnly Property IsDynamicBlock As Boolean
        Public Function GetEnumerator() As IEnumerator(Of ObjectId) Implements IEnumerable(Of ObjectId).GetEnumerator
            Return Ents.Where(Function(i) i.Live).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
    Public Class LayerTableRecord
        Inherits SymbolTableRecord
        Public Property IsLocked As Boolean
    End Class
    Public Class TextStyleTableRecord
        Inherits SymbolTableRecord
        Public Property FileName As String
    End Class
    Public Class RegAppTableRecord
        Inherits SymbolTableRecord
    End Class
    Public Class DimStyleTableRecord
        Inherits SymbolTableRecord
        Public Property Dimtxt As Double = 2.5
        Public Property Dimdec As Integer = 4
        Public Property Dimtad As Integer
        Public Property Dimclrt As Color = Color.FromColorIndex(ColorMethod.ByAci, 0)
        Public Property Dimasz As Double = 2.5
        Public Property Dimexo As Double = 0.625
        Public Property Dimexe As Double = 1.25
        Public Property Dimlfac As Double = 1
        Public Property Dimsd1 As Boolean
        Public Property Dimsd2 As Boolean
        Public Property Dimse1 As Boolean
        Public Property Dimse2 As Boolean
        Public Property Dimtih As Boolean = True
        Public Property Dimtxsty As ObjectId
    End Class
    ''' <summary>A view of the drawing (not kept in a table here).</summary>
    Public Class ViewTableRecord
        Inherits SymbolTableRecord
        Public Property ViewDirection As New Vector3d(0, 0, 1)
        Public Property Target As Point3d
        Public Property ViewTwist As Double
        Public Property Width As Double = 160
        Public Property Height As Double = 90
        Public Property CenterPoint As Point2d
    End Class

    ''' <summary>Dictionary with case-insensitive keys.</summary>
    Public Class DBDictionary
        Inherits DBObject
        Friend Keys As New List(Of String)
        Friend Ids As New List(Of ObjectId)
        Private Function IndexOf(key As String) As Integer
            For i = 0 To Keys.Count - 1
                If Ids(i).Live AndAlso String.Equals(Keys(i), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
        Public Function Contains(key As String) As Boolean
            Return IndexOf(key) >= 0
        End Function
        Public Function GetAt(key As String) As ObjectId
            Dim i = IndexOf(key)
            If i < 0 Then Throw New Runtime.Exception("eKeyNotFound: " & key)
            Return Ids(i)
        End Function
        Public Function SetAt(key As String, value As DBObject) As ObjectId
            Dim i = IndexOf(key)
            If i >= 0 Then
                Ids(i).Obj.Erase()
                Keys.RemoveAt(i) : Ids.RemoveAt(i)
            End If
            value.Owner = Me
            Db.Add(value)
            Keys.Add(key) : Ids.Add(value.ObjectId)
            Return value.ObjectId
        End Function
    End Class

    Public Class Xrecord
        Inherits DBObject
        Friend D As New List(Of TypedValue)
        Public Property Data As ResultBuffer
            Get
                Return New ResultBuffer(D.ToArray())
            End Get
            Set(value As ResultBuffer)
                D = New List(Of TypedValue)(value.Values)
            End Set
        End Property
    End Class

    Public Class Database
        Implements IDisposable
        Friend ReadOnly Objs As New Dictionary(Of Long, DBObject)
        Friend NextH As Long = 1
        Public ReadOnly Property TransactionManager As New TransactionManager
        Public Sub New(buildDefaultDrawing As Boolean, noDocument As Boolean)
            If buildDefaultDrawing Then MakeDefaults()
        End Sub
        ''' <summary>Gives the object (and a block reference's attributes) a handle in this database.</summary>
        Friend Sub Add(o As DBObject)
            If o.Db IsNot Nothing Then Return
            o.Db = Me : o.H = NextH : NextH += 1
            Objs(o.H) = o
            ' Joining the database also enrols the object in the top transaction, so a later
            ' AddNewlyCreatedDBObject call only repeats it. In AutoCAD, an object appended inside
            ' a transaction is not managed by that transaction until AddNewlyCreatedDBObject is
            ' called.
            TransactionManager.Top?.AddNewlyCreatedDBObject(o, True)
            If TypeOf o Is BlockReference Then
                For Each a In DirectCast(o, BlockReference).Atts
                    Add(a.Obj)
                Next
            End If
        End Sub
        Private Function Table(Of T As DBObject)() As T
            Return Objs.Values.OfType(Of T).FirstOrDefault()
        End Function
        Private Function IdOf(o As DBObject) As ObjectId
            Return If(o Is Nothing, Nothing, o.ObjectId)
        End Function
        ''' <summary>Named-objects dictionary, tables, *Model_Space, layer 0 and the Standard styles.</summary>
        Friend Sub MakeDefaults()
            Add(New DBDictionary())
            For Each t As SymbolTable In {New BlockTable, New LayerTable, New TextStyleTable, New DimStyleTable, New RegAppTable}
                Add(t)
            Next
            Table(Of BlockTable).Add(New BlockTableRecord With {.Name = BlockTableRecord.ModelSpace})
            Table(Of BlockTable).Add(New BlockTableRecord With {.Name = "*Paper_Space"})
            Table(Of LayerTable).Add(New LayerTableRecord With {.Name = "0"})
            Table(Of TextStyleTable).Add(New TextStyleTableRecord With {.Name = "Standard", .FileName = "txt"})
            Table(Of DimStyleTable).Add(New DimStyleTableRecord With {.Name = "Standard"})
            Table(Of RegAppTable).Add(New RegAppTableRecord With {.Name = "ACAD"})
        End Sub
        Public ReadOnly Property BlockTableId As ObjectId
            Get
                Return IdOf(Table(Of BlockTable))
            End Get
        End Property
        Public ReadOnly Property LayerTableId As ObjectId
            Get
                Return IdOf(Table(Of LayerTable))
            End Get
        End Property
        Public ReadOnly Property TextStyleTableId As ObjectId
            Get
                Return IdOf(Table(Of TextStyleTable))
            End Get
        End Property
        Public ReadOnly Property DimStyleTableId As ObjectId
            Get
                Return IdOf(Table(Of DimStyleTable))
            End Get
        End Property
        Public ReadOnly Property RegAppTableId As ObjectId
            Get
                Return IdOf(Table(Of RegAppTable))
            End Get
        End Property
        Public ReadOnly Property NamedObjectsDictionaryId As ObjectId
            Get
                Return IdOf(Objs.Values.OfType(Of DBDictionary).FirstOrDefault(Function(d) d.Owner Is Nothing))
            End Get
        End Property
        ''' <summary>The current dimension style: Standard.</summary>
        Public ReadOnly Property Dimstyle As ObjectId
            Get
                Return Table(Of DimStyleTable)().Item("Standard")
            End Get
        End Property
        Friend ReadOnly Property ModelSpace As BlockTableRecord
            Get
                Return DirectCast(Table(Of BlockTable)().Item(BlockTableRecord.ModelSpace).Obj, BlockTableRecord)
            End Get
        End Property
        ''' <summary>Model space is the current space (there are no layouts here).</summary>
        Public ReadOnly Property TileMode As Boolean = True
        ''' <summary>
        ''' Computed on each call from the model-space points, giving a default Extents3d for an
        ''' empty drawing. AutoCAD keeps EXTMIN and EXTMAX as stored values, which are 1e20 and
        ''' -1e20 in an empty drawing.
        ''' </summary>
        Public ReadOnly Property Extmin As Point3d
            Get
                Return Extents().MinPoint
            End Get
        End Property
        Public ReadOnly Property Extmax As Point3d
            Get
                Return Extents().MaxPoint
            End Get
        End Property
        ''' <summary>Paper space holds nothing.</summary>
        Public ReadOnly Property Pextmin As Point3d
        Public ReadOnly Property Pextmax As Point3d
        Private Function Extents() As Extents3d
            Dim ps = ModelSpace.SelectMany(Function(i) DirectCast(i.Obj, Entity).Points()).ToList()
            If ps.Count = 0 Then Return New Extents3d()
            Return New Extents3d(New Point3d(ps.Min(Function(p) p.X), ps.Min(Function(p) p.Y), ps.Min(Function(p) p.Z)),
                                 New Point3d(ps.Max(Function(p) p.X), ps.Max(Function(p) p.Y), ps.Max(Function(p) p.Z)))
        End Function
        ''' <summary>The id of the object with that handle; an invalid id when there is none.</summary>
        Public Function GetObjectId(createIfNotFound As Boolean, objHandle As Handle, identifier As Integer) As ObjectId
            Dim o As DBObject = Nothing
            Return If(Objs.TryGetValue(objHandle.Value, o), o.ObjectId, Nothing)
        End Function
        ''' <summary>True, with its id, when an object has that handle.</summary>
        Public Function TryGetObjectId(objHandle As Handle, ByRef id As ObjectId) As Boolean
            id = GetObjectId(False, objHandle, 0)
            Return id.IsValid
        End Function
        Public Sub ReadDwgFile(fileName As String, share As IO.FileShare, allowCPConversion As Boolean, password As String)
            DwgFile.Read(Me, fileName)
        End Sub
        Public Sub ReadDwgFile(fileName As String, mode As FileOpenMode, allowCPConversion As Boolean, password As String)
            DwgFile.Read(Me, fileName)
        End Sub
        ''' <summary>Defines (or redefines) block blockName from copies of the source's model-space entities.</summary>
        Public Function Insert(blockName As String, source As Database, preserveSourceDatabase As Boolean) As ObjectId
            Dim bt = Table(Of BlockTable)
            Dim rec = DirectCast(bt.Find(blockName), BlockTableRecord)
            If rec Is Nothing Then
                rec = New BlockTableRecord With {.Name = blockName}
                bt.Add(rec)
            End If
            For Each i In rec.ToList() : i.Obj.Erase() : Next
            For Each i In source.ModelSpace
                rec.AppendEntity(DirectCast(DwgFile.Copy(i.Obj), Entity))
            Next
            Return rec.ObjectId
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class TransactionManager
        Friend ReadOnly Stack As New List(Of Transaction)
        Friend ReadOnly Property Top As Transaction
            Get
                Return Stack.LastOrDefault()
            End Get
        End Property
        Public Function StartTransaction() As Transaction
            Dim t = New Transaction(Me)
            Stack.Add(t)
            Return t
        End Function
    End Class

    Public Class Transaction
        Implements IDisposable
        Private ReadOnly Tm As TransactionManager
        Private Done As Boolean
        Friend ReadOnly Added As New List(Of DBObject)
        Friend ReadOnly Snaps As New Dictionary(Of DBObject, String)
        Friend Sub New(tm As TransactionManager)
            Me.Tm = tm
        End Sub
        ''' <summary>Opens the object; a null id, an object of no database or an erased one throws.</summary>
        Public Function GetObject(id As ObjectId, mode As OpenMode, Optional openErased As Boolean = False, Optional forceOpenOnLockedLayer As Boolean = False) As DBObject
            If Not id.IsValid Then Throw New Runtime.Exception("eNullObjectId")
            If id.Obj.Erased AndAlso Not openErased Then Throw New Runtime.Exception("eWasErased")
            If mode = OpenMode.ForWrite Then Track(id.Obj)
            id.Obj.WriteEnabled = (mode = OpenMode.ForWrite)
            Return id.Obj
        End Function
        Friend Sub Track(o As DBObject)
            If Not Snaps.ContainsKey(o) AndAlso Not Added.Contains(o) Then Snaps(o) = DwgFile.Fields(o)
        End Sub
        Public Sub AddNewlyCreatedDBObject(o As DBObject, add As Boolean)
            If add AndAlso Not Added.Contains(o) Then Me.Added.Add(o)
        End Sub
        ''' <summary>Keeps the changes; a nested transaction hands its undo records to the outer one.</summary>
        Public Sub Commit()
            If Done Then Return
            Done = True
            Tm.Stack.Remove(Me)
            Dim outer = Tm.Top
            If outer Is Nothing Then Return
            For Each o In Added : outer.AddNewlyCreatedDBObject(o, True) : Next
            For Each kv In Snaps
                If Not outer.Snaps.ContainsKey(kv.Key) AndAlso Not outer.Added.Contains(kv.Key) Then outer.Snaps(kv.Key) = kv.Value
            Next
        End Sub
        Public Sub Abort()
            If Done Then Return
            Done = True
            Tm.Stack.Remove(Me)
            For Each kv In Snaps : DwgFile.Apply(kv.Key, kv.Value) : Next
            For Each o In Added : o.Erased = True : Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Abort()
        End Sub
    End Class
End Namespace
