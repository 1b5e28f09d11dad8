' Stand-in for the AutoCAD .NET API (part: Runtime, Colors) written for EasyNet.
Namespace Autodesk.AutoCAD.Runtime
    <AttributeUsage(AttributeTargets.Method)>
    Public Class CommandMethodAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String
        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class

    Public Interface IExtensionApplication
        Sub Initialize()
        Sub Terminate()
    End Interface

    ''' <summary>The error AutoCAD raises for a bad object access (unknown/erased object, missing key).</summary>
    Public Class Exception
        Inherits System.Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class RXClass
        Public ReadOnly Property DxfName As String
        Friend Sub New(name As String)
            DxfName = name
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Colors
    Public Enum ColorMethod
        ByAci = 195
    End Enum

    Public Class Color
        Public ReadOnly Property ColorIndex As Short
        Private Sub New(i As Short)
            ColorIndex = i
        End Sub
        ''' <summary>
        ''' The method argument is ignored here and only the index is kept, whereas AutoCAD's Color
        ''' also records the ColorMethod it was given.
        ''' </summary>
        Public Shared Function FromColorIndex(method As ColorMethod, index As Short) As Color
            Return New Color(index)
        End Function
    End Class
End Namespace
