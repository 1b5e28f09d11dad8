' Stand-in for the AutoCAD .NET API (part: Autodesk.Windows ribbon, Autodesk.AutoCAD.Windows) written for EasyNet.
' There is no ribbon here (ComponentManager.Ribbon is Nothing); the types only let the plug-in's ribbon
' code compile. WPF-typed members are held as Object so that nothing here needs WPF at run time.
Imports System.Collections.ObjectModel

Namespace Autodesk.Windows
    Public Class ComponentManager
        Public Shared ReadOnly Property Ribbon As RibbonControl
    End Class
    Public Class RibbonControl
        Public ReadOnly Property Tabs As New ObservableCollection(Of RibbonTab)
        Public ReadOnly Property Dispatcher As Object
    End Class
    Public Class RibbonTab
        Public Property Title As String
        Public Property Id As String
        Public Property IsActive As Boolean
        Public ReadOnly Property Panels As New ObservableCollection(Of RibbonPanel)
    End Class
    Public Class RibbonPanel
        Public Property Source As RibbonPanelSource
    End Class
    Public Class RibbonPanelSource
        Public Property Title As String
        Public ReadOnly Property Items As New ObservableCollection(Of RibbonItem)
    End Class
    Public Class RibbonItem
        Public Property Text As String
        Public Property ShowText As Boolean
        Public Property KeyTip As String
        Public Property Size As RibbonItemSize
        Public Property Image As Object
        Public Property LargeImage As Object
        Public Property ToolTip As Object
        Public Property IsEnabled As Boolean = True
        Public Property ResizeStyle As RibbonItemResizeStyles
    End Class
    Public Class RibbonRowPanel
        Inherits RibbonItem
        Public ReadOnly Property Items As New ObservableCollection(Of RibbonItem)
    End Class
    Public Class RibbonRowBreak
        Inherits RibbonItem
    End Class
    Public Class RibbonLabel
        Inherits RibbonItem
    End Class
    Public Class RibbonButton
        Inherits RibbonItem
        Public Property CommandParameter As Object
        Public Property CommandHandler As Object
        Public Property Orientation As Object
    End Class
    Public Class RibbonToggleButton
        Inherits RibbonButton
        Public Property IsChecked As Boolean
    End Class
    Public Class RibbonToolTip
        Public Property Title As String
        Public Property Content As Object
        Public Property HelpSource As Uri
    End Class
    Public Enum RibbonItemSize
        Standard
        Large
    End Enum
    <Flags>
    Public Enum RibbonItemResizeStyles
        None = 0
        HideText = 2
    End Enum
End Namespace

Namespace Autodesk.AutoCAD.Windows
    ''' <summary>AutoCAD's main window; the host has none, so MainWindow is Nothing.</summary>
    Public Class Window
        Public ReadOnly Property Handle As IntPtr
    End Class
End Namespace
