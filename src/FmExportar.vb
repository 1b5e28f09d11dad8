' Collects attribute values from block references in a folder of AutoCAD drawings into one Excel
' sheet, one row per matching block. Button1_Click lets the user pick a folder, lists its .dwg
' file names and leaves the folder path in Label2 and the file count in Label1. Button2_Click
' reads both labels, so a folder must be chosen first. It opens each drawing as a side database
' and scans model space for inserts whose block definition name starts with one of two prefixes,
' chosen by RadioButton1. It writes the drawing ID, file name and attributes into a hidden
' workbook, advances the progress bar once per drawing, then saves the workbook under a
' user-chosen name and closes the form.
Imports System.IO
Imports Microsoft.Office.Interop.Excel
Imports Autodesk.AutoCAD.DatabaseServices
Public Class FmExportar
    ''' <summary>
    ''' Counts the .dwg files found by Button1_Click and is shown in Label1, which the export uses
    ''' as the progress bar maximum. As a form field it keeps its value between clicks.
    ''' </summary>
    Dim k As Integer = 0
    ''' <summary>
    ''' Lists the top-level .dwg files of a chosen folder in ListBox1 and stores the path in Label2
    ''' for Button2_Click. Errors from the dialog or the listing are shown in a message box instead
    ''' of being raised.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With FolderBrowserDialog1
                ' Reset returns the dialog to its default settings before the properties below are
                ' set, so nothing from an earlier use carries over.
                .Reset()
                .Description = " Seleccionar folder con los archivos Easynet"
                .SelectedPath = "E:\Archivos miralin\2.Plano Red Primaria"
                .ShowNewFolderButton = False
                Dim ReturnValue As DialogResult = .ShowDialog()
                ' Only an OK result changes the labels and the list; cancelling leaves them as
                ' they were.
                If ReturnValue = Windows.Forms.DialogResult.OK Then
                    Label2.Text = .SelectedPath
                    ' SearchTopLevelOnly skips subfolders, the same way the export lists the
                    ' folder.
                    For Each file In My.Computer.FileSystem.GetFiles(.SelectedPath, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")
                        k += 1
                        ' Keeps the text after the last backslash: for "E:\a\b.dwg" InStrRev gives
                        ' 5 and the length is 10, so Mid starts at 6 and takes 5 characters,
                        ' giving "b.dwg".
                        ListBox1.Items.Add(Mid(file, InStrRev(file, "\") + 1, file.Length - InStrRev(file, "\")))
                    Next
                    ' Label1 holds the count as text; Button2_Click turns it back into a number
                    ' with CInt.
                    Label1.Text = k
                End If
                .Dispose()
            End With
        Catch exception As Exception
            MsgBox(exception.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Has no body; the form needs no setup when it loads.
    ''' </summary>
    Private Sub FmExportar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Builds the spreadsheet. Both branches write the same columns. They differ in the block name
    ''' prefixes they accept and in how the SED attribute is written. RadioButton1 selects the first
    ''' branch.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty Label2 means Button1_Click has not stored a folder yet, so there is nothing to
        ' scan.
        If Label2.Text = "" Then
            MsgBox("Seleccione primero el folder con los archivos Easynet", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' First branch: accepts the BT_SOP and MT_SED prefixes and writes SED as plain text.
        If RadioButton1.Checked Then

            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ' Buscar has filled Label1. Setting ProgressBar1.Value to n throws once n passes
            ' Maximum, so the folder must not gain .dwg files between Buscar and Exportar.
            ProgressBar1.Maximum = CInt(Label1.Text)

            ' Starts a separate Excel instance that stays hidden while the sheet is filled.
            Dim app As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass
            app.Visible = False
            Dim wb As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add
            ' Worksheets.Item is 1-based, so this is the first sheet of the new workbook, which is
            ' then renamed "DB".
            Dim sht As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets.Item(1)
            sht.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            sht.Activate()
            sht.Name = "DB"
            'Cabecera
            sht.Cells(1, 1).Value = "ID"
            ' The headers fix the layout. Column 1 holds the drawing ID and column 2 the file
            ' name. From column 3 on, attribute values are written in the order the block stores
            ' them.
            sht.Cells(1, 2).Value = "NOMBRE"
            sht.Cells(1, 3).Value = "CIRCUITO"
            sht.Cells(1, 4).Value = "ESTRUCTURA"
            sht.Cells(1, 5).Value = "CANT_POSTE"
            sht.Cells(1, 6).Value = "TPOSTE"
            sht.Cells(1, 7).Value = "ARMADOP"
            sht.Cells(1, 8).Value = "ARMADOA"
            sht.Cells(1, 9).Value = "SED"
            sht.Cells(1, 10).Value = "TCOND"
            sht.Cells(1, 11).Value = "VANO"
            sht.Cells(1, 12).Value = "AP"
            sht.Cells(1, 13).Value = "RI"
            sht.Cells(1, 14).Value = "RV"
            sht.Cells(1, 15).Value = "PAT"
            sht.Cells(1, 16).Value = "CAJA_DERIV"
            sht.Cells(1, 17).Value = "FACOM1"
            sht.Cells(1, 18).Value = "FACOM2"
            sht.Cells(1, 19).Value = "FACOM1M"
            sht.Cells(1, 20).Value = "FACOM2M"
            sht.Cells(1, 21).Value = "CIMENTACION"
            sht.Cells(1, 22).Value = "ESACCESIBLE"
            sht.Cells(1, 23).Value = "OBSERVACIONES"

            ' Formatting column D (ESTRUCTURA) as text before filling keeps values such as "007"
            ' with their leading zeros instead of turning them into numbers.
            sht.Range("D:D").NumberFormat = "@" 'aqui formateo las celdas como texto

            ' n counts processed drawings for the progress bar. fila is the next free row,
            ' starting under the header and shared by all drawings, so rows from every file follow
            ' one another.
            Dim n As Integer = 0
            Dim fila As Integer = 2
            ' A block definition whose name starts with either prefix, case ignored, is exported
            ' in this branch.
            Dim tipo() As String = {"BT_SOP", "MT_SED"}
            ' The folder is listed again here, so the files read are the ones present now, not the
            ' names shown in ListBox1.
            For Each file In My.Computer.FileSystem.GetFiles(Label2.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")
                ' A database built with no default drawing and no document can be filled by
                ' ReadDwgFile without opening the drawing in the editor.
                Dim db As New Autodesk.AutoCAD.DatabaseServices.Database(False, True)
                ' OpenForReadAndAllShare lets the file be read even while others have it open.
                db.ReadDwgFile(file, FileOpenMode.OpenForReadAndAllShare, True, "")

                Dim nombreArchivo As String = Path.GetFileName(file)
                Dim identificador As String = "0"

                ' One transaction per drawing opens every object read from it; those objects are
                ' only usable until the transaction ends.
                Using tr As Transaction = db.TransactionManager.StartTransaction()
                    ' Open the Block Table for Read
                    Dim bt As BlockTable = _
                     tr.GetObject(db.BlockTableId, OpenMode.ForRead)
                    ' Open the Block Table Record Model Space for Write
                    Dim btr As BlockTableRecord = _
                     tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
                    ' Get Identificador: the drawing ID is its MiAppConfig setting. It stays "0"
                    ' when the setting is absent.
                    identificador = If(Funciones.LeerValorPorClave("Identificador", db), identificador)
                    ' Only model space is walked, so blocks placed in layouts or nested inside
                    ' other blocks are not exported.
                    For Each entId As ObjectId In btr
                        ' Checking the DXF class name first avoids opening entities that cannot be
                        ' block references.
                        If entId.ObjectClass.DxfName = "INSERT" Then
                            Dim ent As Entity = _
                             tr.GetObject(entId, OpenMode.ForRead)
                            Dim br As BlockReference = TryCast(ent, BlockReference)
                            If br IsNot Nothing Then
                                ' Open the Block table record
                                ' that the block references
                                Dim tblRec As BlockTableRecord = _
                                 tr.GetObject(br.BlockTableRecord, OpenMode.ForRead)
                                ' The name of the referenced block definition starts with one of
                                ' the prefixes, as the commands name the blocks they insert.
                                If tipo.Any(Function(p) tblRec.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then
                                    Dim vdata(20) As String '20 objetos y a7 aun falta que aun no defino su lugar

                                    Dim Bl As Integer = 0

                                    ' Each matching block gets its own row, starting with the
                                    ' drawing ID and the file name.
                                    sht.Cells(fila, 1).Value = identificador
                                    sht.Cells(fila, 2).Value = nombreArchivo

                                    ' i is the attribute slot, and slot i goes to column i + 3.
                                    ' Columns follow attribute position, not tag: only ARMADOP and
                                    ' the FACOM tags are checked, so attributes in another order
                                    ' fill the wrong headers.
                                    Dim i As Integer = 0
                                    For Each id As ObjectId In br.AttributeCollection
                                        ' Slots 0 to 20 cover columns 3 to 23; attributes beyond
                                        ' that end the loop.
                                        If i < 21 Then
                                            Dim ar As AttributeReference = tr.GetObject(id, OpenMode.ForRead)

                                            Select Case ar.Tag
                                                ' ARMADOP fills two columns. If it is the fifth
                                                ' attribute (i = 4), "X+Y" puts "X" in column 7
                                                ' (ARMADOP) and "Y" in column 8 (ARMADOA). Text
                                                ' without "+" goes whole to column 7, with "-" in
                                                ' column 8.
                                                Case "ARMADOP"
                                                    If InStr(1, ar.TextString, "+") <> 0 Then
                                                        sht.Cells(fila, i + 3).Value = Mid(ar.TextString, 1, InStr(1, ar.TextString, "+") - 1)
                                                        ' Mid from just after the first "+", with length
                                                        ' Len(text), runs to the end of the string, so any
                                                        ' later "+" stays in the second part.
                                                        sht.Cells(fila, i + 4).Value = Mid(ar.TextString, InStr(1, ar.TextString, "+") + 1, Len(ar.TextString))
                                                    Else
                                                        sht.Cells(fila, i + 3).Value = ar.TextString
                                                        sht.Cells(fila, i + 4).Value = "-"
                                                    End If
                                                    ' With the step after the Select, i moves by 2, so
                                                    ' the attribute after ARMADOP lands in column 9
                                                    ' (SED) instead of overwriting column 8.
                                                    i = i + 1
                                                    Exit Select

                                                Case "FACOM1", "FACOM2", "FACOM1M", "FACOM2M"
                                                    ' FACOM values pass through Funciones.MatrixPropia,
                                                    ' and its result is written in place of the raw
                                                    ' text.
                                                    sht.Cells(fila, i + 3).Value = Funciones.MatrixPropia(ar.TextString)
                                                    Exit Select

                                                Case Else
                                                    ' Any other tag is written as raw text in its slot's
                                                    ' column.
                                                    sht.Cells(fila, i + 3).Value = ar.TextString
                                                    Exit Select
                                            End Select

                                        Else
                                            Exit For
                                        End If
                                        i = i + 1
                                    Next
                                    ' The next matching block, in this drawing or the next, gets
                                    ' the next row.
                                    fila += 1
                                End If

                            End If
                        End If
                    Next

                    ' Commit ends the transaction before the database is disposed; nothing in
                    ' model space is changed, although it was opened for write.
                    tr.Commit()
                End Using

                ' Dispose the database when you are done
                db.Dispose()

                ' Progress advances once per drawing, however many blocks it held.
                n += 1
                ProgressBar1.Value = n
            Next

            ' After all drawings are read, the user picks where to save the workbook.
            Dim file1 As New SaveFileDialog()
            file1.InitialDirectory = Label2.Text
            file1.Title = "Guardar Planillas como..."
            file1.CheckFileExists = False
            file1.CheckPathExists = True
            file1.DefaultExt = "xlsx"
            file1.Filter = "Excel files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so 2 preselects "All files (*.*)".
            file1.FilterIndex = 2
            file1.RestoreDirectory = True


            ' The workbook is written and closed only when the user confirms a name; on cancel no
            ' file is saved.
            If file1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                wb.SaveAs(file1.FileName)
                wb.Close(False)
            End If

            wb = Nothing
            ' The form closes after every export, so another export needs the form opened again.
            Me.Close()

        Else
            ' Second branch: same header, row and slot logic, with the MT_SOP and MT_PD prefixes
            ' and a lookup for SED.
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ' As in the first branch, the maximum comes from the count Button1_Click left in
            ' Label1.
            ProgressBar1.Maximum = CInt(Label1.Text)
            Dim app As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass
            app.Visible = False
            Dim wb As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add
            Dim sht As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets.Item(1)
            sht.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            sht.Activate()
            sht.Name = "DB"
            'Cabecera
            sht.Cells(1, 1).Value = "ID"
            sht.Cells(1, 2).Value = "NOMBRE"
            sht.Cells(1, 3).Value = "CIRCUITO"
            sht.Cells(1, 4).Value = "ESTRUCTURA"
            sht.Cells(1, 5).Value = "CANT_POSTE"
            sht.Cells(1, 6).Value = "TPOSTE"
            sht.Cells(1, 7).Value = "ARMADOP"
            sht.Cells(1, 8).Value = "ARMADOA"
            sht.Cells(1, 9).Value = "SED"
            sht.Cells(1, 10).Value = "TCOND"
            sht.Cells(1, 11).Value = "VANO"
            sht.Cells(1, 12).Value = "AP"
            sht.Cells(1, 13).Value = "RI"
            sht.Cells(1, 14).Value = "RV"
            sht.Cells(1, 15).Value = "PAT"
            sht.Cells(1, 16).Value = "CAJA_DERIV"
            sht.Cells(1, 17).Value = "FACOM1"
            sht.Cells(1, 18).Value = "FACOM2"
            sht.Cells(1, 19).Value = "FACOM1M"
            sht.Cells(1, 20).Value = "FACOM2M"
            sht.Cells(1, 21).Value = "CIMENTACION"
            sht.Cells(1, 22).Value = "ESACCESIBLE"
            sht.Cells(1, 23).Value = "OBSERVACIONES"

            sht.Range("D:D").NumberFormat = "@" 'aqui formateo las celdas como texto

            Dim n As Integer = 0
            Dim fila As Integer = 2
            ' Prefixes accepted in this branch, matched against the block definition name with
            ' case ignored.
            Dim tipo() As String = {"MT_SOP", "MT_PD"}
            For Each file In My.Computer.FileSystem.GetFiles(Label2.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")
                ' Each drawing is read into its own side database, as in the first branch.
                Dim db As New Autodesk.AutoCAD.DatabaseServices.Database(False, True)
                db.ReadDwgFile(file, FileOpenMode.OpenForReadAndAllShare, True, "")

                Dim nombreArchivo As String = Path.GetFileName(file)
                Dim identificador As String = "0"
                Using tr As Transaction = db.TransactionManager.StartTransaction()
                    ' Open the Block Table for Read
                    Dim bt As BlockTable = _
                     tr.GetObject(db.BlockTableId, OpenMode.ForRead)
                    ' Open the Block Table Record Model Space for Write
                    Dim btr As BlockTableRecord = _
                     tr.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
                    ' Get Identificador: same drawing ID lookup as the BT branch, "0" when absent.
                    identificador = If(Funciones.LeerValorPorClave("Identificador", db), identificador)

                    ' Model space only, as in the first branch.
                    For Each entId As ObjectId In btr
                        If entId.ObjectClass.DxfName = "INSERT" Then
                            Dim ent As Entity = _
                             tr.GetObject(entId, OpenMode.ForRead)
                            Dim br As BlockReference = TryCast(ent, BlockReference)
                            If br IsNot Nothing Then
                                ' Open the Block table record
                                ' that the block references
                                Dim tblRec As BlockTableRecord = _
                                 tr.GetObject(br.BlockTableRecord, OpenMode.ForRead)
                                If tipo.Any(Function(p) tblRec.Name.StartsWith(p, StringComparison.OrdinalIgnoreCase)) Then

                                    Dim vdata(20) As String '21 objetos
                                    Dim Bl As Integer = 0

                                    ' The drawing ID and file name open the row, as in the first
                                    ' branch.
                                    sht.Cells(fila, 1).Value = identificador
                                    sht.Cells(fila, 2).Value = nombreArchivo

                                    Dim i As Integer = 0
                                    ' Slots map to columns i + 3 and stop after 21, the same as in
                                    ' the first branch.
                                    For Each id As ObjectId In br.AttributeCollection
                                        If i < 21 Then
                                            Dim ar As AttributeReference = tr.GetObject(id, OpenMode.ForRead)

                                            Select Case ar.Tag
                                                Case "ARMADOP"
                                                    If InStr(1, ar.TextString, "+") <> 0 Then
                                                        sht.Cells(fila, i + 3).Value = Mid(ar.TextString, 1, InStr(1, ar.TextString, "+") - 1)
                                                        sht.Cells(fila, i + 4).Value = Mid(ar.TextString, InStr(1, ar.TextString, "+") + 1, Len(ar.TextString))
                                                    Else
                                                        sht.Cells(fila, i + 3).Value = ar.TextString
                                                        sht.Cells(fila, i + 4).Value = "-"
                                                    End If
                                                    ' The extra step keeps ARMADOA in column 8 and the
                                                    ' following attributes one column further right.
                                                    i = i + 1
                                                    Exit Select

                                                Case "FACOM1", "FACOM2", "FACOM1M", "FACOM2M"
                                                    ' FACOM values pass through Funciones.MatrixPropia
                                                    ' here too.
                                                    sht.Cells(fila, i + 3).Value = Funciones.MatrixPropia(ar.TextString)
                                                    Exit Select

                                                ' SED may hold the handle of another block, and that
                                                ' block's own SED value is copied into this row
                                                ' instead.
                                                Case "SED"
                                                    ' "-" means no linked object and is written as is.
                                                    ' Any other value should be a bare hexadecimal handle
                                                    ' in this drawing; text that is not one is written
                                                    ' as is too.
                                                    If ar.TextString <> "-" Then
                                                        ' AllowHexSpecifier takes digits without a "0x"
                                                        ' prefix: "2A3F" gives handle 10815.
                                                        Dim h As Long
                                                        ' id_poste receives the object found for the handle
                                                        ' and is used only when both the parse and the
                                                        ' lookup succeed.
                                                        Dim id_poste As ObjectId
                                                        If Not Long.TryParse(ar.TextString, Globalization.NumberStyles.AllowHexSpecifier, Nothing, h) _
                                                            OrElse Not db.TryGetObjectId(New Handle(h), id_poste) Then
                                                            sht.Cells(fila, i + 3).Value = ar.TextString
                                                            Exit Select
                                                        End If
                                                        ' The linked object is held as Object, so its
                                                        ' AttributeCollection is reached late-bound at run
                                                        ' time. The handle is expected to name a block
                                                        ' reference.
                                                        Dim obj As Object = tr.GetObject(id_poste, OpenMode.ForRead)
                                                        For Each att As Object In obj.AttributeCollection
                                                            Dim ar1 As AttributeReference = tr.GetObject(att, OpenMode.ForRead)
                                                            ' Only the first attribute tagged SED is copied. If
                                                            ' the linked block has none, this slot's cell stays
                                                            ' empty.
                                                            If ar1.Tag = "SED" Then
                                                                sht.Cells(fila, i + 3).Value = ar1.TextString
                                                                Exit For
                                                            End If
                                                        Next
                                                    Else
                                                        sht.Cells(fila, i + 3).Value = ar.TextString
                                                    End If
                                                    Exit Select
                                                Case Else
                                                    sht.Cells(fila, i + 3).Value = ar.TextString
                                                    Exit Select
                                            End Select

                                        Else
                                            Exit For
                                        End If
                                        ' Shared slot step; for ARMADOP it adds to the step above.
                                        i = i + 1
                                    Next
                                    fila += 1
                                End If

                            End If
                        End If
                    Next

                    ' Commit ends the transaction before the database is disposed, as in the first
                    ' branch.
                    tr.Commit()
                End Using

                ' Dispose the database when you are done
                db.Dispose()

                n += 1
                ' One step per drawing, bounded by the Label1 count.
                ProgressBar1.Value = n
            Next

            Dim file1 As New SaveFileDialog()
            file1.InitialDirectory = Label2.Text
            file1.Title = "Guardar Planillas como..."
            file1.CheckFileExists = False
            file1.CheckPathExists = True
            file1.DefaultExt = "xlsx"
            file1.Filter = "Excel files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
            file1.FilterIndex = 2
            file1.RestoreDirectory = True


            ' Saved and closed only on a confirmed name, as in the first branch.
            If file1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                wb.SaveAs(file1.FileName)
                wb.Close(False)
            End If

            wb = Nothing
            ' Closes the form once this export is done.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Has no body; selecting a file in the list does not affect the export, which lists the folder
    ''' again.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
