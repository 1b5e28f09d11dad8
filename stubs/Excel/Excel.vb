' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel): the members EasyNet calls,
' handing the work on to ClosedXML, which writes real .xlsx files. A workbook left visible and never
' saved is written to the temp folder when the process ends, and its path printed, so what Excel
' would show can be seen.
Imports System.IO
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSheetVisibility
        xlSheetVisible
    End Enum

    Public Enum XlSortOrder
        xlAscending
    End Enum

    Public Enum XlYesNoGuess
        xlNo
    End Enum

    Public Enum XlSortOrientation
        xlSortColumns
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks(Me)
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Function Add() As Workbook
            Return New Workbook(app)
        End Function
    End Class

    Public Class Workbook
        ' Workbooks still open when the process ends.
        Private Shared ReadOnly abiertos As New List(Of Workbook)
        Private Shared numero As Integer
        Private ReadOnly app As Application
        Private ReadOnly libro As New XLWorkbook()
        Private guardado As Boolean

        Shared Sub New()
            AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf AlTerminar
        End Sub

        Friend Sub New(app As Application)
            Me.app = app
            ' A new workbook has one sheet, as Excel's does.
            libro.AddWorksheet("Hoja1")
            SyncLock abiertos
                abiertos.Add(Me)
            End SyncLock
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(libro)
            End Get
        End Property

        Public Sub SaveAs(Filename As String)
            libro.SaveAs(Filename)
            guardado = True
        End Sub

        ' The code closes with False: the changes are dropped.
        Public Sub Close(SaveChanges As Boolean)
            If SaveChanges Then libro.Save()
            SyncLock abiertos
                abiertos.Remove(Me)
            End SyncLock
        End Sub

        Private Shared Sub AlTerminar(sender As Object, e As EventArgs)
            SyncLock abiertos
                For Each wb In abiertos
                    If wb.app.Visible AndAlso Not wb.guardado Then
                        numero += 1
                        Dim ruta = Path.Combine(Path.GetTempPath(), "Libro" & numero & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".xlsx")
                        wb.libro.SaveAs(ruta)
                        Console.WriteLine("Libro de Excel sin guardar: " & ruta)
                    End If
                Next
            End SyncLock
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly libro As XLWorkbook

        Friend Sub New(libro As XLWorkbook)
            Me.libro = libro
        End Sub

        Default Public ReadOnly Property Item(Index As Integer) As Worksheet
            Get
                Return New Worksheet(libro.Worksheet(Index))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly hoja As IXLWorksheet

        Friend Sub New(hoja As IXLWorksheet)
            Me.hoja = hoja
        End Sub

        Public WriteOnly Property Name As String
            Set(value As String)
                hoja.Name = value
            End Set
        End Property

        ' xlSheetVisible is the only visibility the code sets.
        Public WriteOnly Property Visible As XlSheetVisibility
            Set(value As XlSheetVisibility)
                hoja.Visibility = XLWorksheetVisibility.Visible
            End Set
        End Property

        Public Sub Activate()
            hoja.SetTabActive()
        End Sub

        Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                Return New Range(hoja.Cell(RowIndex, ColumnIndex).AsRange())
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As String, Optional Cell2 As String = Nothing) As Range
            Get
                Return New Range(If(Cell2 Is Nothing, hoja.Range(Cell1), hoja.Range(Cell1, Cell2)))
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly rango As IXLRange

        Friend Sub New(rango As IXLRange)
            Me.rango = rango
        End Sub

        ' As in Excel, a string is read like typed input (a number becomes a number) unless the cell
        ' is formatted as text ("@").
        Public WriteOnly Property Value As Object
            Set(value As Object)
                For Each celda In rango.Cells()
                    If TypeOf value Is String AndAlso celda.Style.NumberFormat.Format = "@" Then
                        celda.SetValue(CStr(value)).SetDataType(XLDataType.Text)
                    Else
                        celda.Value = value
                    End If
                Next
            End Set
        End Property

        Public WriteOnly Property NumberFormat As String
            Set(value As String)
                Estilo.NumberFormat.Format = value
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Estilo)
            End Get
        End Property

        ' A whole column (as "D:D") keeps its style on the column, as Excel does, not on each cell.
        Private ReadOnly Property Estilo As IXLStyle
            Get
                Dim d = rango.RangeAddress
                If d.IsEntireColumn() Then Return rango.Worksheet.Columns(d.FirstAddress.ColumnNumber, d.LastAddress.ColumnNumber).Style
                Return rango.Style
            End Get
        End Property

        ' Cell1 is relative to this range's top left cell, as in Excel.
        Public ReadOnly Property Range(Cell1 As String) As Range
            Get
                Dim d = rango.Worksheet.Range(Cell1).RangeAddress
                Return New Range(rango.Range(d.FirstAddress.RowNumber, d.FirstAddress.ColumnNumber, d.LastAddress.RowNumber, d.LastAddress.ColumnNumber))
            End Get
        End Property

        Public Sub [Select]()
            rango.Select()
        End Sub

        ' Each enum holds only the value the code passes: ascending, no header row, rows reordered.
        Public Sub Sort(Key1 As Range, Order1 As XlSortOrder, Header As XlYesNoGuess, Orientation As XlSortOrientation)
            Dim columna = Key1.rango.RangeAddress.FirstAddress.ColumnNumber - rango.RangeAddress.FirstAddress.ColumnNumber + 1
            rango.Sort(columna, Global.ClosedXML.Excel.XLSortOrder.Ascending)
        End Sub
    End Class

    Public Class Font
        Private ReadOnly estilo As IXLStyle

        Friend Sub New(estilo As IXLStyle)
            Me.estilo = estilo
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(value As Boolean)
                estilo.Font.Bold = value
            End Set
        End Property
    End Class

End Namespace
