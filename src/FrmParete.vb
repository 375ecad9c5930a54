Public Class FrmParete
    Inherits Form
    Public parete As ClsPareteIcaro
End Class
