' Stand-in for AutoCAD itself (the host program) written for EasyNet:
'   mono acad.exe path/to/EasyNet.dll [drawing.dwg]
' loads the plug-in, opens one drawing, calls every IExtensionApplication.Initialize and then runs the
' commands read from standard input (prompts are answered from the lines that follow). Commands queued
' with SendStringToExecute run next. Besides the plug-in's commands it knows LIST, SAVE <path>,
' OPEN <path>, QUIT, a system variable's name or SETVAR (then its new value), and -LAYER (U or LO,
' then a layer name; an empty line ends it), as AutoCAD's command line has them. Tests drive it in-process with Program.Run (or Load + RunCommands) and
' Program.NewDrawing.
Imports System.IO
Imports System.Reflection
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime

Namespace Autodesk.AutoCAD.Host
    Public Module Program
        ''' <summary>Where prompts and the command loop read their lines.</summary>
        Public Property Input As TextReader = Console.In
        Friend ReadOnly Pending As New Queue(Of String)
        Private ReadOnly Commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)

        <STAThread>
        Sub Main(args As String())
            If args.Length = 0 Then
                Console.WriteLine("uso: acad.exe EasyNet.dll [dibujo.dwg]")
                Return
            End If
            Run(args(0), Console.In, If(args.Length > 1, args(1), Nothing))
        End Sub

        Public Sub Run(pluginPath As String, input As TextReader, Optional drawing As String = Nothing)
            Load(pluginPath, drawing)
            RunCommands(input)
        End Sub

        ''' <summary>Opens the drawing (a new one when Nothing), loads the plug-in and initializes it.</summary>
        Public Sub Load(pluginPath As String, Optional drawing As String = Nothing)
            NewDrawing(drawing)
            Dim asm = Assembly.LoadFrom(Path.GetFullPath(pluginPath))
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
            End Try
            For Each t In types
                For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.DeclaredOnly)
                    Try ' a method whose signature names WPF types cannot be inspected under Mono; it is no command
                        Dim a = m.GetCustomAttribute(Of CommandMethodAttribute)()
                        If a IsNot Nothing Then Commands(a.GlobalName) = m
                    Catch ex As FileNotFoundException
                    End Try
                Next
            Next
            For Each t In types.Where(Function(x) GetType(IExtensionApplication).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
                DirectCast(Activator.CreateInstance(t), IExtensionApplication).Initialize()
            Next
        End Sub

        ''' <summary>Makes the active document a new empty drawing, or the drawing read from path.</summary>
        Public Sub NewDrawing(Optional path As String = Nothing)
            Dim db = New Database(path Is Nothing, False)
            If path IsNot Nothing Then db.ReadDwgFile(path, FileShare.Read, True, "")
            Core.Application.DocumentManager.MdiActiveDocument = New Document(db, If(path, "Drawing1.dwg"))
            For i = 1 To 5 : Core.Application.SetSystemVariable("USERI" & i, 0) : Next ' per drawing; the text format keeps none
        End Sub

        ''' <summary>Reads and runs commands until QUIT or the end of input.</summary>
        Public Sub RunCommands(input As TextReader)
            Program.Input = input
            Do
                Dim line As String
                If Pending.Count > 0 Then
                    line = Pending.Dequeue()
                Else
                    Console.Write(vbLf & "Comando: ")
                    line = input.ReadLine()
                    If line Is Nothing Then Exit Do
                    If input IsNot Console.In OrElse Console.IsInputRedirected Then Console.WriteLine(line)
                End If
                line = line.Trim()
                If line = "" Then Continue Do
                Dim word = line.Split(" "c)(0), arg = line.Substring(word.Length).Trim()
                Dim doc = Core.Application.DocumentManager.MdiActiveDocument
                Try
                    Select Case word.ToUpperInvariant()
                        Case "QUIT" : Exit Do
                        Case "LIST" : List(doc.Database)
                        Case "SAVE"
                            DwgFile.Save(doc.Database, If(arg <> "", arg, input.ReadLine()))
                        Case "OPEN"
                            NewDrawing(If(arg <> "", arg, input.ReadLine()))
                        Case "SETVAR"
                            If Not Variable(If(arg <> "", arg, Leer("Nombre de variable: "))) Then Console.WriteLine("Variable desconocida.")
                        Case "-LAYER" : Capa(doc.Database)
                        Case Else
                            Dim m As MethodInfo = Nothing
                            If Commands.TryGetValue(word, m) Then
                                m.Invoke(If(m.IsStatic, Nothing, Activator.CreateInstance(m.DeclaringType, True)), Nothing)
                            ElseIf Not Variable(word) Then
                                Console.WriteLine("Comando desconocido """ & word & """.")
                            End If
                    End Select
                Catch ex As System.Exception
                    Console.WriteLine(vbLf & "Error en " & word & ": " & If(TryCast(ex, TargetInvocationException)?.InnerException, ex).ToString())
                End Try
            Loop
        End Sub

        ''' <summary>The editor's prompt: the next input line, trimmed ("" for an empty line or the end of input).</summary>
        Private Function Leer(prompt As String) As String
            Return If(EditorInput.Editor.Ask(prompt), "").Trim()
        End Function

        ''' <summary>Prompts for the system variable's new value; an empty line keeps it. False when there is no such variable.</summary>
        Private Function Variable(name As String) As Boolean
            Dim v As Object
            Try
                v = Core.Application.GetSystemVariable(name)
            Catch ex As Runtime.Exception
                Return False
            End Try
            Dim l = Leer("Nuevo valor para " & name.ToUpperInvariant() & " <" & Convert.ToString(v) & ">: ")
            If l <> "" Then Core.Application.SetSystemVariable(name, l)
            Return True
        End Function

        ''' <summary>-LAYER: unlocks (U) or locks (LO) the layer named next, until an empty line.</summary>
        Private Sub Capa(db As Database)
            Do
                Dim op = Leer(vbLf & "Indique una opción [bloQuear(LO)/Desbloquear(U)]: ").ToUpperInvariant()
                If op = "" Then Return
                If op <> "U" AndAlso op <> "LO" Then
                    Console.WriteLine("Opción no válida.")
                    Continue Do
                End If
                Dim capas = DirectCast(db.LayerTableId.Obj, LayerTable), nombre = Leer("Nombre de capa: ")
                If capas.Has(nombre) Then
                    DirectCast(capas(nombre).Obj, LayerTableRecord).IsLocked = (op = "LO")
                Else
                    Console.WriteLine("No existe la capa """ & nombre & """.")
                End If
            Loop
        End Sub

        ''' <summary>The defined blocks, then one line per model-space entity: handle, type, block, layer, colour, position, attributes, XData.</summary>
        Private Sub List(db As Database)
            Console.WriteLine("Bloques: " & String.Join(", ", From id As ObjectId In DirectCast(db.BlockTableId.Obj, BlockTable)
                                                               Select n = DirectCast(id.Obj, BlockTableRecord).Name Where Not n.StartsWith("*")))
            For Each id In db.ModelSpace
                Dim e = DirectCast(id.Obj, Entity)
                Dim s = e.Handle.ToString() & vbTab & e.DxfName & vbTab & If(TryCast(e, BlockReference)?.Name, "-") &
                        vbTab & "capa=" & e.Layer & " color=" & e.ColorIndex & " pos=" & String.Join(" ", e.Points()) & If(e.Visible, "", " oculto")
                If TypeOf e Is Dimension Then s &= " medida=" & DirectCast(e, Dimension).Measurement.ToString(Globalization.CultureInfo.InvariantCulture)
                If TypeOf e Is BlockReference Then
                    For Each a In DirectCast(e, BlockReference).AttributeCollection
                        Dim r = DirectCast(a.Obj, AttributeReference)
                        s &= " " & r.Tag & "=" & r.TextString
                    Next
                End If
                If e.XData IsNot Nothing Then s &= " xdata=" & String.Join(" ", e.XData.AsArray().Select(Function(t) t.TypeCode & ":" & Convert.ToString(t.Value, Globalization.CultureInfo.InvariantCulture)))
                Console.WriteLine(s)
            Next
        End Sub
    End Module
End Namespace
