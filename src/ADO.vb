' Loads reference tables from an Excel workbook into shared two-dimensional Mx arrays, and checks
' that a MySQL server can be reached. Retrieve_Records opens one OLE DB connection and runs six
' queries in a fixed order. Each query fills its own array row by row, so later code can read it
' by column index and row index. After the queries it closes the connection and reports success on
' the AutoCAD command line. test_licencia only opens a MySQL connection and shows whether that
' worked.
Imports Autodesk
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Public Class ADO
    ''' <summary>
    ''' PathBD must be the full path of an .xlsx workbook. Every Mx array this sub fills is rebuilt
    ''' from index 0. If a query returns no rows, that array is not resized and keeps whatever it
    ''' held before.
    ''' </summary>
    Public Shared Sub Retrieve_Records(ByVal PathBD As String)
        ' Chr(34) puts quotes around the Extended Properties value because it contains a
        ' semicolon. HDR=YES makes the first sheet row the column names, so queries can filter on
        ' TIPOV.
        Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & PathBD & ";Extended Properties=" & Chr(34) & "Excel 12.0 Xml;HDR=YES" & Chr(34) & ";"
        Dim con As OleDbConnection = New OleDbConnection(connectionString)
        Dim cmdArmadosBT As OleDbCommand
        Dim cmdArmadosMT As OleDbCommand
        Dim cmdCablesBT As OleDbCommand
        Dim cmdCablesMT As OleDbCommand
        Dim cmdCimentacion As OleDbCommand
        Dim cmdSubestaciones As OleDbCommand
        Dim rdrArmadosBT As Object
        Dim rdrArmadosMT As Object
        Dim rdrCablesBT As Object
        Dim rdrCablesMT As Object
        Dim rdrCimentacion As Object
        Dim rdrSubestaciones As Object
        Dim l As Integer

        ' The connection opens outside the Try block, so the Finally only runs, and only closes
        ' the connection, once it is open.
        con.Open()
        Try
        ' The $ after a name marks a whole worksheet as the table. Rows where TIPOV is BT go to
        ' one array and MT rows go to the other.
        cmdArmadosBT = New OleDbCommand("Select * From [ARMADOS$] where TIPOV='BT'", con)
        rdrArmadosBT = cmdArmadosBT.ExecuteReader
        l = 0
        While rdrArmadosBT.Read
            ' ReDim Preserve can only grow the last dimension, so rows are the second index. After
            ' three rows the array is (1, 2).
            ReDim Preserve MxArmadosBT(1, l)
            MxArmadosBT(0, l) = rdrArmadosBT.GetValue(0)
            ' GetString and GetDouble need the cell to already hold that type. Any other value
            ' throws, and the Finally then closes the connection before the error goes on.
            MxArmadosBT(1, l) = rdrArmadosBT.GetString(1)
            l += 1
        End While
        rdrArmadosBT.Close()


        cmdArmadosMT = New OleDbCommand("Select * From [ARMADOS$] where TIPOV='MT'", con)
        rdrArmadosMT = cmdArmadosMT.ExecuteReader
        l = 0
        While rdrArmadosMT.Read
            ReDim Preserve MxArmadosMT(1, l)
            MxArmadosMT(0, l) = rdrArmadosMT.GetValue(0)
            MxArmadosMT(1, l) = rdrArmadosMT.GetString(1)
            l += 1
        End While
        rdrArmadosMT.Close()

        cmdCablesBT = New OleDbCommand("Select * From [CABLES$] where TIPOV='BT'", con)
        rdrCablesBT = cmdCablesBT.ExecuteReader
        l = 0
        While rdrCablesBT.Read
            ' Each cable row keeps four columns: a value, a text and two doubles.
            ReDim Preserve MxCablesBT(3, l)
            MxCablesBT(0, l) = rdrCablesBT.GetValue(0)
            MxCablesBT(1, l) = rdrCablesBT.GetString(1)
            MxCablesBT(2, l) = rdrCablesBT.GetDouble(2)
            MxCablesBT(3, l) = rdrCablesBT.GetDouble(3)
            l += 1
        End While
        rdrCablesBT.Close()

        cmdCablesMT = New OleDbCommand("Select * From [CABLES$] where TIPOV='MT'", con)
        rdrCablesMT = cmdCablesMT.ExecuteReader
        l = 0
        While rdrCablesMT.Read
            ReDim Preserve MxCablesMT(3, l)
            MxCablesMT(0, l) = rdrCablesMT.GetValue(0)
            MxCablesMT(1, l) = rdrCablesMT.GetString(1)
            MxCablesMT(2, l) = rdrCablesMT.GetDouble(2)
            MxCablesMT(3, l) = rdrCablesMT.GetDouble(3)
            l += 1
        End While
        rdrCablesMT.Close()

        ' Foundations are read with no voltage filter.
        cmdCimentacion = New OleDbCommand("Select * From [CIMENTACIONES$]", con)
        rdrCimentacion = cmdCimentacion.ExecuteReader
        l = 0
        While rdrCimentacion.Read
            ReDim Preserve MxCimentacion(1, l)
            MxCimentacion(0, l) = rdrCimentacion.GetValue(0)
            MxCimentacion(1, l) = rdrCimentacion.GetString(1)
            l += 1
        End While
        rdrCimentacion.Close()
        cmdSubestaciones = New OleDbCommand("Select * From [SUBESTACIONES$]", con)
        rdrSubestaciones = cmdSubestaciones.ExecuteReader
        l = 0
        While rdrSubestaciones.Read
            ' Each substation row keeps three columns: a value and two texts.
            ReDim Preserve MxSubestaciones(2, l)
            MxSubestaciones(0, l) = rdrSubestaciones.GetValue(0)
            MxSubestaciones(1, l) = rdrSubestaciones.GetString(1)
            MxSubestaciones(2, l) = rdrSubestaciones.GetString(2)
            l += 1
        End While
        rdrSubestaciones.Close()
        Finally
            con.Close()
        End Try

        ' This message is reached only if all six queries finished without throwing.
        Dim doc As Autodesk.AutoCAD.ApplicationServices.DocumentCollection = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager
        doc.MdiActiveDocument.Editor.WriteMessage("Esta Conectado a la Base de Datos")

    End Sub

    ''' <summary>
    ''' The connection settings are fixed in code. A successful Open shows a confirmation message
    ''' box.
    ''' </summary>
    Public Shared Sub test_licencia()
        Try
            Dim BD_LOCAL As MySqlConnectionStringBuilder = New MySqlConnectionStringBuilder()

            BD_LOCAL.Server = "203.0.113.10"
            BD_LOCAL.Database = "licencias_db"
            BD_LOCAL.UserID = "usuario@licencias.example"
            BD_LOCAL.Password = "<PASSWORD>"
            BD_LOCAL.IntegratedSecurity = False
            ' Declared as Object, so Open is called through late binding.
            Dim dbConex As Object = New MySqlConnection(BD_LOCAL.ToString())

            dbConex.Open()
            MsgBox("Conexión establecida correctamente")

        Catch ex As MySqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
