' Runs the dynamic calculation of one thermal zone and shows its results in a two-row grid and a
' temperature chart. The constructor builds the grid rows and four named chart series. Load takes
' the zone from the building, asks for confirmation and calculates it. Activated then fills the
' grid and draws the chart. The date pickers and period radio buttons move the drawn range, and
' each date change redraws. MouseMove and the owner-drawn tooltip share the tooltip colour and
' text fields.
Imports it.zenvozo.base

Public Class FrmCalc
    ''' <summary>
    ''' One-based index: Load reads zone(indZona - 1), so it must be set before the form loads, and
    ''' 0 would throw.
    ''' </summary>
    Public indZona As Integer
    ''' <summary>
    ''' Starts as an empty zone and is replaced in Load by the building's own zone object.
    ''' </summary>
    Private zona As New ClsZonaDina
    ''' <summary>
    ''' Written by the chart MouseMove handler and read by TtpGrafico_Draw, which paints the border
    ''' and text from these fields.
    ''' </summary>
    Private tooltipColor As Color = Color.Black
    Private tooltipText As String = String.Empty

    Public Sub New()

        InitializeComponent()
        modCom.Inizializza(Me)

        Dim grid As DataGridView = Me.GrdRis
        ' Row 0 holds heating and row 1 cooling; ScriviRis writes by these fixed indices.
        grid.Rows.Add(2)
        grid.Rows(0).HeaderCell.Value = "Riscaldamento"
        grid.Rows(1).HeaderCell.Value = "Raffrescamento"

        ' Inizializzo il grafico delle temperature operanti
        With ChrTop
            .Legends.Clear()
            .Legends.Add(New DataVisualization.Charting.Legend With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
            With .Series
                .Clear()
                ' Disegna looks these series up by name through Series.Item, so the names here and
                ' there must match.
                ZenvozoGraf.AddSerie(ChrTop, "serieTeOra", Color.Green, 1, DataVisualization.Charting.ChartDashStyle.Solid, True)
                ZenvozoGraf.AddSerie(ChrTop, "seriePhi", Color.Black, 1, DataVisualization.Charting.ChartDashStyle.Solid, True)
                ZenvozoGraf.AddSerie(ChrTop, "seriePhiH", Color.Red, 1, DataVisualization.Charting.ChartDashStyle.Solid, True)
                ZenvozoGraf.AddSerie(ChrTop, "seriePhiC", Color.Blue, 1, DataVisualization.Charting.ChartDashStyle.Solid, True)
                .Item("serieTeOra").LegendText = "Temperatura dell'aria esterna"
                .Item("seriePhi").LegendText = "Temperatura operante senza impianto"
                .Item("seriePhiH").LegendText = "Temperatura operante con riscaldamento"
                .Item("seriePhiC").LegendText = "Temperatura operante con raffrescamento"
            End With
        End With
    End Sub
    ''' <summary>
    ''' The vertical range comes from the outdoor temperature minimum and maximum. The operative
    ''' temperature is split into three series by the sign of PhiDel at the same index, with NaN
    ''' elsewhere so each series shows gaps. For example, PhiDel {500, 0, -300} gives heating {T0,
    ''' NaN, NaN}, free-running {NaN, T1, NaN} and cooling {NaN, NaN, T2}.
    ''' </summary>
    Private Sub Disegna()
        ZenvozoGraf.DisegnaArea(ChrTop, DtpIni.Value, DtpFin.Value, Prog.climaOra.TeOra.Min, Prog.climaOra.TeOra.Max, "°C")
        ' Any exception from the four series draws is discarded, and the area already set stays on
        ' the chart.
        Try
            ZenvozoGraf.DisegnaVett(ChrTop.Series.Item("serieTeOra"), DtpIni.Value, DtpFin.Value, Prog.climaOra.TeOra, 1)
            ZenvozoGraf.DisegnaVett(ChrTop.Series.Item("seriePhiH"), DtpIni.Value, DtpFin.Value, zona.ThetaOp.Select(Function(val, i) If(zona.PhiDel(i) > 0, val, Double.NaN)).ToArray, 1)
            ZenvozoGraf.DisegnaVett(ChrTop.Series.Item("seriePhiC"), DtpIni.Value, DtpFin.Value, zona.ThetaOp.Select(Function(val, i) If(zona.PhiDel(i) < 0, val, Double.NaN)).ToArray, 1)
            ZenvozoGraf.DisegnaVett(ChrTop.Series.Item("seriePhi"), DtpIni.Value, DtpFin.Value, zona.ThetaOp.Select(Function(val, i) If(zona.PhiDel(i) = 0, val, Double.NaN)).ToArray, 1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Preset radio buttons set both dates, which fires this handler and DtpFin's, so the chart
    ''' redraws twice.
    ''' </summary>
    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        Disegna()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        Disegna()
    End Sub

    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = True
        DtpFin.Enabled = True
    End Sub

    ''' <summary>
    ''' Preset periods lock the pickers; assigning Value raises ValueChanged, which redraws.
    ''' </summary>
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False
        DtpIni.Value = New Date(2015, 6, 21)
        DtpFin.Value = New Date(2015, 9, 20)
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False
        ' The heating period comes from the climate zone Zc of the hourly climate data.
        DtpIni.Value = ZenvozoStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Ini
        DtpFin.Value = ZenvozoStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Fin
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False
        DtpIni.Value = New Date(2015, 1, 1)
        DtpFin.Value = New Date(2015, 12, 31)
    End Sub
    Private Sub FrmCalc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        zona = Prog.edif.zone(indZona - 1)

        ' Only Yes runs the calculation; No or Cancel leaves zona with whatever results it already
        ' holds.
        If MessageBox.Show("Avviare il calcolo della zona termica?", "Calcola", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            Try
                ' DoEvents lets the wait cursor show before the blocking calculation; Finally
                ' restores the cursor and the form even if the calculation throws.
                Application.UseWaitCursor = True : Application.DoEvents()
                Me.Enabled = False

                Prog.edif.InitCalc(1, 0)
                zona.Calcola(0, 8760)
            Finally
                Application.UseWaitCursor = False : Application.DoEvents()
                Me.Enabled = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, so results refresh after Load's calculation and whenever the user
    ''' returns to the form.
    ''' </summary>
    Private Sub FrmCalc_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ScriviRis()
        Disegna()

    End Sub
    Private Sub ScriviRis()


        ' Values are divided by 1000; the cooling peak is also negated, so -2500 displays as 2.5.
        GrdRis.Rows(0).Cells(0).Value = 1.0E-03 * zona.PhiHndMax
        GrdRis.Rows(1).Cells(0).Value = -1.0E-03 * zona.PhiCndMax
        GrdRis.Rows(0).Cells(1).Value = zona.QHnd / 1000
        GrdRis.Rows(1).Cells(1).Value = zona.QCnd / 1000
        GrdRis.Rows(0).Cells(2).Value = zona.TopMin
        GrdRis.Rows(1).Cells(2).Value = zona.TopMax
        GrdRis.Rows(0).Cells(3).Value = zona.OreH
        GrdRis.Rows(1).Cells(3).Value = zona.OreC
        GrdRis.Rows(0).Cells(4).Value = zona.GiorniH
        GrdRis.Rows(1).Cells(4).Value = zona.GiorniC

        ' Clearing the current cell removes the selection highlight from the grid.
        GrdRis.CurrentCell = Nothing
    End Sub

    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles BtnInfo.Click
        MessageBox.Show("La temperatura operante delle zone adiacenti, ai fini del calcolo delle dispersioni per trasmissione e ventilazione, sarà stimata per mezzo dei coefficienti btr se la zona confinante non è climatizzata, altrimenti con la temperatura di set-point." & vbCrLf &
"Per una stima più accurata (temperatura operante al passo precedente,) eseguire il calcolo sull'intero edificio (""Calcola edificio"" nel menù a sinistra).", "?", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ChrThetaSet_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrTop.MouseMove

        ' The tooltip appears only over a data point, offset 15 px from the cursor; elsewhere it
        ' is hidden.
        Dim ris As DataVisualization.Charting.HitTestResult = ChrTop.HitTest(e.X, e.Y)

        If ris.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            Dim serie As DataVisualization.Charting.Series = ris.Series
            Dim punto As DataVisualization.Charting.DataPoint = serie.Points(ris.PointIndex)
            ' Chart X values are stored as OLE Automation dates, so they are converted back to
            ' Date here.
            Dim giorno As Date = DateTime.FromOADate(punto.XValue)
            Dim temperatura As Double = punto.YValues(0)

            tooltipColor = serie.Color
            tooltipText = $"Giorno: {giorno.ToString("dd/MM HH:mm")}{vbNewLine}Valore: {temperatura.ToString("0.0")} °C"

            TtpGrafico.Show(tooltipText, ChrTop, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(ChrTop)
        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()

        ' The text is centred inside a rectangle inset 5 px from the tooltip edges. A 5 px pen in
        ' the hovered series colour then frames it.
        Dim rectangle As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim textSize As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim x As Single = rectangle.Left + (rectangle.Width - textSize.Width) / 2
        Dim y As Single = rectangle.Top + (rectangle.Height - textSize.Height) / 2

        ' Testo
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, x, y)

        ' bordo
        Using penna As New Pen(tooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(penna, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub
    ''' <summary>
    ''' The extra 10 px makes room for Draw's 5 px inset: a 100x40 tooltip becomes 110x50, leaving a
    ''' 100x40 inner rectangle.
    ''' </summary>
    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Aumenta l'area del tooltip di 10 pixel in ogni dimensione
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub
End Class
