Imports System.Windows.Forms.DataVisualization.Charting
Imports it.zenvozo.base

''' <summary>
''' The hourly climate of the chosen locality over a period: outdoor temperature with its running
''' mean, and the irradiance on a chosen orientation with the diffuse on the horizontal.
''' </summary>
Public Class FrmRadI

    Public Sub New()
        InitializeComponent()
        modCom.Inizializza(Me)
        ZenvozoGraf.AddSerie(ChrTe, "serieTeOra", Color.Green, 1, ChartDashStyle.Solid, True)
        ZenvozoGraf.AddSerie(ChrTe, "serieTeRm", Color.Black, 1, ChartDashStyle.Dash, True)
        ZenvozoGraf.AddSerie(ChrRad, "serieRad", Color.Orange, 1, ChartDashStyle.Solid, True)
        ZenvozoGraf.AddSerie(ChrRad, "serieDiff", Color.Blue, 1, ChartDashStyle.Solid, True)
        ChrTe.Series("serieTeOra").LegendText = "Temperatura dell'aria esterna"
        ChrTe.Series("serieTeRm").LegendText = "Temperatura esterna media mobile"
        ChrRad.Series("serieDiff").LegendText = "Irradianza diffusa sul piano orizzontale"
        ' Index i of the nine entries is the orient that RadOraOrient takes: 0 horizontal, then
        ' the eight vertical orientations.
        For i As Integer = 0 To 8
            CboOrient.Items.Add(ZenvozoStringhe.Sorient(i, 1))
        Next
        ' Setting the index raises SelectedIndexChanged, which Disegna handles, so the charts are
        ' first drawn here with the date pickers' starting values.
        CboOrient.SelectedIndex = 0
    End Sub

    Private Sub Disegna() Handles DtpIni.ValueChanged, DtpFin.ValueChanged, CboOrient.SelectedIndexChanged
        ' This skips drawing while the end date is before the start, such as while the start is
        ' moved past the end.
        If CboOrient.SelectedIndex < 0 OrElse DtpFin.Value < DtpIni.Value Then Exit Sub
        ' Reading climaOra recomputes its results first if any climate input has changed.
        Dim rad As Double() = Prog.climaOra.RadOraOrient(CboOrient.SelectedIndex)
        ' The temperature axis spans the whole year's minimum and maximum, so it stays the same
        ' for every period.
        ZenvozoGraf.DisegnaArea(ChrTe, DtpIni.Value, DtpFin.Value, Prog.climaOra.TeMin, Prog.climaOra.TeMax, "°C")
        ZenvozoGraf.DisegnaVett(ChrTe.Series("serieTeOra"), DtpIni.Value, DtpFin.Value, Prog.climaOra.TeOra, 1)
        ZenvozoGraf.DisegnaVett(ChrTe.Series("serieTeRm"), DtpIni.Value, DtpFin.Value, Prog.climaOra.TeRm, 1)
        ' The top of the axis is the year's highest irradiance on the chosen orientation, not the
        ' period's.
        ZenvozoGraf.DisegnaArea(ChrRad, DtpIni.Value, DtpFin.Value, 0, rad.Max, "W/m²")
        ChrRad.Series("serieRad").LegendText = "Irradianza totale " & CboOrient.Text
        ZenvozoGraf.DisegnaVett(ChrRad.Series("serieRad"), DtpIni.Value, DtpFin.Value, rad, 1)
        ZenvozoGraf.DisegnaVett(ChrRad.Series("serieDiff"), DtpIni.Value, DtpFin.Value, Prog.climaOra.RadDiffHora, 1)
    End Sub
End Class
