Public Class FrmImportaExcel
    Inherits Form
    Public sFileEx As String
End Class
