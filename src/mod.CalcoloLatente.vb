Imports it.anit.base

Public Class ClsCalLat
    Private mPhiSetHU As New ClsProfilo(7)
    Private mPhiSetDHU As New ClsProfilo(8)
    Private mGHUld(Nt) As Double
    Private mXsetMin(Nt) As Double
    Private mXsetMax(Nt) As Double

    Public Sub CalcXset(Index As Integer, Taria As Double)
        Dim PsatA As Double

        ' Vapour pressure equals relative humidity times saturation pressure at Taria; the
        ' humidification profile yields the minimum bound.
        PsatA = mPhiSetHU(Index) * AnitUtil.PressSat(Taria)
        mXsetMin(Index) = AnitUtil.UmidAss(PsatA) 'calcolo Xset in base al profilo phiset di umidificazione

        ' The dehumidification profile yields the maximum bound.
        PsatA = mPhiSetDHU(Index) * AnitUtil.PressSat(Taria)
        mXsetMax(Index) = AnitUtil.UmidAss(PsatA) 'calcolo Xset in base al profilo phiset di deumidificazione

    End Sub

End Class
