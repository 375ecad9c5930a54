' Stand-in for Microsoft.Office.Interop.Excel (Excel through COM), which can't be had here.
Imports System.Runtime.InteropServices
Namespace Global.Microsoft.Office.Interop.Excel
    ' Mirrors the PIA shape: Application is an interface with a CoClass so "New Excel.Application" compiles.
    <ComImport, Guid("000208D5-0000-0000-C000-000000000046"), CoClass(GetType(ApplicationClass))>
    Public Interface Application
        Property Visible As Boolean
        ReadOnly Property Workbooks As Workbooks
    End Interface
    Public Class ApplicationClass
        Implements Application
        Public Property Visible As Boolean Implements Application.Visible
        Public ReadOnly Property Workbooks As Workbooks Implements Application.Workbooks
    End Class
    Public Interface Workbooks
        Function Add(Optional ByVal Template As Object = Nothing) As Workbook
    End Interface
    Public Interface Workbook
        ReadOnly Property Worksheets As Sheets
        Sub SaveAs(Optional ByVal Filename As Object = Nothing)
    End Interface
    Public Interface Sheets
        Default ReadOnly Property Item(ByVal Index As Object) As Object
        ReadOnly Property Count As Integer
        Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing, Optional ByVal Count As Object = Nothing, Optional ByVal Type As Object = Nothing) As Object
    End Interface
    Public Interface Worksheet
        Property Name As String
        ReadOnly Property Cells As Range
        ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
    End Interface
    Public Interface Range
        Default Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
        Property Value As Object
        ReadOnly Property Resize(Optional ByVal RowSize As Object = Nothing, Optional ByVal ColumnSize As Object = Nothing) As Range
    End Interface
End Namespace
