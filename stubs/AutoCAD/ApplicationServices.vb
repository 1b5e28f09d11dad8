' Stand-in for the AutoCAD .NET API (part: ApplicationServices) written for EasyNet: the application,
' its one drawing document, system variables and dialogs.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput

Namespace Autodesk.AutoCAD.ApplicationServices
    Public Class Application
        Public Shared ReadOnly Property DocumentManager As DocumentCollection
            Get
                Return Core.Application.DocumentManager
            End Get
        End Property
        Public Shared Function GetSystemVariable(name As String) As Object
            Return Core.Application.GetSystemVariable(name)
        End Function
        Public Shared Sub SetSystemVariable(name As String, value As Object)
            Core.Application.SetSystemVariable(name, value)
        End Sub
        Public Shared Sub ShowAlertDialog(message As String)
            Core.Application.ShowAlertDialog(message)
        End Sub
        ''' <summary>
        ''' AutoCAD parents the dialog to its main window; this calls ShowDialog with no owner.
        ''' </summary>
        Public Shared Function ShowModalDialog(form As System.Windows.Forms.Form) As System.Windows.Forms.DialogResult
            Return form.ShowDialog()
        End Function
    End Class

    Public Class DocumentCollection
        Public Property MdiActiveDocument As Document
            Get
                Return _active
            End Get
            Friend Set(value As Document)
                _active = value
            End Set
        End Property
        Private _active As Document
    End Class

    Public Class Document
        Public ReadOnly Property Database As Database
        Public ReadOnly Property Editor As Editor
        ''' <summary>The drawing's path.</summary>
        Public Property Name As String
        Friend Sub New(db As Database, name As String)
            Database = db
            Me.Name = name
            Editor = New Editor(Me)
        End Sub
        ''' <summary>Queues the command for the host to run next.</summary>
        Public Sub SendStringToExecute(command As String, activate As Boolean, wrapUpInactiveDoc As Boolean, echoCommand As Boolean)
            ' The three flags are ignored; only the command text is queued.
            Host.Program.Pending.Enqueue(command)
        End Sub
    End Class

    Public Class SystemVariableChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Name As String
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class
    Public Delegate Sub SystemVariableChangedEventHandler(sender As Object, e As SystemVariableChangedEventArgs)

    Namespace Core
        Public Class Application
            Public Shared ReadOnly Property DocumentManager As New DocumentCollection
            ''' <summary>
            ''' It is never assigned, so it stays Nothing here, unlike AutoCAD's main window.
            ''' </summary>
            Public Shared ReadOnly Property MainWindow As Autodesk.AutoCAD.Windows.Window
            Public Shared Event SystemVariableChanged As SystemVariableChangedEventHandler
            ''' <summary>System variables with AutoCAD's value types (USERIx are Short).</summary>
            Private Shared ReadOnly Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
                {"USERI1", 0S}, {"USERI2", 0S}, {"USERI3", 0S}, {"USERI4", 0S}, {"USERI5", 0S},
                {"LWDISPLAY", 0S}, {"CVPORT", 2S}, {"SELECTIONCYCLING", 2S}, {"CLAYER", "0"}, {"WSCURRENT", "Drafting & Annotation"}}

            Public Shared Function GetSystemVariable(name As String) As Object
                ' Only the ten names in Vars exist, so AutoCAD variables outside it throw here.
                If Not Vars.ContainsKey(name) Then Throw New Runtime.Exception("eInvalidInput: " & name)
                Return Vars(name)
            End Function
            Public Shared Sub SetSystemVariable(name As String, value As Object)
                Vars(name) = Convert.ChangeType(value, GetSystemVariable(name).GetType())
                RaiseEvent SystemVariableChanged(Nothing, New SystemVariableChangedEventArgs(name.ToUpperInvariant()))
            End Sub
            ''' <summary>
            ''' This prints to the console instead of showing AutoCAD's message box.
            ''' </summary>
            Public Shared Sub ShowAlertDialog(message As String)
                Console.WriteLine(vbLf & "[Alerta] " & message)
            End Sub
        End Class
    End Namespace
End Namespace
