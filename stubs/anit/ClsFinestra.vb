' Stand-in for the window and thermal-bridge classes of the base library it.anit.base, which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsGiunto
        Inherits ClsInvolucro
        Public Property Psi As Double
        Public Property LunghTot As Double
        Public Function Clone() As ClsGiunto
            Dim g As New ClsGiunto With {.Descr = Descr, .Psi = Psi, .LunghTot = LunghTot}
            Return g
        End Function
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal IDx As Integer, ByVal tabella As String)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDpon As Integer, ByVal IDprog As Integer)
        End Sub
    End Class

    Public Class ClsTrasp
        Public Property Ggln As Double
    End Class

    Public Class ClsScherm
        Public Property Fshut As Double
    End Class

    Public Class ClsFinestra
        Inherits ClsInvolucro
        Public Sub New(ByVal clima As ClsClimaOra)
            For i As Integer = 0 To 8
                OmbreOra(i) = New ClsOmbreOra(clima)
            Next
        End Sub
        Public Property Area As Double
        Public Property AreaTot As Double
        Public Property U As Double
        Public Property Ucorr As Double
        Public Property Ushut As Double
        Public Property Ff As Double
        Public Property GglSh As Double
        Public Property Lw As Double
        Public Property Hw As Double
        Public Nr(8) As Integer
        Public Property NrTot As Integer
        Public Property Trasp As New ClsTrasp
        Public Property Scherm As New ClsScherm
        Public Property Ombre As New ClsOmbre
        Public OmbreOra(8) As ClsOmbreOra
        Public Function Hpl(ByVal bShut As Byte) As Double
            Throw New NotImplementedException()
        End Function
        Public Function Fw(ByVal radRif As Double, ByVal Rad As Double, ByVal W As Double) As Double
            Throw New NotImplementedException()
        End Function
        Public Function Asol(ByVal orient As Integer, ByVal mese As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Function Clone() As ClsFinestra
            Throw New NotImplementedException()
        End Function
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
        End Sub
        Public Sub ApriOrient(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        End Sub
        Public Sub ApriOrient(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDfin As Integer, ByVal IDprog As Integer)
        End Sub
    End Class

End Namespace
