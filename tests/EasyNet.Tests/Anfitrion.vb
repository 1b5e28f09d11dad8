' Drives EasyNet as AutoCAD runs it, through the host stand-in: the start on a new drawing, then
' typed commands and their answers; the tests then look at the drawing. Dialogs are answered from
' inside their modal loop through their own controls.
Imports System.IO
Imports System.Reflection
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Host
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Anfitrion
    Public ReadOnly Raiz As String = BuscarRaiz()
    Public ReadOnly CarpetaBloques As String = Path.Combine(Raiz, "stubs", "Blocks")
    Public ReadOnly Catalogo As String = Path.Combine(Raiz, "src", "BD.xlsx")

    Private Function BuscarRaiz() As String
        Dim d = Path.GetDirectoryName(GetType(Anfitrion).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(d, "stubs"))
            d = Path.GetDirectoryName(d)
        Loop
        Return d
    End Function

    ''' <summary>The host's start on a new drawing, then ADDBLOCKS and, when asked, CNF with the catalogue.</summary>
    Public Function Iniciar(Optional conCatalogo As Boolean = True) As String
        Dim salida = Capturar(Sub() Program.Load(GetType(EasyNet.Ribbon).Assembly.Location))
        salida &= Escribir("ADDBLOCKS", CarpetaBloques)
        If conCatalogo Then
            AlAbrir(Of EasyNet.FrmConfig)(Sub(f)
                                               f.TxtPathBD.Text = Catalogo
                                               f.CmdAceptar.PerformClick()
                                           End Sub)
            salida &= Escribir("CNF")
        End If
        Return salida
    End Function

    ''' <summary>Types the lines at the command prompt and returns what the host printed.</summary>
    Public Function Escribir(ParamArray lineas As String()) As String
        Return Capturar(Sub() Program.RunCommands(New StringReader(String.Join(vbLf, lineas) & vbLf)))
    End Function

    Private Function Capturar(accion As Action) As String
        Dim sw As New StringWriter, previa = Console.Out
        Console.SetOut(sw)
        Try
            accion()
        Finally
            Console.SetOut(previa)
        End Try
        Return sw.ToString()
    End Function

    ''' <summary>Answers the next dialog of type T once it shows; the action runs inside its modal loop.</summary>
    Public Sub AlAbrir(Of T As Form)(accion As Action(Of T), Optional cual As Func(Of T, Boolean) = Nothing)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(x) x.Visible AndAlso (cual Is Nothing OrElse cual(x)))
                                If f Is Nothing Then Return
                                tm.Stop()
                                tm.Dispose()
                                f.BeginInvoke(Sub() accion(f))
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Closes the next message box and hands its text to the test.</summary>
    Public Sub AlMensaje(accion As Action(Of String))
        AlAbrir(Of Form)(Sub(f)
                             accion(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                             f.Close()
                         End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Sub

    Public Function Dibujo() As Database
        Return Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.Database
    End Function

    ''' <summary>The model-space entities of type T, in drawing order.</summary>
    Public Function Entidades(Of T As Entity)() As List(Of T)
        Dim db = Dibujo()
        Using tr = db.TransactionManager.StartTransaction()
            Dim ms As BlockTableRecord = tr.GetObject(CType(tr.GetObject(db.BlockTableId, OpenMode.ForRead), BlockTable)(BlockTableRecord.ModelSpace), OpenMode.ForRead)
            Return (From id As ObjectId In ms Select tr.GetObject(id, OpenMode.ForRead)).OfType(Of T)().ToList()
        End Using
    End Function

    ''' <summary>The block references whose name starts with the prefix.</summary>
    Public Function Bloques(prefijo As String) As List(Of BlockReference)
        Return Entidades(Of BlockReference)().Where(Function(b) b.Name.StartsWith(prefijo, StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    ''' <summary>The attributes of a block reference, by tag.</summary>
    Public Function Atributos(br As BlockReference) As Dictionary(Of String, String)
        Using tr = Dibujo().TransactionManager.StartTransaction()
            Return (From id As ObjectId In br.AttributeCollection Let a = CType(tr.GetObject(id, OpenMode.ForRead), AttributeReference)).
                ToDictionary(Function(x) x.a.Tag, Function(x) x.a.TextString)
        End Using
    End Function

    ''' <summary>A point typed at a prompt.</summary>
    Public Function P(x As Double, y As Double) As String
        Return x.ToString(Globalization.CultureInfo.InvariantCulture) & "," & y.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
