' Draws three charts for one building zone chosen in the combo over a date range: hours per Phi
' class split into heating and cooling columns, Phi as a percentage of its peak over time, and
' monthly stacked columns of hours per quarter band. The constructor builds the legends and series
' once, so later refreshes only fill them. Changing either date or the zone refreshes all three
' charts through Visualizza, while changing the subdivision count redraws only the first. The
' radio buttons set preset ranges, and those reach the charts through the date pickers'
' ValueChanged. MouseMove on the percentage chart fills two fields that the owner-drawn tooltip
' then reads.
Imports it.zenvozo.base

Public Class FrmPhi

    ''' <summary>
    ''' Set in Chr_MouseMove and read in TtpGrafico_Draw, because the draw event args carry no
    ''' series color.
    ''' </summary>
    Dim tooltipColor As Color = Color.Black
    Dim tooltipText As String = String.Empty

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)

        '********** Grafico OreFreqPhi ********************
        ChrOreFreqPhi.Legends.Clear()
        ' The legend sits above the plot as a single row, so the heating and cooling entries
        ' appear side by side.
        ChrOreFreqPhi.Legends.Add(New DataVisualization.Charting.Legend With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
        With ChrOreFreqPhi.Series
            .Clear()
            .Add(New DataVisualization.Charting.Series With {.Name = "serieH",
                                                             .ChartType = DataVisualization.Charting.SeriesChartType.Column,
                                                             .IsVisibleInLegend = True,
                                                             .IsValueShownAsLabel = True,
                                                             .Color = Color.Red,
                                                             .BorderWidth = 2})
            .Add(New DataVisualization.Charting.Series With {.Name = "serieC",
                                                             .ChartType = DataVisualization.Charting.SeriesChartType.Column,
                                                             .IsVisibleInLegend = True,
                                                             .IsValueShownAsLabel = True,
                                                             .Color = Color.Blue,
                                                             .BorderWidth = 2})
            ' Legend text is set after adding the series, looking each one up by the name it was
            ' given.
            .Item("serieH").LegendText = "Riscaldamento"
            .Item("serieC").LegendText = "Raffrescamento"
        End With
        '********** Grafico PercPhi ********************
        ChrPercPhi.Legends.Clear()
        ChrPercPhi.Legends.Add(New DataVisualization.Charting.Legend With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
        ChrPercPhi.Series.Clear()
        ' Only one series is created here, and VisualizzaPercPhi reaches it through Series.First.
        ZenvozoGraf.AddSerie(ChrPercPhi, "seriePhiDel", Color.Black, 1, DataVisualization.Charting.ChartDashStyle.Solid, False)
        '********** Grafico OrexMeseFreqPhi ********************
        Dim OrexPhiColor = New Dictionary(Of String, Color) From {
            {"0_25_C", Color.FromArgb(110, 220, 255)},
            {"25_50_C", Color.FromArgb(2, 166, 255)},
            {"50_75_C", Color.FromArgb(0, 102, 254)},
            {"75_100_C", Color.FromArgb(1, 0, 251)},
            {"0_25_H", Color.FromArgb(255, 240, 110)},
            {"25_50_H", Color.FromArgb(255, 166, 0)},
            {"50_75_H", Color.FromArgb(255, 102, 0)},
            {"75_100_H", Color.FromArgb(200, 0, 0)}
        }
        ChrOrexMeseFreqPhi.Legends.Clear()
        ChrOrexMeseFreqPhi.Legends.Add(New DataVisualization.Charting.Legend With {.Docking = DataVisualization.Charting.Docking.Right, .LegendStyle = DataVisualization.Charting.LegendStyle.Column})
        With ChrOrexMeseFreqPhi.Series
            'Create a series for each of the Phi/CH pairs
            .Clear()
            Dim estremi() As String
            For Each entry In OrexPhiColor
                ' Splitting the key gives the legend bounds and the mode. For example, "25_50_H"
                ' gives {"25","50","H"}, and the legend reads "25% < ΦH < 50%".
                estremi = entry.Key.Split("_"c)
                ' Each series is named by its key. "#VALY" is the chart keyword that shows the
                ' point's Y value in the tooltip.
                .Add(New DataVisualization.Charting.Series With {.Name = entry.Key,
                                                                .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn,
                                                                .Color = OrexPhiColor(entry.Key),
                                                                .IsVisibleInLegend = True,
                                                                .LegendText = $"{estremi(0)}% < Φ{estremi(2)} < {estremi(1)}%",
                                                                .ToolTip = "#VALY",
                                                                .CustomProperties = "PointWidth=0.5"})
            Next
        End With
        '********** Combo Zone ********************
        CboZona.Items.Clear()
        ' Zones are added in list order, so a combo index is also the index into Prog.edif.zone,
        ' which every Visualizza method relies on.
        For Each zona As ClsZonaDina In Prog.edif.zone
            CboZona.Items.Add(zona.Descr)
        Next
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        Visualizza()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        Visualizza()
    End Sub

    ''' <summary>
    ''' The event fires both when the button is checked and when it is unchecked, so the pickers are
    ''' editable only while the user-range option is selected.
    ''' </summary>
    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub

    ''' <summary>
    ''' Setting the two dates raises ValueChanged twice. If the first assignment leaves the start
    ''' after the old end, the guard in each refresh skips that intermediate redraw.
    ''' </summary>
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' The heating period is looked up by the current climate's Zc value, once for the
            ' start and once for the end.
            DtpIni.Value = ZenvozoStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Ini
            DtpFin.Value = ZenvozoStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Fin
        End If
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            DtpIni.Value = New Date(2015, 1, 1)
            DtpFin.Value = New Date(2015, 12, 31)
        End If
    End Sub

    Private Sub CboZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboZona.SelectedIndexChanged
        Visualizza()
    End Sub

    ''' <summary>
    ''' Only the first chart depends on the number of subdivisions.
    ''' </summary>
    Private Sub NrSuddiv_ValueChanged(sender As Object, e As EventArgs) Handles NrSuddiv.ValueChanged
        VisualizzaOreFreqPhi()
    End Sub

    Private Sub Visualizza()
        VisualizzaOreFreqPhi()
        VisualizzaPercPhi()
        VisualizzaOrexMeseFreqPhi()
    End Sub

    Private Sub VisualizzaOreFreqPhi()
        ' Nothing is drawn while the range is inverted or no zone is selected, so the charts keep
        ' their previous content.
        If DtpIni.Value <= DtpFin.Value AndAlso CboZona.SelectedIndex >= 0 Then
            Dim zona As ClsZonaDina = Prog.edif.zone(CboZona.SelectedIndex)
            Dim Nrsez As Integer = CInt(NrSuddiv.Value)
            ' CalcFreqPhi must run before its result arrays are read. Only the first Nrsez entries
            ' are used, and the axis top is the larger of the heating and cooling peaks.
            zona.CalcFreqPhi(DtpIni.Value, DtpFin.Value, Nrsez)
            DisegnaAreaOreFreqPhi(ChrOreFreqPhi, Nrsez, Math.Max(zona.OreFreqPhiH.Take(Nrsez).Max, zona.OreFreqPhiC.Take(Nrsez).Max))
            DisegnaOreFreqPhi(ChrOreFreqPhi, Nrsez, zona.OreFreqPhiH, zona.OreFreqPhiC)
        End If
    End Sub

    Private Sub VisualizzaPercPhi()
        If DtpIni.Value <= DtpFin.Value AndAlso CboZona.SelectedIndex >= 0 Then
            Dim zona As ClsZonaDina = Prog.edif.zone(CboZona.SelectedIndex)
            ' Each value is scaled against the zone's peak. For example, p = 30 with a peak of 120
            ' gives 25%. In Visualizza this runs after VisualizzaOreFreqPhi, so CalcFreqPhi has
            ' already run for the current range.
            Dim phimax = zona.PhiDel.Max
            Dim percArray = zona.PhiDel.Select(Function(p) p / phimax * 100).ToArray
            ZenvozoGraf.DisegnaArea(ChrPercPhi, DtpIni.Value, DtpFin.Value, 0, 100, "%")
            ChrPercPhi.ChartAreas.First.AxisY.Interval = 10
            ChrPercPhi.Series.First.Color = ColZona(CboZona.SelectedIndex)
            ZenvozoGraf.DisegnaVett(ChrPercPhi.Series.First, DtpIni.Value, DtpFin.Value, percArray, 1)
        End If
    End Sub

    Private Sub VisualizzaOrexMeseFreqPhi()
        If DtpIni.Value <= DtpFin.Value AndAlso CboZona.SelectedIndex >= 0 Then
            Dim zona As ClsZonaDina = Prog.edif.zone(CboZona.SelectedIndex)
            ' For each of the 12 months the 4 band counts are summed into the stacked height, and
            ' the largest month is kept. For example, bands 10, 20, 30 and 5 give 65. The two
            ' results become the axis limits.
            Dim OrematxH As Double = Enumerable.Range(0, 12).Select(Function(i) Enumerable.Range(0, 4).Sum(Function(j) zona.OrexMeseFreqPhiC(i, j))).Max
            Dim OrematxC As Double = Enumerable.Range(0, 12).Select(Function(i) Enumerable.Range(0, 4).Sum(Function(j) zona.OrexMeseFreqPhiH(i, j))).Max
            DisegnaAreaOrexMeseFreqPhi(ChrOrexMeseFreqPhi, DtpIni.Value, DtpFin.Value, CInt(OrematxH), CInt(OrematxC))
            DisegnaOrexMeseFreqPhi(ChrOrexMeseFreqPhi, DtpIni.Value, DtpFin.Value, zona.OrexMeseFreqPhiH, zona.OrexMeseFreqPhiC)
        End If
    End Sub

    ''' <summary>
    ''' Wired only to ChrPercPhi. HitTest tells whether the pointer is over a data point, and
    ''' PointIndex then picks that point from its series.
    ''' </summary>
    Private Sub Chr_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrPercPhi.MouseMove
        Dim grafico As DataVisualization.Charting.Chart = CType(sender, DataVisualization.Charting.Chart)
        Dim risultato As DataVisualization.Charting.HitTestResult = grafico.HitTest(e.X, e.Y)
        If risultato.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            Dim serie As DataVisualization.Charting.Series = risultato.Series
            Dim punto As DataVisualization.Charting.DataPoint = serie.Points(risultato.PointIndex)
            ' X values are stored as OLE automation dates, so they convert back to a Date for the
            ' day/month hour:minute label.
            Dim giorno As Date = Date.FromOADate(punto.XValue)
            Dim valore As Double = punto.YValues(0)
            tooltipColor = serie.Color
            tooltipText = String.Format("Giorno: {0}{1}Valore: {2} %", giorno.ToString("dd/MM HH:mm"), vbCrLf, valore.ToString("0.0"))
            ' The 15-pixel offset keeps the tooltip clear of the cursor.
            TtpGrafico.Show(tooltipText, grafico, e.X + 15, e.Y + 15)
        Else
            ' Moving off any data point hides the tooltip instead of leaving a stale value on
            ' screen.
            TtpGrafico.Hide(grafico)
        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()
        ' Text is centred inside a rectangle inset by 5 pixels. It is measured from e.ToolTipText
        ' but drawn from the field, which holds the same string passed to Show.
        Dim rect As Rectangle = New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim size As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim x As Single = rect.Left + (rect.Width - size.Width) / 2
        Dim y As Single = rect.Top + (rect.Height - size.Height) / 2
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, x, y)
        ' A 5-pixel border in the hovered series' colour links the tooltip to its line.
        Using bordo As New Pen(tooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Adding 10 to each dimension makes room for the 5-pixel inset on every side used by
        ' TtpGrafico_Draw.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub

End Class
