Public Class FrmImporta
    Inherits Form
    Public tipoImp As Byte
    Public sFile As String
End Class
