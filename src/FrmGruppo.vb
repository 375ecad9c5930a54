Public Class FrmGruppo
    Inherits Form
    Public gruppo As ClsGruppo
End Class
