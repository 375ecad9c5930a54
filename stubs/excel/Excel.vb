' Stand-in for Microsoft.Office.Interop.Excel (Excel driven through COM), which can't be had here:
' the workbooks, sheets and ranges the program uses, written to and read from real .xlsx files
' through ClosedXML. Only the members the program calls: Workbooks.Add/Open, Worksheets (Item,
' Count, Add, Delete), Name, Range, Resize, Value, SaveAs and Close. As in Excel, rows and
' columns count from 1 and the Value of a range of several cells is a 2-D array from index 1.
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel
    ' Mirrors the PIA shape: Application is an interface with a CoClass so "New Excel.Application" compiles.
    <ComImport, Guid("000208D5-0000-0000-C000-000000000046"), CoClass(GetType(ApplicationClass))>
    Public Interface Application
        Property Visible As Boolean
        ReadOnly Property Workbooks As Workbooks
    End Interface
    Public Class ApplicationClass
        Implements Application, Workbooks
        Public Property Visible As Boolean Implements Application.Visible
        Public ReadOnly Property Workbooks As Workbooks Implements Application.Workbooks
            Get
                Return Me
            End Get
        End Property
        ''' <summary>
        ''' A new workbook has one empty sheet, as in Excel.
        ''' </summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook Implements Workbooks.Add
            Dim wb As New XLWorkbook
            wb.AddWorksheet("Foglio1")
            Return New WorkbookClass(wb)
        End Function
        Public Function Open(ByVal Filename As String) As Workbook Implements Workbooks.Open
            Return New WorkbookClass(New XLWorkbook(Filename))
        End Function
    End Class
    Public Interface Workbooks
        Function Add(Optional ByVal Template As Object = Nothing) As Workbook
        Function Open(ByVal Filename As String) As Workbook
    End Interface
    Public Interface Workbook
        ReadOnly Property Worksheets As Sheets
        Sub SaveAs(Optional ByVal Filename As Object = Nothing)
        Sub Close(Optional ByVal SaveChanges As Object = Nothing)
    End Interface
    Public Interface Sheets
        Default ReadOnly Property Item(ByVal Index As Object) As Object
        ReadOnly Property Count As Integer
        Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing, Optional ByVal Count As Object = Nothing, Optional ByVal Type As Object = Nothing) As Object
    End Interface
    Public Interface Worksheet
        Property Name As String
        ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
    End Interface
    Public Interface Range
        Property Value As Object
        ReadOnly Property Resize(Optional ByVal RowSize As Object = Nothing, Optional ByVal ColumnSize As Object = Nothing) As Range
    End Interface

    Friend Class WorkbookClass
        Implements Workbook, Sheets
        Private ReadOnly wb As XLWorkbook
        Friend Sub New(ByVal wb As XLWorkbook)
            Me.wb = wb
        End Sub
        Public ReadOnly Property Worksheets As Sheets Implements Workbook.Worksheets
            Get
                Return Me
            End Get
        End Property
        Public Sub SaveAs(Optional ByVal Filename As Object = Nothing) Implements Workbook.SaveAs
            wb.SaveAs(CStr(Filename))
        End Sub
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing) Implements Workbook.Close
            ' SaveChanges is ignored and the workbook is disposed without saving, while Excel's
            ' Close with SaveChanges True saves it first.
            wb.Dispose()
        End Sub
        ''' <summary>
        ''' A sheet by its position from 1 or by its name.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object Implements Sheets.Item
            Get
                Return New WorksheetClass(If(TypeOf Index Is String, wb.Worksheet(CStr(Index)), wb.Worksheet(CInt(Index))))
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements Sheets.Count
            Get
                Return wb.Worksheets.Count
            End Get
        End Property
        ''' <summary>
        ''' A new sheet before Before, or after After, or first.
        ''' </summary>
        Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing, Optional ByVal Count As Object = Nothing, Optional ByVal Type As Object = Nothing) As Object Implements Sheets.Add
            ' Count and Type are ignored, so one sheet is added each time. With neither Before nor
            ' After, the new sheet goes first, whereas Excel puts it before the active sheet.
            Dim pos As Integer = 1
            If TypeOf After Is WorksheetClass Then pos = DirectCast(After, WorksheetClass).ws.Position + 1
            If TypeOf Before Is WorksheetClass Then pos = DirectCast(Before, WorksheetClass).ws.Position
            Dim n As Integer = wb.Worksheets.Count + 1
            While wb.Worksheets.Contains("Foglio" & n)
                n += 1
            End While
            Return New WorksheetClass(wb.AddWorksheet("Foglio" & n, pos))
        End Function
    End Class

    Friend Class WorksheetClass
        Implements Worksheet
        Friend ReadOnly ws As IXLWorksheet
        Friend Sub New(ByVal ws As IXLWorksheet)
            Me.ws = ws
        End Sub
        Public Property Name As String Implements Worksheet.Name
            Get
                Return ws.Name
            End Get
            Set(value As String)
                ws.Name = value
            End Set
        End Property
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range Implements Worksheet.Range
            Get
                ' Cell1 and Cell2 are used only as address text through CStr, while Excel also
                ' accepts Range objects there.
                Dim r As IXLRange = ws.Range(CStr(Cell1) & If(Cell2 Is Nothing, "", ":" & CStr(Cell2)))
                Return New RangeClass(ws, r.FirstRow.RowNumber, r.FirstColumn.ColumnNumber, r.RowCount, r.ColumnCount)
            End Get
        End Property
        Public Sub Delete()
            ws.Delete()
        End Sub
    End Class

    ''' <summary>
    ''' Rows by columns of cells from (riga, col) of a sheet.
    ''' </summary>
    Friend Class RangeClass
        Implements Range
        Private ReadOnly ws As IXLWorksheet
        Private ReadOnly riga, col, righe, colonne As Integer
        Friend Sub New(ByVal ws As IXLWorksheet, ByVal riga As Integer, ByVal col As Integer, ByVal righe As Integer, ByVal colonne As Integer)
            Me.ws = ws : Me.riga = riga : Me.col = col : Me.righe = righe : Me.colonne = colonne
        End Sub
        Public Property Value As Object Implements Range.Value
            Get
                If righe = 1 AndAlso colonne = 1 Then Return Leggi(ws.Cell(riga, col))
                Dim v As Array = Array.CreateInstance(GetType(Object), {righe, colonne}, {1, 1})
                For i As Integer = 1 To righe
                    For j As Integer = 1 To colonne
                        v.SetValue(Leggi(ws.Cell(riga + i - 1, col + j - 1)), i, j)
                    Next
                Next
                Return v
            End Get
            Set(value As Object)
                ' A 2-D array fills the range from its first cell, whatever the array's lower bounds.
                Dim a As Array = TryCast(value, Array)
                For i As Integer = 0 To righe - 1
                    For j As Integer = 0 To colonne - 1
                        If a Is Nothing Then
                            Scrivi(ws.Cell(riga + i, col + j), value)
                        ElseIf i <= a.GetUpperBound(0) - a.GetLowerBound(0) AndAlso j <= a.GetUpperBound(1) - a.GetLowerBound(1) Then
                            Scrivi(ws.Cell(riga + i, col + j), a.GetValue(a.GetLowerBound(0) + i, a.GetLowerBound(1) + j))
                        End If
                    Next
                Next
            End Set
        End Property
        Public ReadOnly Property Resize(Optional ByVal RowSize As Object = Nothing, Optional ByVal ColumnSize As Object = Nothing) As Range Implements Range.Resize
            Get
                Return New RangeClass(ws, riga, col, CInt(If(RowSize, righe)), CInt(If(ColumnSize, colonne)))
            End Get
        End Property
        Private Shared Sub Scrivi(ByVal c As IXLCell, ByVal v As Object)
            c.Value = XLCellValue.FromObject(v)
        End Sub
        Private Shared Function Leggi(ByVal c As IXLCell) As Object
            Dim v As XLCellValue = c.Value
            If v.IsBlank Then Return Nothing
            If v.IsNumber Then Return v.GetNumber
            If v.IsBoolean Then Return v.GetBoolean
            If v.IsDateTime Then Return v.GetDateTime
            Return v.ToString
        End Function
    End Class
End Namespace
