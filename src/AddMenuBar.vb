' Connects AutoCAD ribbon buttons to AutoCAD commands through WPF ICommand handlers. Each class
' keeps CanExecute returning True, so its button always stays enabled. AdskCommandHandler runs
' whatever command text the pressed button carries. The three toggle handlers each flip one
' integer system variable between 0 and 1, then run a matching display command. That command
' presumably reads the new flag value.
Imports Autodesk
Imports Autodesk.Windows
Imports Autodesk.AutoCAD.ApplicationServices

''' <summary>
''' This is a general handler. The command to run comes from the button's CommandParameter, not from
''' this class.
''' </summary>
Public Class AdskCommandHandler
    Implements System.Windows.Input.ICommand
    Public Event CanExecuteChanged As EventHandler Implements System.Windows.Input.ICommand.CanExecuteChanged

    Public Function CanExecute(ByVal parameter As Object) As Boolean Implements System.Windows.Input.ICommand.CanExecute
        'Return true, so button is always enable.
        'You can add business logic to enable and disable your command button here.
        Return True
    End Function

    Public Sub Execute(ByVal parameter As Object) Implements System.Windows.Input.ICommand.Execute
        ' If the parameter is not a RibbonButton, TryCast gives Nothing and the click does
        ' nothing.
        Dim RibbnBut As Autodesk.Windows.RibbonButton = TryCast(parameter, Autodesk.Windows.RibbonButton)

        ' The last argument echoes the command text. The toggle handlers below pass False instead.
        If RibbnBut IsNot Nothing Then
            'Send the command string to AutoCAD.
            'If it had parameters, we would users use the Binding Parameter property of Ribbon Items
            Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.SendStringToExecute(RibbnBut.CommandParameter, True, False, True)
        End If
    End Sub
End Class

''' <summary>
''' USERI1 holds this toggle's on/off state, so the state belongs to the drawing's system variables,
''' not to this object.
''' </summary>
Public Class ToggleCommandHandlerSP
    Implements System.Windows.Input.ICommand
    Public Event CanExecuteChanged As EventHandler Implements System.Windows.Input.ICommand.CanExecuteChanged


    Public Function CanExecute(ByVal parameter As Object) As Boolean _
        Implements System.Windows.Input.ICommand.CanExecute
        Return True
    End Function
    Public Sub Execute(ByVal parameter As Object) _
        Implements System.Windows.Input.ICommand.Execute

        ' GetSystemVariable returns an Object, which is converted to Integer here.
        Dim iCaida As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI1")
        ' Any nonzero value counts as on. For example, 5 or 1 becomes 0, and 0 becomes 1.
        Autodesk.AutoCAD.ApplicationServices.Core.Application.SetSystemVariable("USERI1", If(iCaida <> 0, 0, 1))
        ' The command is queued only after the variable is set, so it sees the new value. The
        ' trailing space works like pressing Enter.
        Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.SendStringToExecute("ViewUnViewCaidaSP ", True, False, False)
    End Sub
End Class
''' <summary>
''' Works like the USERI1 toggle, using USERI2 and ViewUnViewCaidaAP.
''' </summary>
Public Class ToggleCommandHandlerAP
    Implements System.Windows.Input.ICommand
    Public Event CanExecuteChanged As EventHandler Implements System.Windows.Input.ICommand.CanExecuteChanged


    Public Function CanExecute(ByVal parameter As Object) As Boolean _
        Implements System.Windows.Input.ICommand.CanExecute
        Return True
    End Function
    Public Sub Execute(ByVal parameter As Object) _
        Implements System.Windows.Input.ICommand.Execute

        Dim iCaida As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI2")
        Autodesk.AutoCAD.ApplicationServices.Core.Application.SetSystemVariable("USERI2", If(iCaida <> 0, 0, 1))
        Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.SendStringToExecute("ViewUnViewCaidaAP ", True, False, False)
    End Sub
End Class
''' <summary>
''' Works like the USERI1 toggle, using USERI3 and ViewUnViewCaidaMT.
''' </summary>
Public Class ToggleCommandHandlerMT
    Implements System.Windows.Input.ICommand
    Public Event CanExecuteChanged As EventHandler Implements System.Windows.Input.ICommand.CanExecuteChanged


    Public Function CanExecute(ByVal parameter As Object) As Boolean _
        Implements System.Windows.Input.ICommand.CanExecute
        Return True
    End Function
    Public Sub Execute(ByVal parameter As Object) _
        Implements System.Windows.Input.ICommand.Execute

        Dim iCaida As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI3")
        Autodesk.AutoCAD.ApplicationServices.Core.Application.SetSystemVariable("USERI3", If(iCaida <> 0, 0, 1))
        Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.SendStringToExecute("ViewUnViewCaidaMT ", True, False, False)
    End Sub
End Class
