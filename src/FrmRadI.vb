Public Class FrmRadI
    Inherits Form
End Class
