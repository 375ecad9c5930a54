' Stand-in for the shading classes of the base library it.anit.base, which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsOmbre
        Public Ang(2, 8) As Double
        Public Function Fsh(ByVal orient As Integer, ByVal mese As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Function FshGl(ByVal orient As Integer, ByVal mese As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Function FshD(ByVal orient As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Sub Apri(ByVal DR As IDataReader)
        End Sub
        Public Function Clone() As ClsOmbre
            Dim o As ClsOmbre = DirectCast(MemberwiseClone(), ClsOmbre)
            o.Ang = DirectCast(Ang.Clone, Double(,))
            Return o
        End Function
    End Class

    Public Class ClsOmbreOra
        Public Sub New(ByVal clima As ClsClimaOra)
            Me.Clima = clima
        End Sub
        Public Property Clima As ClsClimaOra
        Public Property Beta As Double
        Public Property Gamma As Double
        Public Property Lw As Double
        Public Property Hw As Double
        Public Property Bovh As Byte
        Public Property Dovh As Double
        Public Property Lovh As Double
        Public Property BfinR As Byte
        Public Property DfinR As Double
        Public Property LfinR As Double
        Public Property BfinL As Byte
        Public Property DfinL As Double
        Public Property LfinL As Double
        Public Property Bobst As Byte
        Public Property Lobst As Double
        Public Property Hobst As Double
        Public Property H0 As Double
        Public Function Ang(ByVal i As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Function FshDir(ByVal giorno As Integer, ByVal ora As Integer, ByVal bOvh As Byte, ByVal bFin As Byte, ByVal bObst As Byte) As Double
            Throw New NotImplementedException()
        End Function
        Public Function FshMedio(ByVal mese As Integer, ByVal tipo As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Public Function FshMedioAnno() As Double
            Throw New NotImplementedException()
        End Function
        Public Function Clone() As ClsOmbreOra
            Return DirectCast(MemberwiseClone(), ClsOmbreOra)
        End Function
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
        End Sub
    End Class

End Namespace
