' Prepares the active drawing for the application by seeding configuration Xrecords in a named
' dictionary, loading block definitions from a folder of DWG files, creating a dimension style
' with its text style, and adding two locked layers. Each routine that opens a transaction works
' on the active document's database and skips any item that already exists by name, so reruns add
' only what is missing and never overwrite. AddBlock links configuration to block loading by
' fetching the folder stored under the PathBlocks key and passing it to Insertblocks.
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Colors
Imports System.IO
Public Class ClassEquipos
    ''' <summary>
    ''' The folder is passed on without any check here; Insertblocks reports a missing folder and
    ''' returns without changes.
    ''' </summary>
    Public Shared Sub AddBlock()
        Dim Folder As String = Funciones.LeerValorPorClave("PathBlocks")
        Insertblocks(Folder)
    End Sub
    ''' <summary>
    ''' Ensures the MiAppConfig subdictionary exists in the named objects dictionary, then adds one
    ''' Xrecord per default key only when that key is absent, so values already stored in the
    ''' drawing survive reruns.
    ''' </summary>
    Shared Sub GuardarDefaultValues()
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' The dictionary is opened for read and upgraded only when MiAppConfig must be
            ' created, so an existing setup needs no write access to it.
            Dim nod As DBDictionary = tr.GetObject(db.NamedObjectsDictionaryId, OpenMode.ForRead)
            Dim idAppConfigDict As ObjectId

            ' Obtener o crear MiAppConfig (subdiccionario)
            If nod.Contains("MiAppConfig") Then
                idAppConfigDict = nod.GetAt("MiAppConfig")
            Else
                nod.UpgradeOpen()
                Dim newDict As New DBDictionary()
                ' SetAt returns the new entry's ObjectId, which the next step opens; registering
                ' the new dictionary with the transaction makes it persist on commit.
                idAppConfigDict = nod.SetAt("MiAppConfig", newDict)
                tr.AddNewlyCreatedDBObject(newDict, True)
            End If

            ' Opened for write unconditionally because new Xrecords may be added to it in the loop
            ' below.
            Dim appConfigDict As DBDictionary = tr.GetObject(idAppConfigDict, OpenMode.ForWrite)

            ' Lista de configuraciones por defecto: clave - valor
            Dim defaults As New Dictionary(Of String, TypedValue())

            ' Each value is a one-element TypedValue array whose DxfCode fixes the stored type:
            ' Text holds strings, Real and ExtendedDataReal hold doubles under different group
            ' codes (KspBT versus SED_FP), and Int16 holds short integers, so readers must expect
            ' the matching type. Dictionary.Add throws on a repeated key, so each key may appear
            ' only once in this list.
            defaults.Add("SoporteBT", {New TypedValue(DxfCode.Text, "BT_SOP_CAC_8_200")})
            defaults.Add("SoporteMT", {New TypedValue(DxfCode.Text, "MT_SOP_CAC_11_200")})
            defaults.Add("ArmadoBT", {New TypedValue(DxfCode.Text, "E1")})
            defaults.Add("ArmadoMT", {New TypedValue(DxfCode.Text, "PS1-0")})
            defaults.Add("ConductorBT", {New TypedValue(DxfCode.Text, "3x35+1x16/25")})
            defaults.Add("KspBT", {New TypedValue(DxfCode.ExtendedDataReal, 1.623)})
            defaults.Add("KapBT", {New TypedValue(DxfCode.ExtendedDataReal, 3.535)})
            defaults.Add("ConductorMT", {New TypedValue(DxfCode.Text, "3x120mm² AAAC")})
            defaults.Add("KMT", {New TypedValue(DxfCode.ExtendedDataReal, 0.268)})
            defaults.Add("Cimentacion", {New TypedValue(DxfCode.Text, "CIM1")})
            defaults.Add("PatBT", {New TypedValue(DxfCode.Text, "BT_PAT_1")})
            defaults.Add("PatMT", {New TypedValue(DxfCode.Text, "MT_PAT_1")})
            defaults.Add("RetenidaBT", {New TypedValue(DxfCode.Text, "BT_RET_I_SB")})
            defaults.Add("RetenidaMT", {New TypedValue(DxfCode.Text, "MT_RET_I_SB")})
            defaults.Add("Luminaria", {New TypedValue(DxfCode.Text, "BT_ALU_CNV")})
            defaults.Add("SED_tipo", {New TypedValue(DxfCode.Text, "MT_SED_CNV")})
            defaults.Add("SED_config", {New TypedValue(DxfCode.Text, "100kVA-3ø-10kV")})
            defaults.Add("SED_KVA", {New TypedValue(DxfCode.ExtendedDataReal, 100)})
            defaults.Add("SED_VP", {New TypedValue(DxfCode.ExtendedDataReal, 10)})
            defaults.Add("SED_VS", {New TypedValue(DxfCode.Text, "380/220")})
            defaults.Add("SED_FP", {New TypedValue(DxfCode.Real, 0.95)})
            defaults.Add("SED_FS", {New TypedValue(DxfCode.Real, 0.5)})
            defaults.Add("V_Sistema", {New TypedValue(DxfCode.Real, 10000)})
            defaults.Add("AcomLarga_l", {New TypedValue(DxfCode.Real, 30)})
            defaults.Add("AcomCorta_l", {New TypedValue(DxfCode.Real, 20)})
            defaults.Add("AcomLarga", {New TypedValue(DxfCode.Text, "BT_ACO_L_SM")})
            defaults.Add("AcomCorta", {New TypedValue(DxfCode.Text, "BT_ACO_C_SM")})
            defaults.Add("Max_ang_ali", {New TypedValue(DxfCode.Real, 50)})
            defaults.Add("TC_ACO", {New TypedValue(DxfCode.Text, "1F")})
            defaults.Add("PW_ACO", {New TypedValue(DxfCode.Real, 600)})
            defaults.Add("FP_ACO", {New TypedValue(DxfCode.Real, 0.9)})
            defaults.Add("FS_ACO", {New TypedValue(DxfCode.Real, 0.5)})
            defaults.Add("TC_ALU", {New TypedValue(DxfCode.Text, "1F")})
            defaults.Add("PW_ALU", {New TypedValue(DxfCode.Real, 70)})
            defaults.Add("FP_ALU", {New TypedValue(DxfCode.Real, 0.9)})
            defaults.Add("FS_ALU", {New TypedValue(DxfCode.Real, 1)})
            defaults.Add("Murete", {New TypedValue(DxfCode.Text, "BT_MUR")})
            defaults.Add("Caja", {New TypedValue(DxfCode.Text, "BT_CD_5")})
            defaults.Add("Hemis", {New TypedValue(DxfCode.Text, "SUR")})
            defaults.Add("Zhuso", {New TypedValue(DxfCode.Int16, 18)})
            defaults.Add("Identificador", {New TypedValue(DxfCode.Int16, 1)})
            defaults.Add("PathBD", {New TypedValue(DxfCode.Text, "C:\EasyNet_2025\BD.xlsx")})
            defaults.Add("Tipo_planila_E", {New TypedValue(DxfCode.Text, "P1")})
            defaults.Add("PathBlocks", {New TypedValue(DxfCode.Text, "C:\EasyNet_2025\db")})
            ' The Ahp entries hold space-separated numbers as one text value; each list shown sums
            ' to 100, e.g. six 14s plus 16 gives 84 + 16 = 100, and 33 + 33 + 34 = 100.
            defaults.Add("AhpGeneral", {New TypedValue(DxfCode.Text, "14 14 14 14 14 14 16")})
            defaults.Add("AhpPsub", {New TypedValue(DxfCode.Text, "25 25 25 25")})
            defaults.Add("AhpRsub", {New TypedValue(DxfCode.Text, "33 33 34")})
            defaults.Add("AhpAsub", {New TypedValue(DxfCode.Text, "100")})
            defaults.Add("AhpCsub", {New TypedValue(DxfCode.Text, "100")})
            defaults.Add("AhpPasub", {New TypedValue(DxfCode.Text, "33 33 34")})
            defaults.Add("AhpLsub", {New TypedValue(DxfCode.Text, "50 50")})
            defaults.Add("AhpCoDsub", {New TypedValue(DxfCode.Text, "33 33 34")})

            For Each kvp In defaults
                Dim key As String = kvp.Key

                ' An existing key keeps its stored value, even if its type or content differs from
                ' the default here.
                If appConfigDict.Contains(key) Then
                    ' Ya existe: no se sobrescribe
                Else
                    Dim xRec As New Xrecord()
                    ' The ResultBuffer is built from the one-element array, so each Xrecord
                    ' carries exactly one typed value.
                    xRec.Data = New ResultBuffer(kvp.Value)
                    appConfigDict.SetAt(key, xRec)
                    tr.AddNewlyCreatedDBObject(xRec, True)
                    ' se inserto
                End If
            Next

            tr.Commit()

            ' This message is written after the commit whether or not any key was actually added.
            ed.WriteMessage(vbLf & "Claves por defecto creadas")
        End Using
    End Sub
    ''' <summary>
    ''' Creates one block definition per .dwg file found directly in folderPath (GetFiles does not
    ''' search subfolders), naming each block after its file name without extension, e.g. a file
    ''' Poste.dwg becomes block Poste.
    ''' </summary>
    Public Shared Sub Insertblocks(ByVal folderPath As String)
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        ' Verificamos que la carpeta existe
        If Not Directory.Exists(folderPath) Then
            ed.WriteMessage(vbLf & "La carpeta de bloques no existe: " & folderPath)
            Return
        End If

        ' Obtenemos todos los archivos DWG de la carpeta
        Dim dwgFiles As String() = Directory.GetFiles(folderPath, "*.dwg")

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim acBlkTbl As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)

            ' The check runs against the target block table, so an existing definition with that
            ' name is never replaced; it is only reported.
            For Each dwgFile As String In dwgFiles
                Dim blockName As String = Path.GetFileNameWithoutExtension(dwgFile)

                ' Verifica si el bloque ya existe
                If Not acBlkTbl.Has(blockName) Then
                    Try
                        ' The side database is built without a default drawing and without a
                        ' document, as ReadDwgFile needs, and is disposed once its contents have
                        ' been inserted.
                        Using sourceDb As New Database(False, True)
                            sourceDb.ReadDwgFile(dwgFile, FileShare.Read, True, "")

                            ' Database.Insert turns the source drawing's model space into a block
                            ' definition named blockName in the active database;
                            ' preserveSourceDatabase is False since the source is discarded right
                            ' afterwards.
                            db.Insert(blockName, sourceDb, False)
                        End Using
                    Catch ex As System.Exception
                        ' A failure on one file is reported and the loop moves on, so blocks
                        ' inserted before it are still committed.
                        ed.WriteMessage(vbLf & "Error al insertar bloque " & blockName & ": " & ex.Message)
                    End Try
                Else
                    ed.WriteMessage(vbLf & "El bloque ya existe: " & blockName)
                End If
            Next

            tr.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Creates the EASY_DIM dimension style linked to the EASY_TEXT text style, creating that text
    ''' style with arial.ttf when missing; an existing EASY_TEXT is reused as is, and nothing is
    ''' created when EASY_DIM already exists.
    ''' </summary>
    Public Shared Sub CrearEstiloCotaEasynet()
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Application.DocumentManager.MdiActiveDocument
        Dim db As Database = doc.Database

        Using tr As Transaction = db.TransactionManager.StartTransaction()
            ' Obtener la tabla de cotas (DimStyleTable)
            Dim dimTbl As DimStyleTable = tr.GetObject(db.DimStyleTableId, OpenMode.ForRead)

            If dimTbl.Has("EASY_DIM") Then
                Application.DocumentManager.MdiActiveDocument.Editor.WriteMessage(vbLf & "Estilo de cota 'EASY_DIM' ya existe.")
                ' Committing here ends the transaction without any modification, since nothing has
                ' been opened for write yet.
                tr.Commit()
                Return
            End If

            ' Obtener (o crear) el estilo de texto "EASY_TEXT"
            Dim textStyleTbl As TextStyleTable = tr.GetObject(db.TextStyleTableId, OpenMode.ForRead)
            Dim textStyleId As ObjectId

            If textStyleTbl.Has("EASY_TEXT") Then
                textStyleId = textStyleTbl("EASY_TEXT")
            Else
                ' The text style table is upgraded only when EASY_TEXT must be added, so an
                ' existing style is never altered.
                textStyleTbl.UpgradeOpen()
                Dim textStyleRec As New TextStyleTableRecord()
                textStyleRec.Name = "EASY_TEXT"
                textStyleRec.FileName = "arial.ttf"
                textStyleTbl.Add(textStyleRec)
                tr.AddNewlyCreatedDBObject(textStyleRec, True)
                ' The record has a valid ObjectId once it has been added to the table, which is
                ' needed for Dimtxsty below.
                textStyleId = textStyleRec.ObjectId
            End If

            ' Crear el nuevo estilo de cota
            dimTbl.UpgradeOpen()
            ' The dimension style table was upgraded just above because adding the new record
            ' requires write access.
            Dim newDimStyle As New DimStyleTableRecord()
            newDimStyle.Name = "EASY_DIM"

            ' Propiedades personalizadas
            newDimStyle.Dimtxt = 1.2             ' Altura del texto
            newDimStyle.Dimdec = 2               ' Número de decimales
            newDimStyle.Dimtad = 2               ' Posición vertical del texto
            ' The dimension text color is set by AutoCAD Color Index 2 rather than left ByBlock or
            ' ByLayer.
            newDimStyle.Dimclrt = Autodesk.AutoCAD.Colors.Color.FromColorIndex(Autodesk.AutoCAD.Colors.ColorMethod.ByAci, 2)
            newDimStyle.Dimasz = 0.5             ' Tamaño de flechas
            newDimStyle.Dimexo = 0.1             ' Separación línea referencia
            newDimStyle.Dimexe = 0.5             ' Prolongación línea referencia
            newDimStyle.Dimlfac = 1.0            ' Factor de escala
            newDimStyle.Dimsd1 = True            ' Supresión línea de cota 1
            newDimStyle.Dimsd2 = True            ' Supresión línea de cota 2
            newDimStyle.Dimse1 = True            ' Supresión línea de referencia 1
            newDimStyle.Dimse2 = True            ' Supresión línea de referencia 2
            newDimStyle.Dimtih = False           ' Texto alineado con la cota

            ' Asignar estilo de texto personalizado
            newDimStyle.Dimtxsty = textStyleId

            ' Agregar a la tabla
            dimTbl.Add(newDimStyle)
            ' Registering the record with the transaction makes EASY_DIM persist when the commit
            ' below runs.
            tr.AddNewlyCreatedDBObject(newDimStyle, True)
            tr.Commit()
        End Using
    End Sub
    ''' <summary>
    ''' Adds Redes_Primarias and Redes_Secundarias when missing, each created locked with otherwise
    ''' default layer properties; existing layers are left untouched, including their lock state.
    ''' </summary>
    Public Shared Sub CrearCapasEasynet()
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Application.DocumentManager.MdiActiveDocument
            Dim db As Database = doc.Database

            Using tr As Transaction = db.TransactionManager.StartTransaction()
                Dim lt As LayerTable = tr.GetObject(db.LayerTableId, OpenMode.ForRead)

                ' Listado de layers a verificar
                Dim layers = New String() {"Redes_Primarias", "Redes_Secundarias"}

                For Each layerName As String In layers
                    If Not lt.Has(layerName) Then
                        lt.UpgradeOpen()
                        Dim ltr As New LayerTableRecord()
                        ltr.Name = layerName
                        ' Locking each new layer means entities placed on it cannot be edited
                        ' until the layer is unlocked.
                        ltr.IsLocked = True
                        lt.Add(ltr)
                        tr.AddNewlyCreatedDBObject(ltr, True)
                    End If
                Next

                tr.Commit()
            End Using
    End Sub

End Class
