' Stand-in for the ground classes of the base library it.anit.base (EN ISO 13370), which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsElemTerra
        Inherits ClsPareteTermica
        Public Property Ub As Double
        Public Property D As Double
        Public Property P As Double
        Public Property Z As Double
        Public Property H As Double
        Public Property Rc As Double
        Public Property Rg As Double
        Public Property ChiG As Double
        Public Shadows Function Clone() As ClsElemTerra
            Return CopiaIn(New ClsElemTerra)
        End Function
        Public Sub FromPar(ByVal par As ClsPareteTermica)
        End Sub
    End Class

    Public Class ClsTerra
        Public Sub New(ByVal bVsp As Byte)
            mBvesp = bVsp
            mTerra = New ClsMateriale
            Pavimento = New ClsElemTerra
            PavSosp = New ClsElemTerra
            For i As Integer = 0 To Muri.Length - 1
                Muri(i) = New ClsElemTerra
            Next
        End Sub
        Protected mTerra As ClsMateriale
        Protected mBvesp As Byte
        Protected mLs As Double
        Protected mP As Double
        Protected mZ As Double
        Protected mH As Double
        Protected mHV As Double
        Protected mTipoTerr As Integer
        Protected mTipoScherm As Integer
        Protected mFw As Double
        Protected mVvent As Double
        Protected mEps As Double
        Public Property Pavimento As ClsElemTerra
        Public Property PavSosp As ClsElemTerra
        Public Muri(3) As ClsElemTerra
        Public ponti As New List(Of ClsGiunto)
        Public Property TipoTerr As Integer
        Public Property TipoScherm As Integer
        Public Property Fw As Double
        Public Property Eps As Double
        Public Property Vvent As Double
        Public Property Ls As Double
        Public Property P As Double
        Public Property Z As Double
        Public Property B As Double
        Public Property Hg As Double
        Public Property Hv As Double
        Public Overridable Property Terra As ClsMateriale
            Get
                Return mTerra
            End Get
            Set(value As ClsMateriale)
                mTerra = value
            End Set
        End Property
        Public Overridable Sub CalcLs()
        End Sub
        Public Sub CalcHg()
        End Sub
        Public Sub CalcHV()
        End Sub
        Public Function Qf(ByVal mese As Integer) As Double
            Throw New NotImplementedException()
        End Function
        Protected Sub CreaTabella(ByVal cnn As SQLiteConnection)
        End Sub
        Public Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal tipo As Byte)
        End Sub
        Public Overloads Sub Apri(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal tipo As Byte)
        End Sub
        Public Overloads Sub Apri(ByVal cnn As SQLiteConnection, ByVal ID As Integer, ByVal tipo As Byte)
        End Sub
    End Class

End Namespace
