' ============================================================================================
' OWN-PROGRAM GAPS (root namespace Icaro). These members/forms are referenced by src but not
' declared anywhere in src; they are added here as Partial pieces so the project compiles.
' See SURFACE.md section "Own-program gaps" for the library-vs-program judgement of each.
' ============================================================================================
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.anit.base

Partial Public Class ClsEdificio
    Public Function VerParProg(ByVal par As ClsPareteIcaro, ByVal bAggiorna As Boolean) As Boolean
        Throw New NotImplementedException()
    End Function
    Public Function VerFinProg(ByVal fin As ClsFinestra, ByVal bAggiorna As Boolean, ByVal x As Integer) As Boolean
        Throw New NotImplementedException()
    End Function
    Public Function VerPonProg(ByVal pon As ClsGiunto, ByVal bAggiorna As Boolean) As Boolean
        Throw New NotImplementedException()
    End Function
End Class

Partial Public Class ClsStrutt
    Public ReadOnly Property PhiSolOpW(ByVal mese As Integer) As Double
        Get
            Throw New NotImplementedException()
        End Get
    End Property
End Class

Partial Public Class ClsVent
    ' FrmFlussoVent.vb:264 calls flu.Salva() (ClsProfilo.Salva(), save to user archive) but ClsVent.Salva(cnn,IDzo,IDimp)
    ' is declared without Overloads and therefore hides the base overload (warning BC40003 at ClsVent.vb:127).
    Public Sub Salva()
        MyBase.Salva()
    End Sub
End Class

' ---------------- forms referenced through default instances but not declared in src ----------------
Public Class FrmParete
    Inherits Form
    Public parete As ClsPareteIcaro
End Class
Public Class FrmImporta
    Inherits Form
    Public tipoImp As Byte
    Public sFile As String
End Class
Public Class FrmImportaExcel
    Inherits Form
    Public sFileEx As String
End Class
Public Class FrmGruppo
    Inherits Form
    Public gruppo As ClsGruppo
End Class
Public Class FrmRadI
    Inherits Form
End Class
Public Class FrmProg
    Inherits Form
End Class
Public Class FrmAbout
    Inherits Form
End Class
