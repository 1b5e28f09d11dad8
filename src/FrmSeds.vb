' Edits the attributes of one substation block in the active AutoCAD drawing, found through the
' hexadecimal handle text in HandleBlock. On load the form fills its combo boxes from the MT_SED
' block names and the MxSubestaciones, MxArmadosBT and MxCablesBT tables, then shows the block's
' current values read with GetByHandle. On accept it writes the edited values back with
' UpdateAttByHandle. When the chosen type differs from the current block name, it first swaps in
' the new block and relinks handles to it. Choosing a substation fills the power and voltage boxes
' from its text and the table.
Imports System.Globalization
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Public Class FrmSeds
    Private EsEmpalme As Boolean = False

    Private Sub FrmSeds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.trafo
        Dim dwg As Document
        Dim acCurDb As Database

        ' Obtenemos la Base de Datos actual
        dwg = Core.Application.DocumentManager.MdiActiveDocument()
        acCurDb = dwg.Database

        ' The transaction is only used to open the block reference for reading, so that its name
        ' can preselect the type combo.
        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()

            Dim objId As ObjectId
            ' HandleBlock must be hexadecimal text, because Long.Parse reads it as base 16 to
            ' rebuild the Handle. This sits outside the Try, so bad text is not caught by the
            ' message below.
            objId = acCurDb.GetObjectId(False, New Handle(Long.Parse(HandleBlock, System.Globalization.NumberStyles.AllowHexSpecifier)), 0)
            Dim acblkRef As BlockReference = acTrans.GetObject(objId, OpenMode.ForRead)

            ' Only list filling is guarded. On failure the editor message is shown and loading
            ' still goes on to fill the fields.
            Try
                Dim nombresBloques As List(Of String)
                nombresBloques = Funciones.ObtenerNombresBloques("MT_SED")
                CboTipoSeds.Items.Clear() ' Limpiar antes de agregar nuevos ítems

                For Each bloque In nombresBloques
                    CboTipoSeds.Items.Add(bloque)
                Next
                CboTipoSeds.Text = acblkRef.Name
                ' Columns are added in order 0 to the upper bound, so the combo's SelectedIndex
                ' equals the column index that CboSubestaciones_SelectedIndexChanged later reads
                ' from row 2.
                For i = 0 To MxSubestaciones.GetUpperBound(1)
                    CboSubestaciones.Items.Add(MxSubestaciones(1, i))
                Next
                For i = 0 To MxArmadosBT.GetUpperBound(1)
                    Combo1.Items.Add(MxArmadosBT(1, i))
                    Combo2.Items.Add(MxArmadosBT(1, i))
                Next
                For i = 0 To MxCablesBT.GetUpperBound(1)
                    Combo3.Items.Add(MxCablesBT(1, i))
                Next
            Catch ex As Exception
                Dim docs As DocumentCollection = Core.Application.DocumentManager
                docs.MdiActiveDocument.Editor.WriteMessage("No está conectado a una DB" & vbCrLf & ex.Message)
            End Try

            Dim armadoPrincipal As String
            ' ARMADOP may hold two armados joined by "+". A nonzero InStr position counts as True.
            ' Example: "A/S+B/S" gives "A/S" before the plus, shown as "A", and "B/S" after it,
            ' shown as "B".
            If InStr(1, GetByHandle(HandleBlock, "ARMADOP"), "+") Then
                armadoPrincipal = Mid(GetByHandle(HandleBlock, "ARMADOP"), 1, InStr(1, GetByHandle(HandleBlock, "ARMADOP"), "+") - 1)
                Combo1.Text = Replace(armadoPrincipal, "/S", "")
                Dim armadoAuxiliar As String
                ' Passing the full length to Mid simply takes everything after the "+", since Mid
                ' stops at the end of the string.
                armadoAuxiliar = Mid(GetByHandle(HandleBlock, "ARMADOP"), InStr(1, GetByHandle(HandleBlock, "ARMADOP"), "+") + 1, Len(GetByHandle(HandleBlock, "ARMADOP")))
                Combo2.Text = Replace(armadoAuxiliar, "/S", "")
            Else
                armadoPrincipal = GetByHandle(HandleBlock, "ARMADOP")
                Combo1.Text = Replace(armadoPrincipal, "/S", "")
                Combo2.Text = ""
            End If

            TextBox2.Text = GetByHandle(HandleBlock, "VANO")
            Combo3.Text = GetByHandle(HandleBlock, "TCONDUCTOR")
            CboSubestaciones.Text = GetByHandle(HandleBlock, "SED")
            TxtPotenciaA.Text = GetByHandle(HandleBlock, "KVA")
            TxtTensionP.Text = GetByHandle(HandleBlock, "TENSIONP")
            TxtTensionS.Text = GetByHandle(HandleBlock, "TENSIONS")
            TxtID.Text = HandleBlock
            TextComent.Text = GetByHandle(HandleBlock, "COMENTARIO")
            ' Nothing is written here; the commit only ends the read transaction.
            acTrans.Commit()
        End Using
    End Sub


    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        Dim dwg As Document
        Dim acCurDb As Database

        ' Obtenemos la Base de Datos actual
        dwg = Core.Application.DocumentManager.MdiActiveDocument()
        acCurDb = dwg.Database

        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()
            Dim handleAntiguo As String = HandleBlock
            Dim newBlockHandle As String = HandleBlock
            ' The block is replaced only when the chosen type differs from the current block name.
            ' After that, newBlockHandle holds the new block's handle.
            If CboTipoSeds.Text <> ObtenerNombreBloquePorHandle(HandleBlock) Then
                ' BlockReferenceReplace returns the new block's handle. All later writes in this
                ' branch target that handle instead of HandleBlock.
                newBlockHandle = BlockReferenceReplace(HandleBlock, CboTipoSeds.Text)
                ActualizarReferenciasHandleP(HandleBlock, newBlockHandle)
                UpdateAttByHandle(newBlockHandle, newBlockHandle, "ESTRUCTURA")
                ' DELHANDLES is split on "/" and element 0 is skipped. Example: "x/h1/h2" sets
                ' PREVHANDLE of h1 and h2 to the new handle, while an empty value gives one
                ' element and no update.
                Dim delHan() As String = Split(GetByHandle(newBlockHandle, "DELHANDLES"), "/")
                For i As Integer = 0 To delHan.Length - 1
                    If i <> 0 Then
                        UpdateAttByHandle(delHan(i), newBlockHandle, "PREVHANDLE")
                    End If
                Next
                ' The "+" join matches the split done on load, so an empty auxiliary armado stores
                ' only the principal one.
                If Combo2.Text <> "" Then
                    UpdateAttByHandle(newBlockHandle, Combo1.Text & "+" & Combo2.Text, "ARMADOP")
                Else
                    UpdateAttByHandle(newBlockHandle, Combo1.Text, "ARMADOP")
                End If
                UpdateAttByHandle(newBlockHandle, Combo3.Text, "TCONDUCTOR")
                UpdateAttByHandle(newBlockHandle, CboSubestaciones.Text, "SED")
                UpdateAttByHandle(newBlockHandle, TextComent.Text, "COMENTARIO")
                UpdateAttByHandle(newBlockHandle, TxtPotenciaA.Text, "KVA")
                UpdateAttByHandle(newBlockHandle, TxtTensionP.Text, "TENSIONP")
                UpdateAttByHandle(newBlockHandle, TxtTensionS.Text, "TENSIONS")

            Else
                If Combo2.Text <> "" Then
                    UpdateAttByHandle(HandleBlock, Combo1.Text & "+" & Combo2.Text, "ARMADOP")
                Else
                    UpdateAttByHandle(HandleBlock, Combo1.Text, "ARMADOP")
                End If
                UpdateAttByHandle(HandleBlock, Combo3.Text, "TCONDUCTOR")
                UpdateAttByHandle(HandleBlock, CboSubestaciones.Text, "SED")
                UpdateAttByHandle(HandleBlock, TextComent.Text, "COMENTARIO")
                UpdateAttByHandle(HandleBlock, TxtPotenciaA.Text, "KVA")
                UpdateAttByHandle(HandleBlock, TxtTensionP.Text, "TENSIONP")
                UpdateAttByHandle(HandleBlock, TxtTensionS.Text, "TENSIONS")
            End If
            acTrans.Commit()
        End Using
        ' The form closes after either branch, once the transaction is committed.
        Me.Close()
    End Sub


    Private Sub CboSubestaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSubestaciones.SelectedIndexChanged
        TxtPotenciaA.Text = ExtraerPotenciaNumerica(CboSubestaciones.Text)
        TxtTensionP.Text = ExtraerTensionPrimaria(CboSubestaciones.Text)
        ' Secondary voltage comes from row 2 of the table at the same column as the selected item,
        ' while power and primary voltage are parsed from the item's text.
        TxtTensionS.Text = MxSubestaciones(2, CboSubestaciones.SelectedIndex)

    End Sub
    ''' <summary>
    ''' Takes the leading digits and dots of the first "-" part. Example: "25 KVA - x - 22.9 KV"
    ''' gives 25, and empty or unparsable text gives 0. TryParse uses the invariant culture.
    ''' </summary>
    Public Function ExtraerPotenciaNumerica(cadena As String) As Double
        If String.IsNullOrWhiteSpace(cadena) Then Return 0

        Dim partes() As String = cadena.Split("-")
        If partes.Length < 1 Then Return 0

        ' Only the first "-" part counts. Trimming lets TakeWhile start at the first digit, and
        ' text starting with a letter leaves an empty string that fails to parse, giving 0.
        Dim bloquePotencia As String = partes(0).Trim()

        ' Extraer dígitos y punto decimal iniciales
        Dim potenciaFiltrada As String = New String(bloquePotencia.TakeWhile(Function(c) Char.IsDigit(c) OrElse c = ".").ToArray())

        ' Intentar convertir
        Dim resultado As Double
        If Double.TryParse(potenciaFiltrada, NumberStyles.Float, CultureInfo.InvariantCulture, resultado) Then
            Return resultado
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Reads the leading number of the third "-" part. Example: "25 KVA - x - 22.9 KV" gives the
    ''' part "22.9 KV", filtered to "22.9", returning 22.9.
    ''' </summary>
    Public Function ExtraerTensionPrimaria(cadena As String) As Double
        If String.IsNullOrWhiteSpace(cadena) Then Return 0

        Dim partes() As String = cadena.Split("-")
        If partes.Length < 3 Then Return 0 ' Mínimo requiere 3 elementos: [KVA], [RELACION], [VOLTAJE]

        Dim bloqueVoltaje As String = partes(2).Trim() ' Tercer bloque después del split

        ' Extraer dígitos y punto decimal iniciales
        Dim voltajeFiltrado As String = New String(bloqueVoltaje.TakeWhile(Function(c) Char.IsDigit(c) OrElse c = ".").ToArray())

        ' Intentar convertir
        Dim resultado As Double
        ' TakeWhile keeps every dot, so "22.9.1 KV" becomes "22.9.1", which fails TryParse and
        ' yields 0.
        If Double.TryParse(voltajeFiltrado, NumberStyles.Float, CultureInfo.InvariantCulture, resultado) Then
            Return resultado
        End If

        Return 0
    End Function
End Class
