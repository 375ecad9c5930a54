' Stand-in for the wall and material classes of the base library it.anit.base, which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.ComponentModel

Namespace Global.it.anit.base

    Public Class ClsInvolucro
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Private mDescr As String = ""
        Private ReadOnly mPrec As New Dictionary(Of String, Object)
        ''' <summary>
        ''' A change is announced, and the old name kept as the previous value.
        ''' </summary>
        Public Overridable Property Descr As String
            Get
                Return mDescr
            End Get
            Set(value As String)
                If value = mDescr Then Exit Property
                mPrec("Descr") = mDescr
                mDescr = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Descr"))
            End Set
        End Property
        Public Function GetPreviousValue(ByVal propName As String) As Object
            Dim v As Object = Nothing
            mPrec.TryGetValue(propName, v)
            Return v
        End Function
        Public Sub SetPreviousValue(ByVal propName As String, ByVal valore As Object)
            mPrec(propName) = valore
        End Sub
        Public Overridable Sub LoadGrdImp(ByRef cmd As IDbCommand, ByRef grdImp As DataGridView)
            Throw New NotImplementedException()
        End Sub
        Public Overridable Function Importa(ByRef cmd As IDbCommand, ByRef grdImp As DataGridView, ByRef prgImporta As ProgressBar,
                                            Optional ByVal clima As ClsClimaOra = Nothing, Optional ByVal bMisInt As Byte = 0) As IEnumerable(Of ClsInvolucro)
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class ClsMateriale
        Public Property Spess As Double
        Public Property Lambda As Double
        Public Property Rho As Double
        Public Property C As Double
        Public Property Res As Double
        Public Property Chi As Double
        Public Property Nd As Integer
        Public Function Clone() As ClsMateriale
            Return DirectCast(MemberwiseClone(), ClsMateriale)
        End Function
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal ID As Integer, ByVal a As Integer, ByVal b As Integer, ByVal norma As String, ByVal cat As String)
        End Sub
    End Class

    Public Class ClsSupEst
        Public Property Alpha As Double
        Public Property Eps As Double
        Public Property IndCol As Byte
        Public Function Clone() As ClsSupEst
            Return DirectCast(MemberwiseClone(), ClsSupEst)
        End Function
    End Class

    Public Class ClsPareteBase
        Inherits ClsInvolucro
        Public Property Spess As Double
    End Class

    Public Class ClsPareteTermica
        Inherits ClsPareteBase
        Public materiali As New List(Of ClsMateriale)
        Protected mBint As Byte
        Protected mChi As Double
        Protected mRes As Double
        Protected mU As Double
        Public Overridable Property U As Double
        Public Overridable Property Chi As Double
        Public Overridable Property Bint As Byte
        Public Property Area As Double
        Public AreeOrient(8) As Double
        Public Property Orient As Integer
        Public Property MassaSup As Double
        Public Property MassaSupInt As Double
        Public Property Rse As Double
        Public Property Rsi As Double
        Public Property ChiInt As Double
        Public Property ChiEst As Double
        Public Property Yie As Double
        Public Property SupEst As New ClsSupEst
        Public Property Ombre As New ClsOmbre
        ''' <summary>
        ''' The wall's data copied into par, its layers and parts as copies of their own.
        ''' </summary>
        Protected Function CopiaIn(Of T As ClsPareteTermica)(ByVal par As T) As T
            For Each p In GetType(ClsPareteTermica).GetProperties.Where(Function(x) x.CanWrite AndAlso x.GetIndexParameters.Length = 0)
                p.SetValue(par, p.GetValue(Me))
            Next
            par.materiali = materiali.Select(Function(m) m.Clone).ToList
            par.AreeOrient = DirectCast(AreeOrient.Clone, Double())
            par.SupEst = SupEst.Clone
            par.Ombre = Ombre.Clone
            Return par
        End Function
        Public Overridable Sub CalcU()
        End Sub
        Public Sub CalcMassaSup()
        End Sub
        Public Sub CalcTot()
        End Sub
        Public Function Asol(ByVal orient As Integer) As Double
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class ClsPareteLeto
        Inherits ClsPareteTermica
        Public Enum byTIPO_DATO As Byte
            TSTRUTT = 1
        End Enum
        Public Sub New(ByVal clima As ClsClimaOra)
        End Sub
        Public tipoDato As Byte
        Public bChius As Byte
        Public bDivInt As Byte
        Public Overridable Overloads Sub Apri(ByVal DR As IDataReader)
        End Sub
        Public Overridable Overloads Sub Apri(ByVal cnn As SQLiteConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")
        End Sub
        Public Overridable Overloads Sub Apri(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")
        End Sub
        Public Overridable Overloads Sub ApriOrient(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        End Sub
        Public Overridable Overloads Sub ApriOrient(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
        End Sub
        Public Overridable Overloads Sub Salva(ByVal cnn As SQLiteConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer)
        End Sub
        Public Overridable Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDpar As Integer, ByVal IDprog As Integer)
        End Sub
        Public Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer)
        End Sub
    End Class

End Namespace
