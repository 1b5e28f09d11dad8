' AutoCAD command entry points for an electrical network drawing. Most commands either open a
' modal form or read block references whose names start with BT_ or MT_ prefixes, together with
' their attribute values. They then write the results out as an Excel workbook through COM
' interop, as a KML file, or as color changes in the drawing. The spreadsheet commands first
' collect the structure blocks with a name filter built by Funciones, read each block's attributes
' into a tag-to-text map and write one row per block. The load-drop display commands share state
' through the USERI1 system variable: coloring sets it to 2, the reset in ViewRedes1 sets it to 0,
' and the toggle commands branch on its current value. Several commands first pass an
' Instalador.Conexion check or the AuthManager login and license checks.
Imports Autodesk.AutoCAD.Runtime
Imports System.Runtime.InteropServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Microsoft.Office.Interop
Imports Autodesk.AutoCAD.ApplicationServices
Imports System.Collections.Generic
Imports System.Linq

''' <summary>
''' Every public Sub marked CommandMethod is registered as the command named in its attribute. The
''' Shared Subs ViewDiagramaCarga, ViewDiagramaCargaMT and ViewRedes1 hold the recoloring work that
''' the toggle commands dispatch to.
''' </summary>
Public Class Herramientas

    ' ========== LOGIN ==========
    <CommandMethod("ENLOGIN")>
    Public Sub AbrirLoginForm()
        ' Only Autodesk.AutoCAD.Runtime.Exception is caught here; any other exception type thrown
        ' while building or showing the form propagates unchanged.
        Try
            ' Crear una instancia del formulario de login
            Dim loginForm As New frmLoginEasyNet
            ' Mostrar el diálogo y obtener el resultado (OK o Cancel)
            Dim result As System.Windows.Forms.DialogResult = Application.ShowModalDialog(loginForm)

            ' Si el formulario se cerró con OK, se reconstruye la cinta
            If result = System.Windows.Forms.DialogResult.OK Then
                ' The ribbon is rebuilt only after the dialog returns OK, so a cancelled login
                ' leaves the current ribbon as it was.
                Ribbon.RebuildRibbon()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' Manejar errores de AutoCAD
            Application.ShowAlertDialog("Error al abrir el formulario de login: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a web page only after two checks in this order: the user must be logged in, then the
    ''' license must be valid. The first failing check shows its own alert and returns without
    ''' opening anything.
    ''' </summary>
    <CommandMethod("EVBERIX")>
    Public Sub gotoSapo()
        Try
            ' Verificar si el usuario tiene un token válido
            If Not AuthManager.IsLoggedIn Then
                Application.ShowAlertDialog("Debes iniciar sesión para usar este comando.")
                Return
            End If

            ' Verificar la licencia
            If Not AuthManager.HasValidLicense() Then
                Application.ShowAlertDialog("Tu licencia no está activa o ha expirado.")
                Return
            End If

            ' URL directa
            Dim url As String = "https://easynet.example/"

            ' Abrir la URL en el navegador por defecto
            Process.Start(url)
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' Only AutoCAD runtime exceptions reach this alert; a failure inside Process.Start
            ' raises a different exception type and is not handled here.
            Application.ShowAlertDialog("Error al ejecutar EVBERIX: " & ex.Message)
        End Try
    End Sub


    ' ========== INSTALACION ==========
    <CommandMethod("EXP")>
    Public Sub ExportarPlanillas()
        ' The export form opens only when Instalador.Conexion accepts the registry value Usuario
        ' together with the HDserial value. Otherwise a message box shows that same HDserial value
        ' so it can be sent for activation.
        If Instalador.Conexion(Instalador.LeerRegistro("Usuario"), Instalador.HDserial()) = True Then
            Dim fxp As New FmExportar
            Application.ShowModalDialog(fxp)
        Else
            MsgBox("Versión demostrativa. Para activar el producto envíe un correo a la dirección activacion@easynet.example con su nombre y el siguiente código " & Instalador.HDserial(), MsgBoxStyle.Information, "EVBERIX CORP")
        End If
    End Sub

    ''' <summary>
    ''' REG and FFIND each just show their form modally; all their work happens inside FrmRegistro
    ''' and FrmBuscar.
    ''' </summary>
    <CommandMethod("REG")>
    Public Sub RegistrarProducto()
        Dim fxp As New FrmRegistro
        Application.ShowModalDialog(fxp)
    End Sub

    <CommandMethod("FFIND")>
    Public Sub BuscarObjeto()
        Dim fxp As New FrmBuscar
        Application.ShowModalDialog(fxp)
    End Sub

    ' ===========================================================================================================================================

    ' ========== GENERAR PLANILLAS ==========

    ' BAJA TENSION
    <CommandMethod("PBT")>
    Public Sub GenPlanBT()

        ' Builds the low-voltage sheet in four steps: select the structures, collect the names of
        ' associated block types that become extra count columns, write one row of attribute
        ' values per structure, then count, for each structure and block type, the references
        ' whose HANDLEP attribute equals the structure's handle. The workbook is saved to the
        ' Desktop and left open in a visible Excel window.
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim dbs As Database = doc.Database

        ' The project identifier and the drawing file name without its folder are written
        ' unchanged into columns A and B of every data row.
        Dim idproject As String = Funciones.LeerValorPorClave("Identificador")
        Dim nombre_file As String = System.IO.Path.GetFileName(doc.Name)
        ' Tipo_planila_E selects how the count columns are found. "P1" reads block definitions;
        ' any other value, including a missing one that defaults to "P2", reads only the blocks
        ' actually inserted.
        Dim tipo_plan As String = Funciones.LeerValorPorClave("Tipo_planila_E")
        If String.IsNullOrEmpty(tipo_plan) Then tipo_plan = "P2"

        Dim tvs(1) As TypedValue
        tvs(0) = New TypedValue(0, "INSERT")
        ' DXF code 0 restricts the selection to block references and code 2 to block names. The
        ' name pattern comes from Funciones, built from the two prefixes BT_SOP and MT_SED.
        tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarCon2Condiciones("BT_SOP", "MT_SED"))
        Dim filter As New SelectionFilter(tvs)
        ' SelectAll searches the whole drawing without user interaction. The selection is kept in
        ' psr and reused in step 4 to drive the rows, so the row order follows the order SelectAll
        ' returns.
        Dim psr As PromptSelectionResult = ed.SelectAll(filter)

        ' An error status or an empty set ends the command before Excel is started, so no empty
        ' workbook is created.
        If psr.Status <> PromptStatus.OK OrElse psr.Value.Count = 0 Then
            Application.ShowAlertDialog("No existen estructuras")
            Return
        End If

        ' Conjuntos
        Dim secundarios, luminarias, puestas, cdas, aco, murs As New SortedSet(Of String)

        ' 1) Leer los atributos FIJOS sólo para traer list de secundarios, primarios y acometidas (SOPORTES)
        Using tr As Transaction = dbs.TransactionManager.StartTransaction()

            ' P1 mode: every matching definition that passes the filter below yields a column,
            ' even when the drawing holds no reference to it; such a column then fills with zeros
            ' on every row.
            If tipo_plan = "P1" Then
                Dim bt = CType(tr.GetObject(dbs.BlockTableId, OpenMode.ForRead), BlockTable)

                For Each btrId As ObjectId In bt
                    Dim btr As BlockTableRecord = CType(tr.GetObject(btrId, OpenMode.ForRead), BlockTableRecord)

                    ' Layout records, anonymous definitions and dynamic block definitions are
                    ' skipped, so their names never become columns in P1 mode.
                    If btr.IsLayout OrElse btr.IsAnonymous OrElse btr.IsDynamicBlock Then Continue For
                    ' The six tests are independent Ifs. None of the prefixes BT_RET, BT_ALU,
                    ' BT_PAT, BT_CD, BT_ACO and BT_MUR starts with another, so a name lands in at
                    ' most one set.
                    If btr.Name.StartsWith("BT_RET") Then
                        secundarios.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("BT_ALU") Then
                        luminarias.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("BT_PAT") Then
                        puestas.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("BT_CD") Then
                        cdas.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("BT_ACO") Then
                        aco.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("BT_MUR") Then
                        murs.Add(btr.Name)
                    End If

                Next
            Else
                ' P2 mode: one wildcard selection per prefix, so only names of blocks actually
                ' inserted become columns. The SortedSet drops repeats, so ten references of
                ' BT_RET1 add the name once.
                Dim filterss As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_RET*")
                })
                Dim filteraci As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_ALU*")
                })
                Dim filterpp As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_PAT*")
                })
                Dim filtercds As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_CD*")
                })
                Dim filteraco As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_ACO*")
                })
                Dim filtermurs As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "BT_MUR*")
                })
                Dim psrs = ed.SelectAll(filterss)
                Dim psra = ed.SelectAll(filteraci)
                Dim psrp = ed.SelectAll(filterpp)
                Dim psrcd = ed.SelectAll(filtercds)
                Dim psracos = ed.SelectAll(filteraco)
                Dim psrmur = ed.SelectAll(filtermurs)

                ' A prefix with no references gives a non-OK status and simply contributes no
                ' columns.
                If psrs.Status = PromptStatus.OK Then
                    For Each obj In psrs.Value
                        Dim br = CType(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                        secundarios.Add(br.Name)
                    Next
                End If
                If psra.Status = PromptStatus.OK Then
                    For Each objA In psra.Value
                        Dim bru = CType(tr.GetObject(objA.ObjectId, OpenMode.ForRead), BlockReference)
                        luminarias.Add(bru.Name)
                    Next
                End If
                If psrp.Status = PromptStatus.OK Then
                    For Each objP In psrp.Value
                        Dim brp = CType(tr.GetObject(objP.ObjectId, OpenMode.ForRead), BlockReference)
                        puestas.Add(brp.Name)
                    Next
                End If
                If psrcd.Status = PromptStatus.OK Then
                    For Each objQ In psrcd.Value
                        Dim brpq = CType(tr.GetObject(objQ.ObjectId, OpenMode.ForRead), BlockReference)
                        cdas.Add(brpq.Name)
                    Next
                End If
                If psracos.Status = PromptStatus.OK Then
                    For Each objAc In psracos.Value
                        Dim brAc = CType(tr.GetObject(objAc.ObjectId, OpenMode.ForRead), BlockReference)
                        aco.Add(brAc.Name)
                    Next
                End If
                If psrmur.Status = PromptStatus.OK Then
                    For Each objmur In psrmur.Value
                        Dim brmur = CType(tr.GetObject(objmur.ObjectId, OpenMode.ForRead), BlockReference)
                        murs.Add(brmur.Name)
                    Next
                End If
            End If
            ' Nothing was opened for write; committing just ends the read-only transaction.
            tr.Commit()
        End Using

        ' 2) Crear Excel y escribir encabezados (exactamente en el orden y nombres indicadas)
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        ' Excel is made visible at once, so the user sees the sheet fill. Quit is never called in
        ' this method, which leaves the saved workbook open for the user.
        xlApp.Visible = True
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlBook.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
        xlSheet.Name = "DB"

        ' 3) Escribir encabezados
        Dim headers As New List(Of String) From {
            "ID", "NOMBRE", "CIRCUITO", "ESTRUCTURA", "POSTE_CANT", "TPOSTE",
            "ARMADOP", "ARMADOA", "SED", "TCOND", "VANO", "CIMENTACION",
            "ACCESIBLE", "OBSERVACIONES"
        }

        ' Extender encabezados con los nombres obtenidos
        headers.AddRange(secundarios)
        ' After the 14 fixed headers come all secundarios, then luminarias, puestas, cdas, aco and
        ' murs, each group in SortedSet order. Example: secundarios {BT_RET2, BT_RET1} and
        ' luminarias {BT_ALU_A} give column 15 BT_RET1, column 16 BT_RET2 and column 17 BT_ALU_A.
        headers.AddRange(luminarias)
        headers.AddRange(puestas)
        headers.AddRange(cdas)
        headers.AddRange(aco)
        headers.AddRange(murs)

        For i = 0 To headers.Count - 1
            ' Excel cells are 1-based, so list index i goes to column i + 1 of row 1.
            xlSheet.Cells(1, i + 1).Value = headers(i)
        Next

        ' Column D receives the structure handle, a hexadecimal string. Text format keeps a value
        ' such as 1E5 from being read as a number in scientific notation. The format is applied
        ' before any row is written, which is when it takes effect for the entered values.
        xlSheet.Range("D:D").NumberFormat = "@"

        ' 4) Recorrer estructuras y llenar la tabla
        Using tr As Transaction = dbs.TransactionManager.StartTransaction()

            ' Fila de inicio
            Dim fila As Integer = 2

            ' Recorrer cada bloque seleccionado
            For Each objId As SelectedObject In psr.Value
                ' Abrir la referencia del bloque seleccionado
                Dim blockRef As BlockReference = CType(tr.GetObject(objId.ObjectId, OpenMode.ForRead), BlockReference)

                ' Obtener los atributos en diccionario (tag → valor)
                Dim dxp As New Dictionary(Of String, String)

                ' Recorrer la colección de atributos del bloque
                For Each objAttrId As ObjectId In blockRef.AttributeCollection
                    ' TryCast plus the Nothing check skips any attribute id that does not open as
                    ' an AttributeReference.
                    Dim attRef As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)
                    ' Añadir el atributo al diccionario
                    If attRef IsNot Nothing Then
                        ' Assigning through the indexer means a tag that appears twice keeps the
                        ' last value instead of throwing.
                        dxp(attRef.Tag) = attRef.TextString
                    End If
                Next

                ' Escribir los datos extraídos en la hoja Excel (ajusta los tags según tus configuraciones)
                Dim estructuram As String = blockRef.Handle.ToString()

                xlSheet.Cells(fila, 1).Value = idproject
                xlSheet.Cells(fila, 2).Value = nombre_file
                ' Missing attributes get fixed defaults. CIRCUITO becomes X, POSTE_CANT and
                ' ACCESIBLE become the number 0, VANO becomes an empty string, and the other text
                ' columns get a dash.
                xlSheet.Cells(fila, 3).Value = If(dxp.ContainsKey("CIRCUITO"), dxp("CIRCUITO"), "X")
                ' The handle string written to column D is the same value the counting loops
                ' compare against HANDLEP; that comparison is what links an associated block to
                ' this structure's row.
                xlSheet.Cells(fila, 4).Value = estructuram
                xlSheet.Cells(fila, 5).Value = If(dxp.ContainsKey("POSTE_CANT"), dxp("POSTE_CANT"), 0)
                ' Column F, labelled TPOSTE, holds the block name itself.
                xlSheet.Cells(fila, 6).Value = blockRef.Name
                Dim armadot = If(dxp.ContainsKey("ARMADOP"), dxp("ARMADOP"), "-")
                ' ARMADOP is split on plus signs into columns G and H. Example: "A1 + B2" gives A1
                ' and B2; "A+B+C" keeps only A and B; "C3" gives C3 and a dash; "A+" gives A and
                ' an empty H.
                If armadot.Contains("+") Then
                    Dim partes = armadot.Split("+"c)
                    xlSheet.Cells(fila, 7).Value = partes(0).Trim()
                    xlSheet.Cells(fila, 8).Value = partes(1).Trim()
                Else
                    xlSheet.Cells(fila, 7).Value = armadot
                    xlSheet.Cells(fila, 8).Value = "-"
                End If
                xlSheet.Cells(fila, 9).Value = If(dxp.ContainsKey("SED"), dxp("SED"), "-")
                ' Two headers differ from their tags: the TCOND column reads tag TCONDUCTOR, and
                ' OBSERVACIONES reads tag COMENTARIO.
                xlSheet.Cells(fila, 10).Value = If(dxp.ContainsKey("TCONDUCTOR"), dxp("TCONDUCTOR"), "-")
                xlSheet.Cells(fila, 11).Value = If(dxp.ContainsKey("VANO"), dxp("VANO"), "")
                xlSheet.Cells(fila, 12).Value = If(dxp.ContainsKey("CIMENTACION"), dxp("CIMENTACION"), "-")
                xlSheet.Cells(fila, 13).Value = If(dxp.ContainsKey("ACCESIBLE"), dxp("ACCESIBLE"), 0)
                xlSheet.Cells(fila, 14).Value = If(dxp.ContainsKey("COMENTARIO"), dxp("COMENTARIO"), "-")

                ' A) Contar elementos Secundarios
                For Each tipoBlock As String In secundarios
                    ' One selection is made per block type per structure, and the whole drawing is
                    ' searched again for every pair. The work therefore grows as structures ×
                    ' types × references. Example: 200 structures and 6 types run 1,200 SelectAll
                    ' calls.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef As Integer = 0

                    ' The filter uses the exact block name with no wildcard, so only references of
                    ' this one block type are examined.
                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            ' Each matching attribute adds one. Example: three
                                            ' BT_RET1 blocks, two of whose HANDLEP is 2A3, give 2
                                            ' in the BT_RET1 column of the row whose handle is
                                            ' 2A3.
                                            cantidadRef += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    ' The column comes from the header list built in step 3. That list contains
                    ' every name of the set being iterated, so the lookup always finds it, and a
                    ' count is written in every count column, zero included.
                    xlSheet.Cells(fila, columeind).Value = cantidadRef

                Next

                ' B) Contar elementos Luminarias
                For Each tipoBlock As String In luminarias
                    ' The luminaria, puesta, CDA, ACO and MUR loops repeat the secundarios logic,
                    ' differing only in the set iterated and the counter name. Any change to the
                    ' counting rule has to be made in all six.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef2 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef2 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef2

                Next

                ' C) Contar elementos Primarios
                For Each tipoBlock As String In puestas
                    ' Puestas (BT_PAT names) follow the same HANDLEP rule, writing into their own
                    ' columns after the luminarias.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef3 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef3 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef3

                Next

                ' D) Contar elementos CDAS
                For Each tipoBlock As String In cdas
                    ' CDA counts use the BT_CD names, whose columns follow the puestas.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef4 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef4 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef4

                Next

                ' E) Contar elementos ACOS
                For Each tipoBlock As String In aco
                    ' ACO counts use the BT_ACO names, placed after the CDA columns.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef5 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef5 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef5

                Next

                ' F) Contar elementos MURS
                For Each tipoBlock As String In murs
                    ' Last group: the MUR columns are the rightmost ones of each row.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef6 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef6 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef6

                Next

                ' The row advances once per structure, after all of its count columns are written.
                fila += 1  ' Avanzar a la siguiente fila

            Next

            ' Commit ends this read-only transaction; the Excel writes made inside it are not part
            ' of the database.
            tr.Commit()
        End Using

        ' The file name carries the run time formatted as yyyyMMdd_HHmmss, so runs in different
        ' seconds write different files on the Desktop.
        Dim FILE As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "Planilla_BT_" & Now.ToString("yyyyMMdd_HHmmss") & ".xlsx")
        xlBook.SaveAs(FILE)

        ' The three COM references are released child before parent, sheet then book then
        ' application. Excel keeps running and visible because Quit is not called.
        Marshal.ReleaseComObject(xlSheet)
        Marshal.ReleaseComObject(xlBook)
        Marshal.ReleaseComObject(xlApp)

        xlSheet = Nothing
        xlBook = Nothing
        xlApp = Nothing

        ' Collect followed by WaitForPendingFinalizers lets the runtime wrappers for the
        ' intermediate Cells and Range objects, which were never released one by one, be
        ' finalized.
        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub
    '
    ' MEDIA TENSION
    <CommandMethod("PMT")>
    Public Sub GenPlanMT()

        ' Medium-voltage version of the same sheet. Structures come from the MT_SOP and MT_SED
        ' prefixes, and only two count groups exist, MT_RET then MT_PAT. Rows, defaults and the
        ' HANDLEP counting rule match the low-voltage command.
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim dbs As Database = doc.Database

        Dim idproject As String = Funciones.LeerValorPorClave("Identificador")
        Dim nombre_file As String = System.IO.Path.GetFileName(doc.Name)
        Dim tipo_plan As String = Funciones.LeerValorPorClave("Tipo_planila_E")
        If String.IsNullOrEmpty(tipo_plan) Then tipo_plan = "P2"

        Dim tvs(1) As TypedValue
        tvs(0) = New TypedValue(0, "INSERT")
        tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarCon2Condiciones("MT_SOP", "MT_SED"))
        Dim filter As New SelectionFilter(tvs)
        Dim psr As PromptSelectionResult = ed.SelectAll(filter)

        If psr.Status <> PromptStatus.OK OrElse psr.Value.Count = 0 Then
            Application.ShowAlertDialog("No existen estructuras")
            Return
        End If

        ' Conjuntos
        Dim secundarios, puestas As New SortedSet(Of String)

        ' 1) Leer los atributos FIJOS sólo para traer list de secundarios y primarios (SOPORTES)
        Using tr As Transaction = dbs.TransactionManager.StartTransaction()

            ' P1 lists definitions with the MT_RET and MT_PAT prefixes, skipping layout, anonymous
            ' and dynamic ones, as in the low-voltage sheet.
            If tipo_plan = "P1" Then
                Dim bt = CType(tr.GetObject(dbs.BlockTableId, OpenMode.ForRead), BlockTable)

                For Each btrId As ObjectId In bt
                    Dim btr As BlockTableRecord = CType(tr.GetObject(btrId, OpenMode.ForRead), BlockTableRecord)

                    If btr.IsLayout OrElse btr.IsAnonymous OrElse btr.IsDynamicBlock Then Continue For
                    If btr.Name.StartsWith("MT_RET") Then
                        secundarios.Add(btr.Name)
                    End If

                    If btr.Name.StartsWith("MT_PAT") Then
                        puestas.Add(btr.Name)
                    End If

                Next
            Else
                ' In P2 mode only inserted MT_RET* and MT_PAT* references supply names.
                Dim filterss As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "MT_RET*")
                })
                Dim filterpp As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, "MT_PAT*")
                })
                Dim psrs = ed.SelectAll(filterss)
                Dim psrp = ed.SelectAll(filterpp)

                If psrs.Status = PromptStatus.OK Then
                    For Each obj In psrs.Value
                        Dim br = CType(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                        secundarios.Add(br.Name)
                    Next
                End If
                If psrp.Status = PromptStatus.OK Then
                    For Each objP In psrp.Value
                        Dim brp = CType(tr.GetObject(objP.ObjectId, OpenMode.ForRead), BlockReference)
                        puestas.Add(brp.Name)
                    Next
                End If
            End If
            tr.Commit()
        End Using

        ' 2) Crear Excel y escribir encabezados (exactamente en el orden y nombres indicadas)
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        xlApp.Visible = True
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlBook.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
        xlSheet.Name = "DB"

        ' 3) Escribir encabezados
        Dim headers As New List(Of String) From {
            "ID", "NOMBRE", "CIRCUITO", "ESTRUCTURA", "POSTE_CANT", "TPOSTE",
            "ARMADOP", "ARMADOA", "SED", "TCOND", "VANO", "CIMENTACION",
            "ACCESIBLE", "OBSERVACIONES"
        }

        ' Extender encabezados con los nombres obtenidos
        headers.AddRange(secundarios)
        ' Example: secundarios {MT_RET1} and puestas {MT_PAT1, MT_PAT2} yield columns 15, 16 and
        ' 17, in that order.
        headers.AddRange(puestas)

        For i = 0 To headers.Count - 1
            xlSheet.Cells(1, i + 1).Value = headers(i)
        Next

        ' The same text format is set on the handle column before rows are written.
        xlSheet.Range("D:D").NumberFormat = "@"

        ' 4) Recorrer estructuras y llenar la tabla
        Using tr As Transaction = dbs.TransactionManager.StartTransaction()

            ' Fila de inicio
            Dim fila As Integer = 2

            ' Recorrer cada bloque seleccionado
            For Each objId As SelectedObject In psr.Value
                ' Abrir la referencia del bloque seleccionado
                Dim blockRef As BlockReference = CType(tr.GetObject(objId.ObjectId, OpenMode.ForRead), BlockReference)

                ' Obtener los atributos en diccionario (tag → valor)
                Dim dxp As New Dictionary(Of String, String)

                ' Recorrer la colección de atributos del bloque
                For Each objAttrId As ObjectId In blockRef.AttributeCollection
                    Dim attRef As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)
                    ' Añadir el atributo al diccionario
                    If attRef IsNot Nothing Then
                        dxp(attRef.Tag) = attRef.TextString
                    End If
                Next

                ' Escribir los datos extraídos en la hoja Excel (ajusta los tags según tus configuraciones)
                Dim estructuram As String = blockRef.Handle.ToString()

                xlSheet.Cells(fila, 1).Value = idproject
                xlSheet.Cells(fila, 2).Value = nombre_file
                xlSheet.Cells(fila, 3).Value = If(dxp.ContainsKey("CIRCUITO"), dxp("CIRCUITO"), "X")
                xlSheet.Cells(fila, 4).Value = estructuram
                xlSheet.Cells(fila, 5).Value = If(dxp.ContainsKey("POSTE_CANT"), dxp("POSTE_CANT"), 0)
                xlSheet.Cells(fila, 6).Value = blockRef.Name
                ' ARMADOP is split on plus signs into columns G and H, exactly as in the
                ' low-voltage sheet.
                Dim armadot = If(dxp.ContainsKey("ARMADOP"), dxp("ARMADOP"), "-")
                If armadot.Contains("+") Then
                    Dim partes = armadot.Split("+"c)
                    xlSheet.Cells(fila, 7).Value = partes(0).Trim()
                    xlSheet.Cells(fila, 8).Value = partes(1).Trim()
                Else
                    xlSheet.Cells(fila, 7).Value = armadot
                    xlSheet.Cells(fila, 8).Value = "-"
                End If
                xlSheet.Cells(fila, 9).Value = If(dxp.ContainsKey("SED"), dxp("SED"), "-")
                xlSheet.Cells(fila, 10).Value = If(dxp.ContainsKey("TCONDUCTOR"), dxp("TCONDUCTOR"), "-")
                xlSheet.Cells(fila, 11).Value = If(dxp.ContainsKey("VANO"), dxp("VANO"), "")
                xlSheet.Cells(fila, 12).Value = If(dxp.ContainsKey("CIMENTACION"), dxp("CIMENTACION"), "-")
                xlSheet.Cells(fila, 13).Value = If(dxp.ContainsKey("ACCESIBLE"), dxp("ACCESIBLE"), 0)
                xlSheet.Cells(fila, 14).Value = If(dxp.ContainsKey("COMENTARIO"), dxp("COMENTARIO"), "-")

                ' A) Contar elementos Secundarios
                For Each tipoBlock As String In secundarios
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef As Integer = 0

                    ' Each MT_RET type is searched across the whole drawing once per structure,
                    ' comparing HANDLEP with this row's handle.
                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef

                Next

                ' B) Contar elementos Primarios
                For Each tipoBlock As String In puestas
                    ' Primarios use the identical rule with the MT_PAT names.
                    Dim filterConteos As New SelectionFilter(New TypedValue() {
                    New TypedValue(0, "INSERT"),
                    New TypedValue(2, tipoBlock)
                })

                    ' Inicializar contador outside del loop interno
                    Dim cantidadRef3 As Integer = 0

                    Dim sses = ed.SelectAll(filterConteos)
                    If sses.Status = PromptStatus.OK Then
                        ' Iterar a través de bloques insertados (SED, ESFERAS, RETENIDAS, etc.)
                        For Each obj In sses.Value
                            Dim br As BlockReference = TryCast(tr.GetObject(obj.ObjectId, OpenMode.ForRead), BlockReference)
                            ' Buscar atributo HANDLEP
                            If br IsNot Nothing Then
                                ' Verificar todos los atributos del bloque secundario
                                For Each objAttrId In br.AttributeCollection
                                    ' Obtener el atributo
                                    Dim attref As AttributeReference = TryCast(tr.GetObject(objAttrId, OpenMode.ForRead), AttributeReference)

                                    If attref IsNot Nothing Then
                                        ' Verificar si el tag del atributo es HANDLEP
                                        If attref.Tag = "HANDLEP" AndAlso attref.TextString = estructuram Then
                                            cantidadRef3 += 1  ' Incrementar contador
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Asignar valor al Excel y continuar con el siguiente tipo
                    Dim columeind As Integer = headers.IndexOf(tipoBlock) + 1
                    xlSheet.Cells(fila, columeind).Value = cantidadRef3

                Next

                ' The row advances only after both count groups have been written.
                fila += 1  ' Avanzar a la siguiente fila

            Next

            tr.Commit()
        End Using

        ' The file is saved with the Planilla_MT_ prefix and the same timestamp pattern, so a BT
        ' sheet and an MT sheet made in the same second get different names.
        Dim FILE As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "Planilla_MT_" & Now.ToString("yyyyMMdd_HHmmss") & ".xlsx")
        xlBook.SaveAs(FILE)

        ' COM release and the forced collection follow the same sequence as in the low-voltage
        ' sheet.
        Marshal.ReleaseComObject(xlSheet)
        Marshal.ReleaseComObject(xlBook)
        Marshal.ReleaseComObject(xlApp)

        xlSheet = Nothing
        xlBook = Nothing
        xlApp = Nothing

        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub

    ' GENERAR CAlCULOS CARGAS
    Private Function PreprocesarElementosAsociados(prefijoBloque As String, atributoPoste As String) _
    As Dictionary(Of String, Dictionary(Of String, Integer))

        ' Resultado: ( NombreDeBloque → ( ValorPoste → Conteo ) )
        Dim resultado As New Dictionary(Of String, Dictionary(Of String, Integer))(StringComparer.OrdinalIgnoreCase)

        ' Counts, per block name, how many references carry each value of one attribute. Block
        ' names must start with prefijoBloque, ignoring case. The first attribute whose tag
        ' matches atributoPoste, also ignoring case, supplies the value, trimmed. Example: BT_RET1
        ' references with HANDLEP values 2A3, 2A3 and 2A4 give {BT_RET1: {2A3: 2, 2A4: 1}}.
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = CType(tr.GetObject(db.BlockTableId, OpenMode.ForRead), BlockTable)
            ' Only the model space record is walked, so references placed in paper space layouts
            ' are not counted.
            Dim btr As BlockTableRecord = CType(tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForRead), BlockTableRecord)

            For Each objId As ObjectId In btr
                Dim ent As Entity = TryCast(tr.GetObject(objId, OpenMode.ForRead), Entity)
                ' Entities that are not block references give Nothing from TryCast and are skipped
                ' by the check below.
                Dim br As BlockReference = TryCast(ent, BlockReference)

                ' Filtra por el prefijo del bloque
                If br IsNot Nothing AndAlso br.Name.StartsWith(prefijoBloque, StringComparison.OrdinalIgnoreCase) Then

                    Dim attCol As AttributeCollection = br.AttributeCollection
                    Dim valorPoste As String = Nothing

                    ' Leer el atributo que define el ID del poste
                    For Each attId As ObjectId In attCol
                        Dim attRef As AttributeReference = TryCast(tr.GetObject(attId, OpenMode.ForRead), AttributeReference)
                        ' Both tags are upper-cased before comparing, so HANDLEP and handlep
                        ' match; Exit For keeps the first match.
                        If attRef IsNot Nothing AndAlso attRef.Tag.ToUpper() = atributoPoste.ToUpper() Then
                            valorPoste = attRef.TextString.Trim()
                            Exit For
                        End If
                    Next

                    ' Si se encontró la información en el atributo, se actualiza o crea el conteo para ese bloque y valor.
                    If Not String.IsNullOrEmpty(valorPoste) Then
                        ' The outer map ignores case in block names. The inner map uses the
                        ' default case-sensitive comparison, so values 2a3 and 2A3 are counted
                        ' separately.
                        If Not resultado.ContainsKey(br.Name) Then
                            resultado(br.Name) = New Dictionary(Of String, Integer)
                        End If
                        If Not resultado(br.Name).ContainsKey(valorPoste) Then
                            resultado(br.Name)(valorPoste) = 1
                        Else
                            resultado(br.Name)(valorPoste) += 1
                        End If
                    End If
                End If
            Next

        End Using

        ' The transaction is disposed without Commit, which aborts it. Nothing was opened for
        ' write, so no change is lost.
        Return resultado

    End Function

    ' GENERAR CALCULOS CV
    <CommandMethod("GCV")>
    Public Sub GenPlanillatension()

        ' Writes a voltage-drop input sheet, behind the same Instalador.Conexion check as EXP.
        ' Each structure row gets up to 17 attribute values, written left to right in the order
        ' the attributes appear on the block and skipping the tags listed in the empty Case
        ' branches. The header labels therefore line up only when the block's attributes come in
        ' that order. The sheet is sorted by column B and left open without being saved.
        If Instalador.Conexion(Instalador.LeerRegistro("Usuario"), Instalador.HDserial()) = True Then
            ' Variables del dibujo
            Dim doc As Document = Application.DocumentManager.MdiActiveDocument
            Dim Namepj As String = System.IO.Path.GetFileName(doc.Name)
            Dim idproject As String = Funciones.LeerValorPorClave("Identificador")
            ' Seleccionar Estructuras
            Dim filterstructura(1) As TypedValue
            filterstructura(0) = New TypedValue(0, "INSERT")
            ' The same BT_SOP and MT_SED structure filter as the PBT command.
            filterstructura(1) = New TypedValue(2, Funciones.FiltrarPorIniciarCon2Condiciones("BT_SOP", "MT_SED"))
            Dim Filterstruct As New SelectionFilter(filterstructura)
            Dim Resultados As PromptSelectionResult = doc.Editor.SelectAll(Filterstruct)
            ' The check runs before Excel starts, so no workbook is opened when there are no
            ' structures.
            If Resultados.Status <> PromptStatus.OK OrElse Resultados.Value.Count = 0 Then
                Application.ShowAlertDialog("No existen estructuras")
                Exit Sub
            End If

            Dim xlApp As New Microsoft.Office.Interop.Excel.Application
            Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
            Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.Worksheets(1)
            xlApp.Visible = True

            xlSheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            xlSheet.Activate()

            ' Headers fill columns A to Q, seventeen in all; the Δ characters are written as
            ' ordinary Unicode text.
            xlSheet.Name = "DB"
            xlSheet.Cells(1, 1).Value = "CIRCUITO"
            xlSheet.Cells(1, 2).Value = "ESTRUCTURA"
            xlSheet.Cells(1, 3).Value = "SED"
            xlSheet.Cells(1, 4).Value = "TCOND"
            xlSheet.Cells(1, 5).Value = "VANO"
            xlSheet.Cells(1, 6).Value = "AP"
            xlSheet.Cells(1, 7).Value = "FACOM1"
            xlSheet.Cells(1, 8).Value = "FACOM2"
            xlSheet.Cells(1, 9).Value = "FACOM1M"
            xlSheet.Cells(1, 10).Value = "FACOM2M"
            xlSheet.Cells(1, 11).Value = "Δ SP"
            xlSheet.Cells(1, 12).Value = "Δ AP"
            xlSheet.Cells(1, 13).Value = "K SP"
            xlSheet.Cells(1, 14).Value = "K AP"
            xlSheet.Cells(1, 15).Value = "PREV_ESTRUCTURA"
            xlSheet.Cells(1, 16).Value = "I SP"
            xlSheet.Cells(1, 17).Value = "I AP"

            ' Columns B and O are set to text before any data arrives, so handle values keep their
            ' exact characters, including an E that Excel could otherwise read as an exponent.
            xlSheet.Range("B:B").NumberFormat = "@"
            xlSheet.Range("O:O").NumberFormat = "@"

            ' Bold on K:L applies to the whole of both columns, header and data rows alike.
            xlSheet.Range("K:L").Font.Bold = True

            Dim dbs As Database = doc.Database
            Using tr As Transaction = dbs.TransactionManager.StartTransaction()
                ' Obtener las entidades seleccionadas
                Dim seCol As SelectionSet = Resultados.Value
                Dim fila As Integer = 2
                Dim rango As Microsoft.Office.Interop.Excel.Range
                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        ' Estructura
                        Dim est As BlockReference = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForRead), BlockReference)
                        ' contador is the next free column, counted from 0, and it advances only
                        ' for tags that are actually written.
                        Dim contador As Integer = 0
                        Dim attCol As AttributeCollection = est.AttributeCollection

                        For Each attid In attCol
                            ' CType here, unlike the TryCast used elsewhere, throws if an
                            ' attribute id opens as anything other than an AttributeReference.
                            Dim attref As AttributeReference = CType(tr.GetObject(attid, OpenMode.ForRead), AttributeReference)
                            ' At most 17 values are written per row, into columns A to Q to match
                            ' the 17 headers; further attributes are ignored.
                            If contador = 17 Then
                                Exit For
                            End If
                            ' Empty Case branches drop these tags without using a column:
                            ' POSTE_CANT, TPOSTE, ARMADOP, RI, RV, PAT, CAJA, CIMENTACION,
                            ' ACCESIBLE, COMENTARIO and DELHANDLES. Example: attributes in the
                            ' order CIRCUITO, POSTE_CANT, SED put CIRCUITO in A and SED in B.
                            Select Case attref.Tag
                                Case "POSTE_CANT", "TPOSTE"
                                Case "ARMADOP"
                                Case "FACOM1", "FACOM2", "FACOM1M", "FACOM2M"
                                    ' The four FACOM tags pass through Funciones.MatrixPropia
                                    ' before writing; every other tag not skipped is written as
                                    ' its raw text.
                                    xlSheet.Cells(fila, contador + 1).Value = Funciones.MatrixPropia(attref.TextString)
                                    contador += 1
                                Case "RI", "RV", "PAT", "CAJA"
                                Case "CIMENTACION", "ACCESIBLE", "COMENTARIO"
                                Case "DELHANDLES"
                                Case Else
                                    xlSheet.Cells(fila, contador + 1).Value = attref.TextString
                                    contador += 1
                            End Select
                        Next

                    End If
                    ' fila advances for every selected object, so rows stay in step with the
                    ' selection order.
                    fila += 1  ' Avanzar a la siguiente fila
                Next

                ' The range runs to column W and down to row fila, which after the loop is one
                ' past the last data row, so it includes one empty row. Excel puts blank keys last
                ' in an ascending sort, so that row stays at the bottom.
                rango = xlSheet.Range("A2", "W" & fila)
                rango.Select()
                ' The key B1 is relative to the range, so the sort uses sheet column B
                ' (ESTRUCTURA). Header is xlNo because the range starts at row 2, below the
                ' headers.
                rango.Sort(Key1:=rango.Range("B1"),
                           Order1:=Microsoft.Office.Interop.Excel.XlSortOrder.xlAscending,
                           Header:=Microsoft.Office.Interop.Excel.XlYesNoGuess.xlNo,
                           Orientation:=Microsoft.Office.Interop.Excel.XlSortOrientation.xlSortColumns)
                ' This transaction only read data. The workbook is neither saved nor released, and
                ' stays open for the user.
                tr.Commit()
            End Using

        Else
            MsgBox("Versión demostrativa. Para activar el producto envíe un correo a la dirección activacion@easynet.example con su nombre y el siguiente código " & Instalador.HDserial(), MsgBoxStyle.Information, "EVBERIX CORP")

        End If

    End Sub

    ' ===========================================================================================================================================

    ' GENERAR PADRON
    <CommandMethod("GPU")>
    Public Sub GenPadron()

        ' Crear libro de Excel
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        ' Lists BT_ACO block references. Excel opens and the headers are written before the
        ' selection runs, so when no block exists the alert appears with the header-only workbook
        ' already open.
        xlApp.Visible = True
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.Worksheets(1)

        ' Hacer la hoja visible y activarla
        xlSheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
        xlSheet.Activate()

        xlSheet.Cells(1, 1).Value = "ITEM"
        xlSheet.Cells(1, 2).Value = "NOMBRES"
        xlSheet.Cells(1, 3).Value = "DNI"
        xlSheet.Cells(1, 4).Value = "CARGA"

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim tvs(1) As TypedValue
        tvs(0) = New TypedValue(0, "INSERT")
        ' The prefix filter is built from a one-entry array; FiltrarPorIniciarConNCondiciones
        ' accepts any number of prefixes.
        tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"BT_ACO"}))
        Dim filter As New SelectionFilter(tvs)

        ' psr.Value is read before the status check; ss is used only inside the OK branch below.
        Dim psr As PromptSelectionResult = doc.Editor.SelectAll(filter)
        Dim ss As SelectionSet = psr.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If psr.Status = PromptStatus.OK Then

                Dim fila As Integer = 2

                ' Recorrer cada bloque seleccionado
                For Each selObj As SelectedObject In ss
                    If Not IsDBNull(selObj) Then
                        ' Abrir la referencia del bloque seleccionado
                        Dim blockRef As BlockReference = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForRead), BlockReference)
                        ' Recorrer los atributos del bloque
                        Dim nv As Integer = 0
                        Dim atts As AttributeCollection = blockRef.AttributeCollection
                        For Each attid In atts
                            Dim attref As AttributeReference = CType(tr.GetObject(attid, OpenMode.ForRead), AttributeReference)
                            ' Only the first three attributes of each block, in attribute order,
                            ' are copied into columns A to C under ITEM, NOMBRES and DNI.
                            ' Placement depends on position alone, not on the tag.
                            If nv = 3 Then
                                Exit For
                            End If
                            Dim atag As String = attref.Tag
                            xlSheet.Cells(fila, nv + 1).Value = attref.TextString
                            nv += 1
                        Next
                    End If
                    ' fila advances for every selected object, matching one row per block.
                    fila += 1
                Next

            Else
                ' No se seleccionaron bloques
                Application.ShowAlertDialog("No existen estructuras")
            End If

            tr.Commit()
        End Using

    End Sub

    ' ========== VISUALIZAR REDES ==========

    ' MOSTRAR GOOGLE EARTH  
    <CommandMethod("VGE")>
    Public Sub VerGE()

        ' Builds a KML file of the structures and secondary lines, then opens it in the Google
        ' Earth desktop client. The file path is fixed, and FileMode.Create overwrites any earlier
        ' file on each run.
        Dim kmlFilePath As String = "C:\googlearth.kml"
        Dim projectName As String = "By EVBERIX"

        ' Crear archivo KML con las estructuras
        Dim fs As System.IO.FileStream = System.IO.File.Open(kmlFilePath, IO.FileMode.Create, IO.FileAccess.Write)
        Dim writer As New System.IO.StreamWriter(fs)
        ' The header declares UTF-8, which is also the StreamWriter's default encoding when none
        ' is given.
        Dim content As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
        content &= "<kml xmlns=""http://earth.google.com/kml/2.1"">" & vbCrLf
        content &= "<Document>" & vbCrLf
        ' The document name is written first, then a point style with id a, then the opening of a
        ' single folder that holds every placemark written below.
        content &= "<name>" & projectName & "</name> "

        writer.Write(content)

        ' ESTRUCTURAS 
        Dim scan As String = "<Style id=""a"">" & vbCrLf
        scan &= "<IconStyle>" & vbCrLf
        scan &= "<Icon>" & vbCrLf
        scan &= "<href>http://maps.google.com/mapfiles/kml/shapes/shaded_dot.png</href>" & vbCrLf
        scan &= "</Icon>" & vbCrLf
        scan &= "</IconStyle>" & vbCrLf
        scan &= "</Style>" & vbCrLf
        scan &= "<Folder><name>Red Secundaria</name>"

        writer.Write(scan)

        ' s3 closes each placemark's name element and attaches style a; whatever is written
        ' between <name> and s3 becomes the placemark name.
        Dim s3 As String = "</name>" & vbCrLf
        s3 &= "<styleUrl>#a</styleUrl>" & vbCrLf

        ' DOCUMENTO ACTUAL
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim tvs(1) As TypedValue
        tvs(0) = New TypedValue(0, "INSERT")
        ' The structure prefixes match the sheet commands; each matching block becomes one point
        ' placemark.
        tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"BT_SOP", "MT_SED"}))
        Dim filter As New SelectionFilter(tvs)

        Dim psr As PromptSelectionResult = doc.Editor.SelectAll(filter)
        Dim ss As SelectionSet = psr.Value
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            If psr.Status = PromptStatus.OK Then
                For Each selObj As SelectedObject In ss
                    If Not IsDBNull(selObj) Then
                        Dim blockRef As BlockReference = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim ptInsert As Point3d = blockRef.Position
                        ' Funciones.utm_gsm converts the drawing position. Its first two
                        ' coordinates are written as the point, followed by ,0 for altitude.
                        Dim wgsPointInsert As Point3d = Funciones.utm_gsm(ptInsert)

                        ' GENERAR LOS DATOS DEL BLOQUE PARA INTEGRAR
                        ' extraigo los atributos
                        Dim armstring As String = Funciones.GetByEnt(blockRef, "ARMADOP")
                        Dim commentarios As String = Funciones.GetByEnt(blockRef, "COMENTARIO")
                        ' Agregar a archivo xml
                        Dim c5struct = "<Placemark>" & vbCrLf
                        c5struct &= " <name>"
                        Dim c23struct = "      <Point>" & vbCrLf
                        c23struct &= "         <coordinates>"
                        Dim c3struct = ",0" & "</coordinates>" & vbCrLf
                        c3struct &= "      </Point>" & vbCrLf
                        c3struct &= "<description><![CDATA["
                        Dim c4struct = "]]></description>" & vbCrLf
                        c4struct &= "   </Placemark>" & vbCrLf
                        ' Example of the text produced for one block with ARMADOP A1: <Placemark>
                        ' <name>A1</name>, <styleUrl>#a</styleUrl>,
                        ' <coordinates>x,y,0</coordinates>, then the comment inside CDATA and
                        ' </Placemark>. Here x and y are the two converted coordinates turned into
                        ' text by concatenation.
                        content = c5struct & armstring & s3 & c23struct & wgsPointInsert.Coordinate(0) & "," & wgsPointInsert.Coordinate(1) & c3struct & commentarios & c4struct

                        writer.Write(content)
                    End If
                Next
            Else
                ' No se seleccionaron bloques
                Application.ShowAlertDialog("No existen estructuras")
            End If
            ' The KML writer stays open across both transactions; it is closed only after the line
            ' section and the closing tags.
            tr.Commit()
        End Using

        ' Formato Redes
        content = "<Style id=""path0Style"">" & vbCrLf
        content &= "<LineStyle><color>fffe01fe</color><width>4</width></LineStyle></Style>" & vbCrLf
        content &= "<Style id=""path1Style"">" & vbCrLf
        content &= "<LineStyle><color>fffe01fe</color><width>4</width></LineStyle></Style>" & vbCrLf
        writer.Write(content)

        ' REDES
        s3 = "</name>" & vbCrLf
        s3 &= "<styleUrl>#path0Style</styleUrl>" & vbCrLf
        ' REDES SECUNDARIAS
        ReDim tvs(1)
        ' Only LINE entities on layer Redes_Secundarias become paths; other entity types on that
        ' layer are not exported.
        tvs(0) = New TypedValue(0, "LINE")
        tvs(1) = New TypedValue(8, "Redes_Secundarias")
        Dim filters1 As New SelectionFilter(tvs)
        Dim psrs1 As PromptSelectionResult = doc.Editor.SelectAll(filters1)

        If psrs1.Status = PromptStatus.OK Then
            Dim seCol1 As SelectionSet = psrs1.Value

            Using tr As Transaction = db.TransactionManager.StartTransaction()
                For Each selObj As SelectedObject In seCol1
                    If Not IsDBNull(selObj) Then
                        ' The filter admits only LINE entities, so the cast to Line matches every
                        ' selected object.
                        Dim est As Line = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForRead), Line)
                        Dim start As Point3d = est.StartPoint
                        Dim [end] As Point3d = est.EndPoint
                        Dim wgsStartPoint As Point3d = Funciones.utm_gsm(start)
                        Dim wgsEndPoint As Point3d = Funciones.utm_gsm([end])
                        Dim c5struct1 As String = "<Placemark>" & vbCrLf
                        c5struct1 &= " <name>"
                        Dim c07struct As String = "<MultiGeometry>" & vbCrLf
                        c07struct &= "<LineString>" & vbCrLf
                        c07struct &= "<coordinates>"
                        Dim c06struct As String = ",0</coordinates>" & vbCrLf
                        c06struct &= "</LineString>" & vbCrLf
                        c06struct &= "</MultiGeometry>" & vbCrLf
                        Dim c05struct As String = "</Placemark>" & vbCrLf
                        ' Each line becomes a two-point LineString named Red: the start x,y,0, a
                        ' space, then the end x,y,0, which is how KML separates coordinate tuples.
                        content = c5struct1 & "Red" & s3 & c07struct & wgsStartPoint.Coordinate(0) & "," & wgsStartPoint.Coordinate(1) & ",0 " & wgsEndPoint.Coordinate(0) & "," & wgsEndPoint.Coordinate(1) & c06struct & c05struct

                        writer.Write(content)

                    End If
                Next

                tr.Commit()
            End Using
        Else
            ' With no lines the alert shows, but the file is still completed and closed and the
            ' viewer is still launched.
            Application.ShowAlertDialog("No hay redes")
        End If

        ' The folder, document and root elements are closed in the reverse of the order they were
        ' opened.
        content = "</Folder>" & vbCrLf
        content &= "</Document>" & vbCrLf
        content &= "</kml>"
        writer.Write(content)
        ' Closing the writer flushes the buffered text and also closes the underlying FileStream.
        writer.Close()

        Dim path As String = "C:\Program Files\Google\Google Earth\client\googleearth.exe"
        ' Shell starts the client at a fixed install path with the KML path as its argument,
        ' minimized with focus, and does not wait for it to exit.
        Shell(path & " " & kmlFilePath, AppWinStyle.MinimizedFocus)

    End Sub

    ' ===========================================================================================================================================

    <CommandMethod("CNF")>
    Public Sub mostrafrm()
        ' CNF, RES, MMM, AHP and CMC each only show a form modally; their logic lives in the
        ' forms.
        Dim fx As New FrmConfig
        Application.ShowModalDialog(fx)

    End Sub

    <CommandMethod("RES")>
    Public Sub Resumentotal()
        Dim fx As New FrmRes
        Application.ShowModalDialog(fx)

    End Sub

    <CommandMethod("MMM")>
    Public Sub Monitoreo()
        Dim fx As New FrmMonitor
        Application.ShowModalDialog(fx)

    End Sub

    <CommandMethod("AHP")>
    Public Sub PesosAhp()
        Dim fx As New FrmMonitoreo
        Application.ShowModalDialog(fx)

    End Sub

    <CommandMethod("CMC")>
    Public Sub Cmcconductor()
        Dim fx As New FrmCMC
        Application.ShowModalDialog(fx)

    End Sub

    ' SECUENCIA PARA GENERAR DIAGRAMA DE CARGA PARA REDES SECUNDARIAS / PRIMARIAS
    <CommandMethod("ViewUnViewCaidaMT")>
    Public Sub ViewDiagramCargaMediaTension()
        ' ViewRedes1 leaves USERI1 at 0 and every coloring run leaves it at 2. At 0 the MT drop is
        ' computed and drawn; any other value only writes 2 and redraws nothing.
        If Application.GetSystemVariable("USERI1") = 0 Then
            ViewDiagramaCargaMT()
        Else
            Application.SetSystemVariable("USERI1", 2)
        End If
    End Sub

    <CommandMethod("ViewUnViewCaidaSP")>
    Public Sub ViewDiagramCargaSP()
        ' This toggle colors the SP drop only when USERI1 is 1. Any other value, including the 2
        ' left by a coloring run, resets the drawing through ViewRedes1.
        If Application.GetSystemVariable("USERI1") = 1 Then
            ViewDiagramaCarga("SP")
        Else
            ViewRedes1()
        End If
    End Sub

    <CommandMethod("ViewUnViewCaidaAP")>
    Public Sub ViewDiagramCargaAP()
        ' At USERI1 = 0 the AP drop is colored and USERI1 becomes 2; any other value resets colors
        ' and sets it back to 0. Two calls in a row therefore alternate between diagram and plain
        ' view.
        If Application.GetSystemVariable("USERI1") = 0 Then
            ViewDiagramaCarga("AP")
        Else
            ViewRedes1()
        End If
    End Sub

    ''' <summary>
    ''' Colors each BT_SOP structure and its span line by the drop value in its CAIDA attribute for
    ''' the given type, CAIDASP or CAIDAAP. The matching CaidaTension calculation runs first, before
    ''' the transaction opens.
    ''' </summary>
    Public Shared Sub ViewDiagramaCarga(tipo As String)

        If tipo.Equals("SP") Then
            CaidaTension.CalCaidaSP()
        Else
            CaidaTension.CalCaidaAP()
        End If

        ' The transaction is started outside the Using block and then handed to Using tr, which
        ' still disposes it at the end.
        Dim tr As Transaction = Application.DocumentManager.MdiActiveDocument.Database.TransactionManager.StartTransaction()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim dbn As Database = Application.DocumentManager.MdiActiveDocument.Database
        Dim bt As BlockTable = CType(tr.GetObject(dbn.BlockTableId, OpenMode.ForRead, False, True), BlockTable)

        Dim objid As ObjectId
        Dim cds As Double = 0

        Using tr
            ' Se localizan las bornas existentes
            Dim tvb(1) As TypedValue
            tvb(0) = New TypedValue(0, "INSERT")
            tvb(1) = New TypedValue(2, Funciones.FiltrarPorIniciarCon1Condicion("BT_SOP"))
            Dim fb As New SelectionFilter(tvb)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(fb)

            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        ' The structure is opened ForWrite with openErased False and
                        ' forceOpenOnLockedLayer True, so blocks on locked layers can still be
                        ' recolored.
                        Dim br1 As BlockReference = DirectCast(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), BlockReference)

                        If Not IsDBNull(br1) Then
                            ' Val reads the leading number and returns 0 for text that does not
                            ' start with one, so a missing or non-numeric drop counts as 0.
                            cds = Val(Funciones.GetByEnt(br1, "CAIDA" & tipo))
                            Dim lineamod As String = Funciones.GetByEnt(br1, "HLINE")
                            ' HLINE holds the span line's handle as hexadecimal text. It is parsed
                            ' as a hex Long, wrapped in a Handle and turned into an ObjectId
                            ' through the database.
                            objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamod, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                            Dim linem As Line = CType(tr.GetObject(objid, OpenMode.ForWrite, False, True), Line)

                            ' Drop thresholds set the color: above 11 gives index 1, above 5 up to
                            ' 11 gives index 2, below 5 gives index 3. The block and its line get
                            ' the same index and a 0.30 mm lineweight. Example: 12.4 gives 1, 7
                            ' gives 2, 3.2 gives 3.
                            Select Case cds
                                Case Is > 11
                                    br1.ColorIndex = 1
                                    linem.ColorIndex = 1
                                    linem.LineWeight = LineWeight.LineWeight030
                                Case Is > 5
                                    br1.ColorIndex = 2
                                    linem.ColorIndex = 2
                                    linem.LineWeight = LineWeight.LineWeight030
                                Case Is < 5
                                    br1.ColorIndex = 3
                                    linem.ColorIndex = 3
                                    linem.LineWeight = LineWeight.LineWeight030
                            End Select

                        End If
                    End If
                Next
            End If

            ' USERI1 is set to 2 before the commit, which the toggle commands read on their next
            ' call.
            Application.SetSystemVariable("USERI1", 2)
            tr.Commit()

        End Using

    End Sub

    ''' <summary>
    ''' The same coloring for medium voltage: the drop comes from CaidaTension.CalCaidaMT, and the
    ''' structures are MT_SOP blocks.
    ''' </summary>
    Public Shared Sub ViewDiagramaCargaMT()

        CaidaTension.CalCaidaMT()

        Dim tipo = "SP"
        Dim tr As Transaction = Application.DocumentManager.MdiActiveDocument.Database.TransactionManager.StartTransaction()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim dbn As Database = Application.DocumentManager.MdiActiveDocument.Database
        Dim bt As BlockTable = CType(tr.GetObject(dbn.BlockTableId, OpenMode.ForRead, False, True), BlockTable)

        Dim objid As ObjectId
        Dim cds As Double = 0

        Using tr
            ' Se localizan las bornas existentes
            Dim tvb(1) As TypedValue
            tvb(0) = New TypedValue(0, "INSERT")
            tvb(1) = New TypedValue(2, Funciones.FiltrarPorIniciarCon1Condicion("MT_SOP"))
            Dim fb As New SelectionFilter(tvb)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(fb)

            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        Dim br1 As BlockReference = DirectCast(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), BlockReference)

                        If Not IsDBNull(br1) Then
                            ' CaidaFullMT writes each span's drop to CAIDASP, which is read here.
                            cds = Val(Funciones.GetByEnt(br1, "CAIDA" & tipo))
                            Dim lineamod As String = Funciones.GetByEnt(br1, "HLINE")
                            objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamod, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                            Dim linem As Line = CType(tr.GetObject(objid, OpenMode.ForWrite, False, True), Line)

                            ' The thresholds and colors are the same as in the BT diagram.
                            Select Case cds
                                Case Is > 11
                                    br1.ColorIndex = 1
                                    linem.ColorIndex = 1
                                    linem.LineWeight = LineWeight.LineWeight030
                                Case Is > 5
                                    br1.ColorIndex = 2
                                    linem.ColorIndex = 2
                                    linem.LineWeight = LineWeight.LineWeight030
                                Case Is < 5
                                    br1.ColorIndex = 3
                                    linem.ColorIndex = 3
                                    linem.LineWeight = LineWeight.LineWeight030
                            End Select

                        End If
                    End If
                Next
            End If

            Application.SetSystemVariable("USERI1", 2)
            tr.Commit()

        End Using

    End Sub

    ''' <summary>
    ''' Restores the plain view. Every BT block in the six structure families goes to color 0
    ''' (ByBlock). For BT_SOP blocks, the HLINE line is set to color 1 with LineWeight000 and the
    ''' HCOTA aligned dimension to color 2. USERI1 is reset to 0.
    ''' </summary>
    Public Shared Sub ViewRedes1()
        Dim tr As Transaction = Application.DocumentManager.MdiActiveDocument.Database.TransactionManager.StartTransaction()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim dbn As Database = Application.DocumentManager.MdiActiveDocument.Database
        Dim bt As BlockTable = CType(tr.GetObject(dbn.BlockTableId, OpenMode.ForRead, False, True), BlockTable)

        Dim objid As ObjectId

        Using tr
            ' Se localizan las bornas existentes
            Dim tvb(1) As TypedValue
            tvb(0) = New TypedValue(0, "INSERT")
            tvb(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"BT_SOP", "BT_RET", "BT_PAT", "BT_ACO", "BT_CD", "BT_ALU"}))
            Dim fb As New SelectionFilter(tvb)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(fb)

            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        Dim br1 As BlockReference = DirectCast(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), BlockReference)
                        If Not IsDBNull(br1) Then
                            ' A one-prefix array tested with Any, ignoring case; every other
                            ' prefix takes the Else branch and only has its block color reset.
                            If {"BT_SOP"}.Any(Function(p) br1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                                Dim lineamod As String = Funciones.GetByEnt(br1, "HLINE")
                                objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamod, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim linem As Line = CType(tr.GetObject(objid, OpenMode.ForWrite, False, True), Line)
                                ' HCOTA holds the hex handle of the span's aligned dimension,
                                ' resolved the same way as HLINE.
                                Dim lineamca As String = Funciones.GetByEnt(br1, "HCOTA")
                                objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamca, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim mca As AlignedDimension = CType(tr.GetObject(objid, OpenMode.ForWrite, False, True), AlignedDimension)

                                br1.ColorIndex = 0
                                linem.ColorIndex = 1
                                mca.ColorIndex = 2

                                linem.LineWeight = LineWeight.LineWeight000
                            Else
                                br1.ColorIndex = 0
                            End If

                        End If
                    End If
                Next
            End If

            ' USERI1 back to 0 makes the AP toggle draw the diagram on its next call.
            Application.SetSystemVariable("USERI1", 0)
            tr.Commit()

        End Using

    End Sub

    ''' <summary>
    ''' Like ViewRedes1, but it also recolors BT_ACO service lines: the line whose handle is in
    ''' HANDLEL gets color 3. Objects are opened without the locked-layer flag, and lineweights are
    ''' left unchanged.
    ''' </summary>
    Sub ViewRedes2()
        Dim tr As Transaction = Application.DocumentManager.MdiActiveDocument.Database.TransactionManager.StartTransaction()
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim dbn As Database = Application.DocumentManager.MdiActiveDocument.Database
        Dim bt As BlockTable = CType(tr.GetObject(dbn.BlockTableId, OpenMode.ForRead, False, True), BlockTable)

        Dim objid As ObjectId

        Using tr
            ' Se localizan las bornas existentes
            Dim tvb(1) As TypedValue
            tvb(0) = New TypedValue(0, "INSERT")
            tvb(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"BT_SOP", "BT_RET", "BT_PAT", "BT_ACO", "BT_CD", "BT_ALU"}))
            Dim fb As New SelectionFilter(tvb)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(fb)

            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        ' Without forceOpenOnLockedLayer, opening an object on a locked layer for
                        ' write raises an exception, and the Using block then exits without
                        ' Commit.
                        Dim br1 As BlockReference = DirectCast(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite), BlockReference)
                        If Not IsDBNull(br1) Then
                            If {"BT_SOP"}.Any(Function(p) br1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                                Dim lineamod As String = Funciones.GetByEnt(br1, "HLINE")
                                objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamod, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim linem As Line = CType(tr.GetObject(objid, OpenMode.ForWrite), Line)
                                Dim lineamca As String = Funciones.GetByEnt(br1, "HCOTA")
                                objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineamca, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim mca As AlignedDimension = CType(tr.GetObject(objid, OpenMode.ForWrite), AlignedDimension)

                                br1.ColorIndex = 0
                                linem.ColorIndex = 1
                                mca.ColorIndex = 2

                            ElseIf {"BT_ACO"}.Any(Function(p) br1.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                                Dim lineam As String = Funciones.GetByEnt(br1, "HANDLEL")
                                objid = dbn.GetObjectId(False, New Handle(Long.Parse(lineam, Globalization.NumberStyles.AllowHexSpecifier)), 0)
                                Dim linem As Line = CType(tr.GetObject(objid, OpenMode.ForWrite), Line)
                                linem.ColorIndex = 3
                                br1.ColorIndex = 0
                            Else
                                br1.ColorIndex = 0
                            End If

                        End If
                    End If
                Next
            End If

            ' USERI1 is reset to 0 here as well.
            Application.SetSystemVariable("USERI1", 0)
            tr.Commit()

        End Using

    End Sub

    ''' <summary>
    ''' Toggles the visibility of everything on layer Redes_Secundarias, then forces every MT_SED
    ''' block visible. The order matters: an MT_SED block on that layer is hidden by the first pass
    ''' and shown again by the second.
    ''' </summary>
    <CommandMethod("SSS")>
    Public Sub SelectObjectsOnscreenRS()

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Iniciar una transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()

            ' Filtro por la capa de redes secundarias
            Dim tvs(0) As TypedValue
            ' A layer-only filter (DXF code 8), so every entity type on the layer is included.
            tvs(0) = New TypedValue(8, "Redes_Secundarias")
            Dim filter As New SelectionFilter(tvs)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(filter)

            ' Verificar si se seleccionaron objetos
            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        Dim redsc As Entity = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), Entity)
                        If Not IsDBNull(redsc) Then
                            ' IIf flips each entity's flag on its own, so a mix of visible and
                            ' hidden entities swaps states rather than all becoming hidden.
                            redsc.Visible = IIf(redsc.Visible, False, True)
                        End If
                    End If
                Next
            End If

            ' ReDim without Preserve creates a fresh two-element array for the block filter.
            ReDim tvs(1)
            tvs(0) = New TypedValue(0, "INSERT")
            tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"MT_SED"}))
            filter = New SelectionFilter(tvs)
            psr = doc.Editor.SelectAll(filter)

            ' Verificar si se seleccionaron objetos
            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value
                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        Dim br1 As Entity = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), Entity)
                        If Not IsDBNull(br1) Then
                            ' Visible is set to True rather than toggled, so repeated runs keep
                            ' MT_SED blocks visible.
                            br1.Visible = True
                        End If
                    End If
                Next
            End If

            ' Confirmar la transacción
            tr.Commit()

        End Using

    End Sub

    ''' <summary>
    ''' The same two passes for layer Redes_Primarias: toggle every entity on it, then force MT_SED
    ''' blocks visible.
    ''' </summary>
    <CommandMethod("PPP")>
    Public Sub SelectObjectsOnscreenRP()

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        ' Iniciar una transacción
        Using tr As Transaction = db.TransactionManager.StartTransaction()

            ' Filtro por la capa de redes primarias
            Dim tvs(0) As TypedValue
            tvs(0) = New TypedValue(8, "Redes_Primarias")
            Dim filter As New SelectionFilter(tvs)
            Dim psr As PromptSelectionResult = doc.Editor.SelectAll(filter)

            ' Verificar si se seleccionaron objetos
            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value

                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        Dim redsc As Entity = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite, False, True), Entity)
                        If Not IsDBNull(redsc) Then
                            redsc.Visible = IIf(redsc.Visible, False, True)
                        End If
                    End If
                Next
            End If

            ReDim tvs(1)
            tvs(0) = New TypedValue(0, "INSERT")
            tvs(1) = New TypedValue(2, Funciones.FiltrarPorIniciarConNCondiciones({"MT_SED"}))
            filter = New SelectionFilter(tvs)
            psr = doc.Editor.SelectAll(filter)

            ' Verificar si se seleccionaron objetos
            If psr.Status = PromptStatus.OK Then
                Dim seCol As SelectionSet = psr.Value
                For Each selObj As SelectedObject In seCol
                    If Not IsDBNull(selObj) Then
                        ' This pass opens the blocks without the locked-layer flag, unlike the
                        ' first pass.
                        Dim br1 As Entity = CType(tr.GetObject(selObj.ObjectId, OpenMode.ForWrite), Entity)
                        If Not IsDBNull(br1) Then
                            br1.Visible = True
                        End If
                    End If
                Next
            End If

            ' Confirmar la transacción
            tr.Commit()

        End Using

    End Sub

End Class
