' Stand-in for the climate classes of the base library it.anit.base, which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsClima
        Public Property Zc As String
        Public Property Sigla As String
        Public Property SiglaRif As String
        Public Property IDcomune As Integer
        Public Property IDloc As Integer
        Public Property IndGG As Byte
        Public Property Bute As Byte
        Public Property Alt As Double
        Public Property LatGr As Double
        Public Property LatMin As Integer
        Public Property LongGr As Double
        Public Property LongMin As Integer
        Public Property FusoOrario As Integer
        Public Property GG As Double
        Public Property Drisc As Integer
        Public Property Ims As Double
        Public Property RhoA As Double
        Public Property Tprog As Double
        Public Property TmeRisc As Double
        Public Property VventM As Double
        Public Property Tme As Double
        Public Property Tint As Double
        Public Property TintE As Double
        Public Property Albedo As Double
        Public Property TeMin As Double
        Public Property TeMax As Double
        Public Te(12) As Double
        Public Press(12) As Double
        Public Urel(12) As Double
        Public IrrDiff(12) As Double
        Public Irr(12, 9) As Double
        Public Risc(12) As Double
        Public DeclMedia(12) As Double
        Public GiornoDeclMedia(12) As Integer
        Public Property ConnCli As OleDbConnection
        Public Property ConnStrUte As String
        Public Function IrradiazioneGiorno(ByVal beta As Double, ByVal gamma As Double) As Double()
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class ClsClimaOra
        Inherits ClsClima
        Public TeOra(8760) As Double
        Public TeRm(8760) As Double
        Public RadDiffHora(8760) As Double
        Public RadDirHora(8760) As Double
        Public ReadOnly Property RadOraOrient(ByVal ora As Integer, ByVal orient As Integer) As Double
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property RadOraOrient(ByVal orient As Integer) As Double()
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Function PosSole(ByVal giorno As Integer, ByVal ora As Integer) As Double()
            Throw New NotImplementedException()
        End Function
        Public Function AngSole(ByVal alt As Double, ByVal azim As Double, ByVal beta As Double, ByVal gamma As Double) As Double
            Throw New NotImplementedException()
        End Function
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal bLeto As Boolean)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal bLeto As Boolean)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection)
        End Sub
    End Class

End Namespace
