''' <summary>
''' Form class whose body adds no fields, handlers or other members.
''' </summary>
Public Class frmBarra

End Class
