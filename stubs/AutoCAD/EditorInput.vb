' Stand-in for the AutoCAD .NET API (part: EditorInput) written for EasyNet. Prompts print to stdout and
' read the next input line (Host.Program.Input): a point as x,y or x,y,z; an entity pick as a point
' (the nearest entity the prompt accepts); strings and keywords as typed; an empty line or the end of
' input cancels (Enter gives the default keyword where there is one). Invalid input asks again.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Host

Namespace Autodesk.AutoCAD.EditorInput
    ''' <summary>
    ''' AutoCAD also has a Keyword status, which is absent here.
    ''' </summary>
    Public Enum PromptStatus
        OK
        Cancel
        [Error]
        None
    End Enum
    Public Enum SamplerStatus
        OK
        NoChange
        Cancel
    End Enum
    ''' <summary>
    ''' Only three of AutoCAD's input-control flags are defined.
    ''' </summary>
    <Flags>
    Public Enum UserInputControls
        Accept3dCoordinates = 128
        NoZeroResponseAccepted = 2
        NoNegativeResponseAccepted = 4
    End Enum

    Public Class Editor
        Private ReadOnly Doc As Document
        Private View As New ViewTableRecord
        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Public Sub WriteMessage(message As String)
            Console.Write(message)
        End Sub

        ''' <summary>Prints the prompt and returns the next input line, or Nothing for an empty line or the end.</summary>
        Friend Shared Function Ask(prompt As String) As String
            Console.Write(prompt)
            Dim l = Program.Input.ReadLine()
            If Program.Input IsNot Console.In OrElse Console.IsInputRedirected Then Console.WriteLine(l)
            Return If(String.IsNullOrEmpty(l), Nothing, l)
        End Function

        Private Shared Function ParsePoint(s As String, ByRef p As Point3d) As Boolean
            Dim c = s.Split(","c), v(2) As Double
            If c.Length < 2 OrElse c.Length > 3 Then Return False
            For i = 0 To c.Length - 1
                If Not Double.TryParse(c(i), NumberStyles.Float, CultureInfo.InvariantCulture, v(i)) Then Return False
            Next
            p = New Point3d(v(0), v(1), v(2))
            Return True
        End Function

        Private Function AskPoint(prompt As String, ByRef p As Point3d) As PromptStatus
            Do
                Dim l = Ask(prompt)
                If l Is Nothing Then Return PromptStatus.Cancel
                If ParsePoint(l.Trim(), p) Then Return PromptStatus.OK
                WriteMessage(vbLf & "Punto no válido (x,y o x,y,z).")
            Loop
        End Function

        Public Function GetPoint(options As PromptPointOptions) As PromptPointResult
            Dim r As New PromptPointResult
            ' UseBasePoint and BasePoint are never read, so no rubber-band line from the base
            ' point is drawn as AutoCAD would.
            r.Status = AskPoint(options.Message, r.Value)
            Return r
        End Function

        ''' <summary>The pick is a point; the nearest model-space entity of an allowed class is taken (on a tie a block, whose symbol
        ''' covers its point, before lines and dimensions ending there; then the newest),
        ''' unless it lies on a locked layer and the options do not allow that.</summary>
        Public Function GetEntity(options As PromptEntityOptions) As PromptEntityResult
            Dim r As New PromptEntityResult
            Dim lt = DirectCast(Doc.Database.LayerTableId.Obj, LayerTable)
            Do
                r.Status = AskPoint(options.Message, r.PickedPoint)
                ' An empty line returns Cancel even when AllowNone is set, where AutoCAD returns
                ' None.
                If r.Status <> PromptStatus.OK Then Return r
                Dim pp = r.PickedPoint
                ' Reversed before the stable sort so that, among tied blocks, the newest (topmost) wins, as in AutoCAD.
                Dim e = Doc.Database.ModelSpace.Select(Function(i) DirectCast(i.Obj, Entity)).Where(
                    Function(x) options.Allowed.Count = 0 OrElse options.Allowed.Any(Function(a) If(a.Value, x.GetType() Is a.Key, a.Key.IsInstanceOfType(x)))).Reverse().OrderBy(Function(x) x.DistanceTo(pp)).ThenBy(Function(x) TypeOf x IsNot BlockReference).FirstOrDefault()
                ' Unlike AutoCAD's pick aperture, there is no distance limit: any allowed entity,
                ' however far from the point, can be taken, and e is Nothing only when model space
                ' holds no allowed entity.
                If e Is Nothing Then
                    WriteMessage(vbLf & If(options.RejectMessage, "Ningún objeto encontrado."))
                ElseIf Not options.AllowObjectOnLockedLayer AndAlso (TryCast(lt.Find(e.Layer), LayerTableRecord)?.IsLocked).GetValueOrDefault() Then
                    WriteMessage(vbLf & "El objeto está en una capa bloqueada.")
                Else
                    r.ObjectId = e.ObjectId
                    Return r
                End If
            Loop
        End Function

        Public Function GetString(prompt As String) As PromptResult
            Return GetString(New PromptStringOptions(prompt))
        End Function
        ''' <summary>Without AllowSpaces a space ends the input, as Enter does.</summary>
        Public Function GetString(options As PromptStringOptions) As PromptResult
            Dim l = Ask(options.Message)
            If l IsNot Nothing AndAlso Not options.AllowSpaces Then l = l.Split(" "c)(0)
            Return New PromptResult With {.Status = If(l Is Nothing, PromptStatus.Cancel, PromptStatus.OK), .StringResult = l}
        End Function

        ''' <summary>A keyword may be abbreviated (any case); Enter gives the default when AllowNone.</summary>
        Public Function GetKeywords(options As PromptKeywordOptions) As PromptResult
            Dim kw = options.Keywords
            Dim prompt = options.Message & " [" & String.Join("/", kw.Names) & "]" & If(kw.Default <> "", " <" & kw.Default & ">", "") & ": "
            Do
                Dim l = Ask(prompt)
                If l Is Nothing Then
                    If options.AllowNone AndAlso kw.Default <> "" Then Return New PromptResult With {.Status = PromptStatus.OK, .StringResult = kw.Default}
                    Return New PromptResult With {.Status = PromptStatus.Cancel}
                End If
                Dim k = kw.Names.FirstOrDefault(Function(n) n.StartsWith(l.Trim(), StringComparison.OrdinalIgnoreCase))
                If k IsNot Nothing Then Return New PromptResult With {.Status = PromptStatus.OK, .StringResult = k}
                WriteMessage(vbLf & "Palabra clave no válida.")
            Loop
        End Function

        ''' <summary>One input point is one sample: Sampler reads it, Update runs unless nothing changed.</summary>
        Public Function Drag(jig As EntityJig) As PromptResult
            Dim jp As New JigPrompts(Me)
            If jig.DoSample(jp) = SamplerStatus.OK Then jig.DoUpdate()
            Return New PromptResult With {.Status = jp.Status}
        End Function
        Friend Function JigPoint(options As JigPromptPointOptions) As PromptPointResult
            Dim r As New PromptPointResult
            ' options.UserInputControls is never read, so none of its restrictions apply.
            r.Status = AskPoint(options.Message, r.Value)
            Return r
        End Function

        ''' <summary>Selects model-space entities (erased ones excluded) that match every filter item.</summary>
        Public Function SelectAll(filter As SelectionFilter) As PromptSelectionResult
            Dim ids = Doc.Database.ModelSpace.Where(Function(i) filter.Matches(DirectCast(i.Obj, Entity))).ToArray()
            Return New PromptSelectionResult With {.Status = If(ids.Length > 0, PromptStatus.OK, PromptStatus.Error), .Value = If(ids.Length > 0, SelectionSet.FromObjectIds(ids), Nothing)}
        End Function

        Public Function GetCurrentView() As ViewTableRecord
            Return New ViewTableRecord With {.ViewDirection = View.ViewDirection, .Target = View.Target, .ViewTwist = View.ViewTwist, .Width = View.Width, .Height = View.Height, .CenterPoint = View.CenterPoint}
        End Function
        Public Sub SetCurrentView(v As ViewTableRecord)
            View = v
        End Sub
    End Class

    Public Class PromptOptions
        Public Property Message As String
        Public Sub New(message As String)
            Me.Message = message
        End Sub
    End Class
    Public Class PromptEntityOptions
        Inherits PromptOptions
        Friend ReadOnly Allowed As New List(Of KeyValuePair(Of Type, Boolean))
        Friend RejectMessage As String
        Public Property AllowObjectOnLockedLayer As Boolean
        Public Property AllowNone As Boolean
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
        Public Sub SetRejectMessage(message As String)
            RejectMessage = message
        End Sub
        ''' <summary>
        ''' AutoCAD throws when this is called before SetRejectMessage; this stub has no such check.
        ''' </summary>
        Public Sub AddAllowedClass(type As Type, exactMatch As Boolean)
            Allowed.Add(New KeyValuePair(Of Type, Boolean)(type, exactMatch))
        End Sub
    End Class
    Public Class PromptPointOptions
        Inherits PromptOptions
        Public Property UseBasePoint As Boolean
        Public Property BasePoint As Point3d
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class
    Public Class PromptStringOptions
        Inherits PromptOptions
        Public Property AllowSpaces As Boolean
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class
    Public Class PromptKeywordOptions
        Inherits PromptOptions
        Public ReadOnly Property Keywords As New KeywordCollection
        Public Property AllowNone As Boolean
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class
    Public Class KeywordCollection
        Friend ReadOnly Names As New List(Of String)
        Public Property [Default] As String = ""
        Public Sub Add(globalName As String)
            Names.Add(globalName)
        End Sub
    End Class

    Public Class PromptResult
        Public Property Status As PromptStatus
        Public Property StringResult As String
    End Class
    Public Class PromptPointResult
        Inherits PromptResult
        Public Value As Point3d
    End Class
    Public Class PromptEntityResult
        Inherits PromptResult
        Public Property ObjectId As ObjectId
        Public PickedPoint As Point3d
    End Class
    Public Class PromptSelectionResult
        Inherits PromptResult
        Public Property Value As SelectionSet
    End Class

    Public Class SelectionFilter
        Private ReadOnly Items As TypedValue()
        Public Sub New(items As TypedValue())
            Me.Items = items
        End Sub
        ''' <summary>Codes 0 (type), 2 (block name), 8 (layer); values are wildcards: * ? and comma alternatives.</summary>
        Friend Function Matches(e As Entity) As Boolean
            For Each tv In Items
                Dim v = ValueOf(tv.TypeCode, e)
                If v Is Nothing OrElse Not Regex.IsMatch(v, "^(" & String.Join("|", CStr(tv.Value).Split(","c).Select(Function(p) Regex.Escape(p.Trim()).Replace("\*", ".*").Replace("\?", "."))) & ")$", RegexOptions.IgnoreCase) Then Return False
            Next
            Return True
        End Function
        Private Shared Function ValueOf(code As Integer, e As Entity) As String
            Select Case code
                Case DxfCode.Start : Return e.DxfName
                Case DxfCode.BlockName : Return TryCast(e, BlockReference)?.Name
                Case DxfCode.LayerName : Return e.Layer
            End Select
            ' Any other group code, such as a colour code or an operator code, gives Nothing, so
            ' that filter item rejects every entity; AutoCAD filters on those codes.
            Return Nothing
        End Function
    End Class

    Public Class SelectionSet
        Implements IEnumerable(Of SelectedObject)
        Private ReadOnly Ids As ObjectId()
        Private Sub New(ids As ObjectId())
            Me.Ids = ids
        End Sub
        Public Shared Function FromObjectIds(ids As ObjectId()) As SelectionSet
            Return New SelectionSet(ids)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Ids.Length
            End Get
        End Property
        Public Function GetObjectIds() As ObjectId()
            Return CType(Ids.Clone(), ObjectId())
        End Function
        Public Function GetEnumerator() As IEnumerator(Of SelectedObject) Implements IEnumerable(Of SelectedObject).GetEnumerator
            Return Ids.Select(Function(i) New SelectedObject(i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
    Public Class SelectedObject
        Public ReadOnly Property ObjectId As ObjectId
        Friend Sub New(id As ObjectId)
            ObjectId = id
        End Sub
    End Class

    Public MustInherit Class EntityJig
        Private ReadOnly _entity As Entity
        Protected Sub New(entity As Entity)
            _entity = entity
        End Sub
        Protected ReadOnly Property Entity As Entity
            Get
                Return _entity
            End Get
        End Property
        Protected MustOverride Function Sampler(prompts As JigPrompts) As SamplerStatus
        Protected MustOverride Function Update() As Boolean
        Friend Function DoSample(p As JigPrompts) As SamplerStatus
            Return Sampler(p)
        End Function
        Friend Sub DoUpdate()
            Update()
        End Sub
    End Class
    Public Class JigPrompts
        Private ReadOnly Ed As Editor
        Friend Status As PromptStatus = PromptStatus.Cancel
        Friend Sub New(ed As Editor)
            Me.Ed = ed
        End Sub
        Public Function AcquirePoint(options As JigPromptPointOptions) As PromptPointResult
            Dim r = Ed.JigPoint(options)
            Status = r.Status
            Return r
        End Function
    End Class
    Public Class JigPromptPointOptions
        Public Property Message As String
        Public Property UserInputControls As UserInputControls
        Public Sub New(message As String)
            Me.Message = message
        End Sub
    End Class
End Namespace
