' Stand-in for the OLEDB Excel provider (System.Data.OleDb with Microsoft.ACE.OLEDB.12.0), which
' Mono does not implement. Compiled into the plug-in on non-Windows builds, where these types win
' over System.Data's. It reads the .xlsx named by "Data Source=" with ClosedXML, taking the first
' row of each sheet as the column names (HDR=YES), and answers the queries ADO.vb makes:
' "Select * From [SHEET$]" with an optional "where COLUMN='VALUE'". A blank cell reads as DBNull;
' GetString and GetDouble take only a text or a number cell, as the provider's do.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly Archivo As String
        Friend Libro As XLWorkbook

        Public Sub New(connectionString As String)
            Archivo = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
        End Sub

        Public Sub Open()
            Libro = New XLWorkbook(Archivo)
        End Sub

        Public Sub Close()
            If Libro IsNot Nothing Then Libro.Dispose()
            Libro = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Sql As String
        Private ReadOnly Con As OleDbConnection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Sql = cmdText
            Con = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Dim m As Match = Regex.Match(Sql, "^\s*select\s+\*\s+from\s+\[([^\]]+)\$\](?:\s+where\s+(\w+)\s*=\s*'([^']*)')?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New InvalidOperationException("Consulta no admitida: " & Sql)
            If Con.Libro Is Nothing Then Throw New InvalidOperationException("La conexión no está abierta.")
            Dim hoja As IXLWorksheet = Nothing
            If Not Con.Libro.TryGetWorksheet(m.Groups(1).Value, hoja) Then
                Throw New InvalidOperationException("No se encuentra la hoja '" & m.Groups(1).Value & "$'.")
            End If
            Dim filas As New List(Of Object())
            Dim usado As IXLRange = hoja.RangeUsed()
            If usado IsNot Nothing Then
                Dim nCol As Integer = usado.LastColumn().ColumnNumber()
                Dim nFil As Integer = usado.LastRow().RowNumber()
                Dim filtro As Integer = 0
                If m.Groups(2).Success Then
                    For c As Integer = 1 To nCol
                        If String.Equals(hoja.Cell(1, c).GetString().Trim(), m.Groups(2).Value, StringComparison.OrdinalIgnoreCase) Then filtro = c : Exit For
                    Next
                    If filtro = 0 Then Throw New InvalidOperationException("No existe la columna " & m.Groups(2).Value & " en la hoja " & m.Groups(1).Value & "$.")
                End If
                For r As Integer = 2 To nFil
                    If filtro > 0 AndAlso Not String.Equals(hoja.Cell(r, filtro).GetString(), m.Groups(3).Value, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim fila(nCol - 1) As Object
                    For c As Integer = 1 To nCol
                        Dim celda As IXLCell = hoja.Cell(r, c)
                        fila(c - 1) = If(celda.IsEmpty(), CObj(DBNull.Value), celda.Value)
                    Next
                    filas.Add(fila)
                Next
            End If
            Return New OleDbDataReader(filas)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Filas As List(Of Object())
        Private Actual As Integer = -1

        Friend Sub New(filas As List(Of Object()))
            Me.Filas = filas
        End Sub

        Public Function Read() As Boolean
            Actual += 1
            Return Actual < Filas.Count
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return Filas(Actual)(ordinal)
        End Function

        Public Function GetString(ordinal As Integer) As String
            Return DirectCast(GetValue(ordinal), String)
        End Function

        Public Function GetDouble(ordinal As Integer) As Double
            Return DirectCast(GetValue(ordinal), Double)
        End Function

        Public Sub Close()
            Actual = Filas.Count
        End Sub
    End Class

End Namespace
