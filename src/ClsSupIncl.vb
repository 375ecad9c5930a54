' Inclined surface that stores its tilt Beta and azimuth Gamma in radians but exposes them in
' degrees. Every set reruns CalcIrr, which fetches the daily irradiation for each month at those
' angles from the current climate and derives mean, weighted and monthly totals.
Imports it.anit.base

Public Class ClsSupIncl

    Private mBeta As Double
    Private mGamma As Double
    Public Overridable Property Beta() As Double
        Get
            Return mBeta * 180 / Math.PI
        End Get
        Set(ByVal value As Double)
            ' Setting one angle recomputes with the other angle's current value, so the totals are
            ' final only once both angles have been set.
            mBeta = value * Math.PI / 180
            CalcIrr()
        End Set
    End Property
    Public Overridable Property Gamma() As Double
        Get
            Return mGamma * 180 / Math.PI
        End Get
        Set(ByVal value As Double)
            mGamma = value * Math.PI / 180
            CalcIrr()
        End Set
    End Property

    ''' <summary>
    ''' Arrays are sized 0 to 12, with months in 1 to 12; slot 0 is never written.
    ''' </summary>
    Private mH(12) As Double
    Private mIm(12) As Double
    Private mItot As Double
    Private mIriscTot As Double
    Private mQtot As Double

    Protected mQ(12) As Double
    Default Public ReadOnly Property Q(ByVal Index As Integer) As Double
        Get
            Return mQ(Index)
        End Get
    End Property
    Public ReadOnly Property Qtot() As Double
        Get
            Return mQtot
        End Get
    End Property

    Public ReadOnly Property Im(ByVal Index As Integer) As Double
        Get
            Return mIm(Index)
        End Get
    End Property
    Public ReadOnly Property Itot() As Double
        Get
            Return mItot
        End Get
    End Property
    Public ReadOnly Property IriscTot() As Double
        Get
            Return mIriscTot
        End Get
    End Property

    ''' <summary>
    ''' Example: a month with daily irradiation 48 gets a mean of 48 / 24 = 2 and Q = 48 ×
    ''' GiorniMese(i), which is 1488 for a 31-day month.
    ''' </summary>
    Private Sub CalcIrr()

        mH = Prog.climaOra.IrradiazioneGiorno(mBeta, mGamma)
        mItot = 0
        mIriscTot = 0
        mQtot = 0
        For i As Integer = 1 To 12
            mIm(i) = mH(i) / 24
            mItot += mIm(i)
            ' IriscTot weights each month's mean by the climate's Risc value for that month.
            mIriscTot += mIm(i) * Prog.climaOra.Risc(i)
            mQ(i) = mH(i) * AnitUtil.GiorniMese(i)
            mQtot += mQ(i)
        Next

    End Sub

    Public Sub New()
    End Sub

End Class
