Public Class FrmProg
    Inherits Form
End Class
