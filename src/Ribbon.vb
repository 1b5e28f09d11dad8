' Builds and maintains a custom ribbon tab for an AutoCAD add-in, and runs its start-up setup when
' the assembly loads. Initialize turns off selection cycling, restores stored login state, builds
' the tab, prepares defaults, dimension style, layers and blocks, then loads records from the
' configured database file. CreateRibbon removes any tab with the same Id and refills a fresh one
' through one helper per panel, each converting resource bitmaps with LoadImage. Two triggers
' rebuild the tab later: a change of the WSCURRENT system variable, and a change in login state
' found by a background refresh that starts on the first idle. That refresh runs on a thread-pool
' thread, so RebuildRibbonOnUI moves the rebuild back to the UI thread.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.Windows
Imports System.Windows.Media.Imaging
Imports System.Drawing
Imports System.Windows.Media

''' <summary>
''' AutoCAD calls Initialize once when it loads this assembly, because the class implements
''' IExtensionApplication; Terminate runs at shutdown and currently undoes nothing, so the event
''' handlers stay attached for the whole session.
''' </summary>
Public Class Ribbon
    Implements IExtensionApplication

    ''' <summary>
    ''' Guards OnIdleWarmup so the background login refresh is started at most once per instance,
    ''' even if Idle is raised again before the handler is detached.
    ''' </summary>
    Private _didWarmup As Boolean = False
    ''NOTE: We must properly initialize the Aplication
    Public Sub Initialize() Implements IExtensionApplication.Initialize
        ' A value of 0 turns selection cycling off; it is set on every load, so a user change does
        ' not survive the next start-up.
        Autodesk.AutoCAD.ApplicationServices.Core.Application.SetSystemVariable("SELECTIONCYCLING", 0)
        ' Stored login state is loaded before the ribbon is built, and the idle warmup later
        ' compares AuthManager.IsLoggedIn against this starting value.
        AuthManager.LoadFromDisk()
        ' If the ribbon control does not exist yet, CreateRibbon returns without error and the tab
        ' only appears on a later rebuild.
        CreateRibbon()
        ClassEquipos.GuardarDefaultValues()
        ClassEquipos.CrearEstiloCotaEasynet()
        ClassEquipos.CrearCapasEasynet()
        ClassEquipos.AddBlock()
        ' The database path is read from stored settings under the key PathBD; a missing or
        ' non-existent path only produces a message and the load goes on.
        Dim PathMDB As String = LeerValorPorClave("PathBD")
        ' The null-conditional on MdiActiveDocument means that no message is written when no
        ' document is open.
        Dim objDocs As Autodesk.AutoCAD.ApplicationServices.DocumentCollection =
                 Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
        'Check if file exists
        If (System.IO.File.Exists(PathMDB)) Then
            'File exists
            ADO.Retrieve_Records(PathMDB)
        Else
            'File does not exist
            objDocs.MdiActiveDocument?.Editor.WriteMessage("File " + PathMDB + " does not existe.")
        End If

        ' The login refresh waits for the first Idle event so that network work does not run
        ' during Initialize; the handler detaches itself on its first call.
        AddHandler System.Windows.Forms.Application.Idle, AddressOf OnIdleWarmup

        ' Irrumpo en el evento de cambio de WorkSpace
        AddHandler Autodesk.AutoCAD.ApplicationServices.Core.Application.SystemVariableChanged,
            AddressOf TrapWSCurrentChange
    End Sub

    Public Sub Terminate() Implements IExtensionApplication.Terminate

    End Sub

    ' **************************************************************************************************
    ' Standard implementation is done, we can get started with our custom code here
    ' **************************************************************************************************
    Private Sub TrapWSCurrentChange(ByVal sender As Object, e As Autodesk.AutoCAD.ApplicationServices.SystemVariableChangedEventArgs)
        ' Equals is an exact, case-sensitive match, so only notifications whose name is the
        ' uppercase WSCURRENT rebuild the tab.
        If (e.Name.Equals("WSCURRENT")) Then
            ' The tab is rebuilt after every workspace switch so that it is still present and
            ' active afterwards; the blocks are added again at the same time.
            RebuildRibbon()
            ClassEquipos.AddBlock()
        End If
    End Sub

    ''' <summary>
    ''' Shared so it can be called without an instance; it creates a throwaway Ribbon only to reach
    ''' the instance method CreateRibbon. That object registers no handlers and never starts a
    ''' warmup.
    ''' </summary>
    Public Shared Sub RebuildRibbon()
        Dim ribCont = ComponentManager.Ribbon
        ' When the ribbon control does not exist yet there is nothing to remove or add to, so the
        ' call does nothing.
        If ribCont Is Nothing Then Exit Sub

        Dim existingDisenoTab = ribCont.Tabs _
        .Cast(Of Autodesk.Windows.RibbonTab) _
        .FirstOrDefault(Function(t) t.Id = "EasyNet")
        If existingDisenoTab IsNot Nothing Then
            ribCont.Tabs.Remove(existingDisenoTab)
        End If

        Dim ribn = New Ribbon()
        ribn.CreateRibbon()
    End Sub

    ''' <summary>
    ''' Builds the whole tab. Removing the old tab by Id first means repeated calls (start-up,
    ''' workspace change, login change) replace the tab instead of stacking copies.
    ''' </summary>
    Public Sub CreateRibbon()
        Dim ribCont = ComponentManager.Ribbon
        If ribCont Is Nothing Then Exit Sub

        Dim existingDisenoTab = ribCont.Tabs _
        .FirstOrDefault(Function(t) t.Id = "EasyNet")
        If existingDisenoTab IsNot Nothing Then
            ribCont.Tabs.Remove(existingDisenoTab)
        End If

        Dim newDisenoTab = New RibbonTab With {
        .Title = "EasyNet 2025",
        .Id = "EasyNet"
    }
        ' The tab is attached before it is filled. The panels then appear left to right in the
        ' order of the helper calls below, so changing that order moves the panels.
        ribCont.Tabs.Add(newDisenoTab)

        ' Each helper adds its own RibbonPanel to the tab, and each button gets its own
        ' AdskCommandHandler instance.
        addDisenoContent(newDisenoTab)
        addEdicionContent(newDisenoTab)
        addVerContent(newDisenoTab)
        AddReportesContent(newDisenoTab)
        addConfiguracionesContent(newDisenoTab)
        Datosgenerales(newDisenoTab)
        addCuentaContent(newDisenoTab)

        ' override active tab
        newDisenoTab.IsActive = True
    End Sub

    ''' <summary>
    ''' Called from a thread-pool continuation after the login refresh. It chooses how to run
    ''' CreateRibbon on the thread that owns the ribbon.
    ''' </summary>
    Private Sub RebuildRibbonOnUI()
        Dim hwnd As System.IntPtr = Autodesk.AutoCAD.ApplicationServices.Core.Application.MainWindow?.Handle
        ' MainWindow?.Handle gives Nothing when there is no main window, and Nothing becomes
        ' IntPtr.Zero. In that case the tab is built directly on the current thread.
        If hwnd = System.IntPtr.Zero Then
            CreateRibbon()
        Else
            Dim ctrl As System.Windows.Forms.Control =
            System.Windows.Forms.Control.FromHandle(hwnd)

            ' If no control matches the handle, the call is posted through the ribbon's dispatcher.
            ' If the caller is already on the UI thread, the ribbon is built directly.
            If ctrl IsNot Nothing AndAlso ctrl.InvokeRequired Then
                ' BeginInvoke only queues the build and returns at once, so the background task
                ' does not wait for the ribbon to be rebuilt.
                ctrl.BeginInvoke(
                New System.Action(Sub() CreateRibbon()))
            ElseIf ctrl Is Nothing AndAlso ComponentManager.Ribbon IsNot Nothing AndAlso
                Not ComponentManager.Ribbon.Dispatcher.CheckAccess() Then
                ComponentManager.Ribbon.Dispatcher.BeginInvoke(
                New System.Action(Sub() CreateRibbon()))
            Else
                CreateRibbon()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the design panel: one large button directly in the panel source, followed by a row
    ''' panel whose RibbonRowBreak items split nine small buttons into three rows of three.
    ''' </summary>
    Private Sub addDisenoContent(ribTab As RibbonTab)
        'Datos Generales
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Diseño"
        }
        Dim newPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }
        ' The panel shows whatever is later added to ribPanelSource, so adding it to the tab
        ' before filling the source is fine.
        ribTab.Panels.Add(newPanel)

        'Diseño
        Dim rrp As New RibbonRowPanel
        Dim but As New RibbonButton
        but.Text = "PD"
        but.CommandParameter = "AH "
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.nail_32)
        but.ShowText = True
        but.CommandHandler = New AdskCommandHandler
        but.ToolTip = New RibbonToolTip With {
            .Title = "Punto de Diseño",
            .Content = "Inserta el Punto de Diseño, origen de la red",
            .HelpSource = New Uri("https://docs.example/")
        }
        ' The large button goes straight into the panel source, ahead of the row panel added at
        ' the end of this method, so it sits at the far left of the panel.
        ribPanelSource.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add SED"
        but.Text = "Add SED (ASS)"
        but.CommandParameter = "ASS "
        but.Size = RibbonItemSize.Standard
        ' HideText lets the ribbon drop the label when space is short, and ShowText False already
        ' hides it by default; Text and KeyTip still identify the button.
        but.ResizeStyle = RibbonItemResizeStyles.HideText
        but.Image = LoadImage(My.Resources.Resource1.addsed)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        but.ToolTip = New RibbonToolTip With {
            .Title = "Subestación",
            .Content = "Inserta una Subestación de distribución (SED)",
            .HelpSource = New Uri("https://docs.example/")
        }
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add"
        but.Text = "Add Circuito (ACC)"
        but.CommandParameter = "ACC "
        but.Size = RibbonItemSize.Standard
        but.ResizeStyle = RibbonItemResizeStyles.HideText
        but.Image = LoadImage(My.Resources.Resource1.addred)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        but.ToolTip = New RibbonToolTip With {
            .Title = "Circuito",
            .Content = "Inserta circuitos desde un punto de diseño, una subestación o un soporte",
            .HelpSource = New Uri("https://docs.example/")
        }
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Insertar Estructura"
        but.Text = "Add Estructura (AEE)"
        but.CommandParameter = "AEE "
        but.Image = LoadImage(My.Resources.Resource1.addposte)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        but.ToolTip = New RibbonToolTip With {
            .Title = "Soporte",
            .Content = "Inserta un soporte en el tramo entre otros 2 soportes",
            .HelpSource = New Uri("https://docs.example/")
        }
        rrp.Items.Add(but)

        ' A RibbonRowBreak starts a new row inside the row panel: the buttons before it form row
        ' one, the next three form row two.
        Dim rrb As New RibbonRowBreak
        rrp.Items.Add(rrb)

        but = New RibbonButton
        but.KeyTip = "Add Alumbrado Publico"
        but.Text = "Add Alumbrado público (ALU)"
        but.CommandParameter = "ALU "
        but.Image = LoadImage(My.Resources.Resource1.addalu)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add Retenida"
        but.Text = "Add Retenida (ARR)"
        but.CommandParameter = "ARR "
        but.Image = LoadImage(My.Resources.Resource1.addret)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add PAT"
        but.Text = "Add PAT (ATP)"
        but.CommandParameter = "ATP "
        but.Image = LoadImage(My.Resources.Resource1.addpat)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        rrb = New RibbonRowBreak
        rrp.Items.Add(rrb)

        but = New RibbonButton
        but.KeyTip = "Add Acometida"
        but.Text = "Add Acometida (ACO)"
        but.CommandParameter = "ACO "
        but.Image = LoadImage(My.Resources.Resource1.addaco)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add Caja de derivación"
        but.Text = "Add Caja de derivación(ACD)"
        but.CommandParameter = "ACD "
        but.Image = LoadImage(My.Resources.Resource1.addcd)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Add Murete"
        but.Text = "Add Murete (AMU)"
        but.CommandParameter = "AMU "
        but.Image = LoadImage(My.Resources.Resource1.addmu)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        ' The row panel is added last, so all nine small buttons appear to the right of the large
        ' button.
        ribPanelSource.Items.Add(rrp)
    End Sub

    ''' <summary>
    ''' Builds the edit panel: a large Editar button, then a row panel with move and rotate on the
    ''' first row and delete on the second.
    ''' </summary>
    Private Sub addEdicionContent(ribTab As RibbonTab)
        ' Herramientas Edicion
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Edicion"
        }
        Dim newPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }

        ' Edicion
        Dim rrp As New RibbonRowPanel
        Dim but As New RibbonButton
        but.Text = "Editar"
        but.CommandParameter = "EDD "
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.hammer_32)
        but.ShowText = True
        but.CommandHandler = New AdskCommandHandler
        ribPanelSource.Items.Add(but)
        ' Here the panel is attached after its first item; the buttons added later still appear,
        ' because the panel displays its source.
        ribTab.Panels.Add(newPanel)

        but = New RibbonButton
        but.KeyTip = "Mover"
        but.Text = "Mover (MOO)"
        but.CommandParameter = "MOO "
        but.Image = LoadImage(My.Resources.Resource1.mover)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Rotar"
        but.Text = "Rotar (ROO)"
        but.CommandParameter = "ROO "
        but.Image = LoadImage(My.Resources.Resource1.rotar)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        ' Ruptura de linea 
        Dim rrb As New RibbonRowBreak
        rrp.Items.Add(rrb)

        but = New RibbonButton
        but.KeyTip = "Borrar"
        but.Text = "Borrar (DEE)"
        but.CommandParameter = "DEE "
        but.Image = LoadImage(My.Resources.Resource1.borrar)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        ' Ruptura de linea 
        rrb = New RibbonRowBreak
        rrp.Items.Add(rrb)

        ribPanelSource.Items.Add(rrp)
    End Sub

    ''' <summary>
    ''' Builds the view panel: a large search button, then a row of two small buttons and a row of
    ''' three toggle buttons whose starting state comes from the system variables USERI1, USERI2 and
    ''' USERI3.
    ''' </summary>
    Private Sub addVerContent(ribTab As RibbonTab)
        ' Herramientas Ver
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Ver"
        }
        Dim newPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }

        ' Ver
        Dim rrp As New RibbonRowPanel
        Dim but As New RibbonButton
        but.Text = "Buscar"
        but.CommandParameter = "FFIND "
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.Watcher)
        but.ShowText = True
        but.CommandHandler = New AdskCommandHandler
        ribPanelSource.Items.Add(but)
        ribTab.Panels.Add(newPanel)

        but = New RibbonButton
        but.KeyTip = "Red Secundaria"
        but.Text = "Red Secundaria ..."
        but.CommandParameter = "SSS "
        but.Size = RibbonItemSize.Standard
        but.ResizeStyle = RibbonItemResizeStyles.HideText
        but.Image = LoadImage(My.Resources.Resource1.wrench_16)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Red Primaria"
        but.Text = "Red Primaria ..."
        but.CommandParameter = "PPP "
        but.Image = LoadImage(My.Resources.Resource1.nail_16)
        but.Size = RibbonItemSize.Standard
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        ' Ruptura de linea 
        Dim rrb As New RibbonRowBreak
        rrp.Items.Add(rrb)

        ' Delta T C/ SP y Diseño 
        Dim rtb As New RibbonToggleButton With {
            .Text = "DC SP",
            .ShowText = False,
            .KeyTip = "CDSP",
            .Size = RibbonItemSize.Standard,
            .Image = LoadImage(My.Resources.Resource1.dvbt),
            .LargeImage = LoadImage(My.Resources.Resource1.addsed),
            .Orientation = System.Windows.Controls.Orientation.Vertical,
            .CommandHandler = New ToggleCommandHandlerSP
        }
        ' The value is read only when the tab is built. A later change to USERI1 shows only after
        ' the next rebuild. Example: USERI1 = 1 gives a checked toggle; 0 or 2 leaves it
        ' unchecked.
        Dim valor As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI1")
        If valor = 1 Then
            rtb.IsChecked = True
        Else
            rtb.IsChecked = False
        End If
        rtb.ToolTip = New RibbonToolTip With {
            .Title = "Diagrama de carga / Diseño SP",
            .Content = "Permite intercambiar entre las vistas Diagrama de carga (SP) y Diseño",
            .HelpSource = New Uri("https://docs.example/")
        }


        rrp.Items.Add(rtb)

        ' Delta T C/ AP y Diseño 
        Dim rtbAP As New RibbonToggleButton With {
            .Text = "DC AP",
            .ShowText = False,
            .KeyTip = "CDAP",
            .Size = RibbonItemSize.Standard,
            .Image = LoadImage(My.Resources.Resource1.dvbt),
            .LargeImage = LoadImage(My.Resources.Resource1.addsed),
            .Orientation = System.Windows.Controls.Orientation.Vertical,
            .CommandHandler = New ToggleCommandHandlerAP
        }
        ' Same rule as above, applied to USERI2 for the AP toggle: only the value 1 gives a
        ' checked state.
        Dim valorAP As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI2")
        If valorAP = 1 Then
            rtbAP.IsChecked = True
        Else
            rtbAP.IsChecked = False
        End If
        rtbAP.ToolTip = New RibbonToolTip With {
            .Title = "Diagrama de carga / Diseño AP",
            .Content = "Permite intercambiar entre las vistas Diagrama de carga (AP) y Diseño",
            .HelpSource = New Uri("https://docs.example/")
        }

        rrp.Items.Add(rtbAP)

        ' Delta T C/ MT y Diseño 
        Dim rtbMT As New RibbonToggleButton With {
            .Text = "DC MT",
            .ShowText = False,
            .KeyTip = "CDMT",
            .Size = RibbonItemSize.Standard,
            .Image = LoadImage(My.Resources.Resource1.dvbt),
            .LargeImage = LoadImage(My.Resources.Resource1.addsed),
            .Orientation = System.Windows.Controls.Orientation.Vertical,
            .CommandHandler = New ToggleCommandHandlerMT
        }
        ' Same rule again, this time with USERI3 for the MT toggle.
        Dim valorMT As Integer = Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("USERI3")
        If valorMT = 1 Then
            rtbMT.IsChecked = True
        Else
            rtbMT.IsChecked = False
        End If
        rtbMT.ToolTip = New RibbonToolTip With {
            .Title = "Diagrama de carga / Diseño MT",
            .Content = "Permite intercambiar entre las vistas Diagrama de carga (MT) y Diseño",
            .HelpSource = New Uri("https://docs.example/")
        }

        rrp.Items.Add(rtbMT)

        ' Ruptura de linea 
        rrb = New RibbonRowBreak
        rrp.Items.Add(rrb)

        ribPanelSource.Items.Add(rrp)
    End Sub

    ''' <summary>
    ''' Builds the reports panel with two large buttons that share one image. They differ only in
    ''' label and command text.
    ''' </summary>
    Private Sub AddReportesContent(ribTab As RibbonTab)
        'Reportes
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Reportes"
        }
        Dim newPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }
        Dim but As New RibbonButton
        but.Text = "PBT"
        but.CommandParameter = "PBT "
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.Window)
        but.ShowText = True
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.CommandHandler = New AdskCommandHandler
        but.IsEnabled = True
        ribPanelSource.Items.Add(but)

        ' The panel is attached between the two buttons; the second button still appears because
        ' it is added to the same source.
        ribTab.Panels.Add(newPanel)

        but = New RibbonButton
        but.Text = "PMT"
        but.CommandParameter = "PMT "
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.Window)
        but.ShowText = True
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.CommandHandler = New AdskCommandHandler
        but.IsEnabled = True
        ribPanelSource.Items.Add(but)
    End Sub

    ''' <summary>
    ''' Builds the settings panel: a large button for choosing a block folder, followed by a row
    ''' panel holding one small button.
    ''' </summary>
    Private Sub addConfiguracionesContent(ribTab As RibbonTab)
        ' Configuraciones
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Configuraciones"
        }
        Dim newPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }
        Dim rrp As New RibbonRowPanel
        Dim but As New RibbonButton
        but.KeyTip = "AB"
        but.Text = "Bloques"
        but.CommandParameter = "ADDBLOCKS "
        but.Orientation = System.Windows.Controls.Orientation.Vertical
        but.Size = RibbonItemSize.Large
        but.LargeImage = LoadImage(My.Resources.Resource1.Toolbox32)
        but.ShowText = True
        but.CommandHandler = New AdskCommandHandler
        but.ToolTip = New RibbonToolTip With {
            .Title = "Carpeta Bloques",
            .Content = "Permite seleccionar una carpeta con definiciones de bloque para su uso en EasyNet.",
            .HelpSource = New Uri("https://docs.example/")
        }

        ribPanelSource.Items.Add(but)

        but = New RibbonButton
        but.KeyTip = "Planilla MT"
        but.Text = "Configurar archivo de tablas"
        but.CommandParameter = "CNF "
        but.Size = RibbonItemSize.Standard
        but.ResizeStyle = RibbonItemResizeStyles.HideText
        but.Image = LoadImage(My.Resources.Resource1.wrench_16)
        but.ShowText = False
        but.CommandHandler = New AdskCommandHandler
        rrp.Items.Add(but)

        ribPanelSource.Items.Add(rrp)

        ' Attached last, so this panel appears after the reports panel, as CreateRibbon's call
        ' order intends.
        ribTab.Panels.Add(newPanel)
    End Sub

    ''' <summary>
    ''' Builds a panel titled Archivo whose only item is a label showing the stored Identificador
    ''' value.
    ''' </summary>
    Private Sub Datosgenerales(ribTab As RibbonTab)
        'Datos Generales
        Dim ribPanelSource As New RibbonPanelSource With {
            .Title = "Archivo"
        }

        ' The label text is read once at build time; a changed Identificador only appears after
        ' the tab is rebuilt.
        Dim de As New RibbonLabel With {
            .Text = LeerValorPorClave("Identificador"),
            .ShowText = True
            }
        ribPanelSource.Items.Add(de)


        Dim newDatosGeneralesPanel As New RibbonPanel With {
            .Source = ribPanelSource
        }
        ribTab.Panels.Add(newDatosGeneralesPanel)
    End Sub

    ''' <summary>
    ''' Builds the account panel with a single login button. Its label stays the same whatever the
    ''' login state, and only the login flow it launches changes that state.
    ''' </summary>
    Private Sub addCuentaContent(ribTab As RibbonTab)
        Dim ribPanelSource As New RibbonPanelSource With {
           .Title = "Cuenta"
       }
        Dim newPanel As New RibbonPanel With {
           .Source = ribPanelSource
       }
        ribTab.Panels.Add(newPanel)

        Dim btnCuenta As New RibbonButton With {
            .Text = "Iniciar sesión",
            .Size = RibbonItemSize.Large,
            .LargeImage = LoadImage(My.Resources.Resource1.monk_1_32),
            .ShowText = True,
            .Orientation = System.Windows.Controls.Orientation.Vertical,
            .CommandParameter = "ENLOGIN ",
            .CommandHandler = New AdskCommandHandler,
            .ToolTip = New RibbonToolTip With {
                .Title = "Cuenta EasyNet",
                .Content = "Abre el inicio de sesión para activar o gestionar tu licencia.",
                .HelpSource = New Uri("https://licencias.tu-dominio.com/login")
            }
        }
        ribPanelSource.Items.Add(btnCuenta)
    End Sub

    'Auxiliary function that we will using for converting a Bitmap to ImageSource
    Private Shared Function LoadImage(ByVal pic As Bitmap) As BitmapImage
        Dim bitmapImage As BitmapImage

        ' The stream is left open and referenced by StreamSource. With the default cache option
        ' the image may still read from it after EndInit.
        Dim strm As New IO.MemoryStream()
        pic.Save(strm, System.Drawing.Imaging.ImageFormat.Png)
        bitmapImage = New BitmapImage()
        bitmapImage.BeginInit()
        bitmapImage.StreamSource = strm
        bitmapImage.EndInit()

        Return bitmapImage
    End Function

    ''' <summary>
    ''' Runs the same login-state check as OnIdleWarmup on the thread pool: it records IsLoggedIn,
    ''' awaits EnsureFreshAsync, and rebuilds the tab only if the state changed.
    ''' </summary>
    Private Sub StartAuthWarmup()
        System.Threading.Tasks.Task.Run(Async Function()
                                            Try
                                                Dim wasLoggedIn = AuthManager.IsLoggedIn
                                                Dim connected = Await AuthManager.EnsureFreshAsync()
                                                Dim isLoggedIn = AuthManager.IsLoggedIn

                                                ' A rebuild happens only on a change in either
                                                ' direction. Example: logged in before, token
                                                ' refresh fails and IsLoggedIn becomes False, so the
                                                ' tab is rebuilt; unchanged state leaves the tab
                                                ' alone.
                                                If isLoggedIn <> wasLoggedIn Then
                                                    RebuildRibbonOnUI()
                                                End If
                                            Catch ex As Exception
                                                ' Failures are written only to debug output, so a
                                                ' failed refresh leaves the current tab and login
                                                ' state as they were.
                                                Debug.WriteLine("[Ribbon] StartAuthWarmup error: " & ex.Message)
                                            End Try
                                        End Function)
    End Sub


    ''' <summary>
    ''' Idle is raised repeatedly, so the flag plus RemoveHandler make sure the login refresh starts
    ''' on the first idle only.
    ''' </summary>
    Private Sub OnIdleWarmup(sender As Object, e As EventArgs)
        If _didWarmup Then
            ' Handles an Idle notification that was already on its way when the handler was
            ' removed: it detaches again and does nothing.
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf OnIdleWarmup
            Return
        End If

        _didWarmup = True
        ' RemoveHandler with AddressOf builds a delegate equal to the one added in Initialize
        ' (same instance and method), so this really detaches it.
        RemoveHandler System.Windows.Forms.Application.Idle, AddressOf OnIdleWarmup

        System.Threading.Tasks.Task.Run(Async Function()
                                            Try
                                                Dim wasLoggedIn = AuthManager.IsLoggedIn
                                                ' ConfigureAwait(False) keeps the continuation on a
                                                ' pool thread, which is why the rebuild goes through
                                                ' RebuildRibbonOnUI instead of touching the ribbon
                                                ' directly.
                                                Dim connected = Await AuthManager.EnsureFreshAsync().ConfigureAwait(False)
                                                Dim isLoggedIn = AuthManager.IsLoggedIn
                                                If isLoggedIn <> wasLoggedIn Then
                                                    RebuildRibbonOnUI()
                                                End If
                                            Catch ex As Exception
                                                ' Exceptions from the refresh or the rebuild request
                                                ' are caught here and only logged, so the background
                                                ' task never fails silently into AutoCAD.
                                                Debug.WriteLine("[Warmup] error: " & ex.Message)
                                            End Try
                                        End Function)

    End Sub

End Class
