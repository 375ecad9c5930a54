' Shows the monthly energy balance of the building's zones as stacked-column charts for heating,
' cooling and the yearly total, for whichever zones the user ticks in a tree view. The constructor
' builds the same series layout on all three charts. It lists the zones in the tree in the order
' of Prog.edif.zone, so a node's index is also the zone's index into bZo. Each tick change stores
' the node's state in bZo and calls VisualizzaQmese. That method clears every point, returns if no
' zone is ticked, and otherwise sums the ticked zones' monthly arrays and passes them to
' DisegnaAreaQmese and DisegnaQmese. bZo is sized from the zone count when the form is created.
Imports Icaro.ModGraf
Imports it.anit.base.AnitGraf

Public Class FrmQmese

    'Revisioni
    'Rev.1.0    maggio 2011


    Private bZo(Prog.edif.zone.Count - 1) As Boolean

    ''' <summary>
    ''' Builds the legends and series of the three charts, then fills the zone tree; the series
    ''' names created here are the keys that the .Item lookups below depend on.
    ''' </summary>
    Public Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)

        'Impostare i colori della serie di dati
        Dim dClr As New Generic.Dictionary(Of String, Color) From {
                                                    {"Qint", Color.FromArgb(65, 152, 175)},
                                                    {"QsolW", Color.FromArgb(255, 255, 0)},
                                                    {"Qve", Color.FromArgb(217, 150, 148)},
                                                    {"Qtr", Color.FromArgb(192, 80, 77)}}

        ' Legenda
        ChrQmeseH.Legends.Clear()
        ChrQmeseH.Legends.Add(New DataVisualization.Charting.Legend() With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})

        'Serie Riscaldamento
        With ChrQmeseH.Series
            .Clear()
            ' Each dictionary entry becomes a stacked-column series named "serie" plus the key, so
            ' key "Qtr" gives "serieQtr", the name the LegendText lines look up; "#VALY" makes the
            ' tooltip show the point's Y value.
            For Each k In dClr
                .Add(New DataVisualization.Charting.Series() With {
                     .Name = $"serie{k.Key}", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr(k.Key), .ToolTip = "#VALY"})
            Next
            ' The two Neg series reuse the Qtr and Qve colours and are hidden from the legend, so
            ' they read as the same flows without a second legend entry.
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQtrNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qtr"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQveNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qve"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})
            ' Qnd and Qdel are created through AddSerie rather than the stacked-column pattern;
            ' they must exist before the .Item lookups that set their circle markers, which would
            ' fail on a missing name.
            AddSerie(ChrQmeseH, "serieQnd", Color.Gray, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQnd").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQnd").MarkerSize = 8
            AddSerie(ChrQmeseH, "serieQdel", Color.Black, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQdel").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQdel").MarkerSize = 8

            .Item("serieQve").LegendText = "Dispersioni per ventilazione"
            .Item("serieQtr").LegendText = "Dispersioni e apporti solari su opaco"
            .Item("serieQsolW").LegendText = "Apporti solari attraverso trasparenti"
            .Item("serieQint").LegendText = "Apporti interni"
            .Item("serieQnd").LegendText = "Fabbisogno di energia"
            .Item("serieQdel").LegendText = "Energia fornita"
        End With

        'Serie raffrescamento
        ChrQmeseC.Legends.Clear()
        ChrQmeseC.Legends.Add(New DataVisualization.Charting.Legend() With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
        ' The cooling chart repeats the heating layout exactly, so any change to a series name or
        ' colour has to be made in all three blocks.
        With ChrQmeseC.Series
            .Clear()
            For Each k In dClr
                .Add(New DataVisualization.Charting.Series() With {
                     .Name = $"serie{k.Key}", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr(k.Key), .ToolTip = "#VALY"})
            Next
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQtrNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qtr"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQveNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qve"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})
            AddSerie(ChrQmeseC, "serieQnd", Color.Gray, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQnd").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQnd").MarkerSize = 8
            AddSerie(ChrQmeseC, "serieQdel", Color.Black, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQdel").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQdel").MarkerSize = 8

            .Item("serieQve").LegendText = "Dispersioni per ventilazione"
            .Item("serieQtr").LegendText = "Dispersioni e apporti solari su opaco"
            .Item("serieQsolW").LegendText = "Apporti solari attraverso trasparenti"
            .Item("serieQint").LegendText = "Apporti interni"
            .Item("serieQnd").LegendText = "Fabbisogno di energia"
            .Item("serieQdel").LegendText = "Energia fornita"
        End With

        'Serie totale annuale
        ChrQmese.Legends.Clear()
        ChrQmese.Legends.Add(New DataVisualization.Charting.Legend() With {.Docking = DataVisualization.Charting.Docking.Top, .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
        ' The total chart uses the same series names, so VisualizzaQmese can treat it like the
        ' other two.
        With ChrQmese.Series
            .Clear()
            For Each k In dClr
                .Add(New DataVisualization.Charting.Series() With {
                     .Name = $"serie{k.Key}", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr(k.Key), .ToolTip = "#VALY"})
            Next
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQtrNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qtr"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})
            .Add(New DataVisualization.Charting.Series() With {
                 .Name = "serieQveNeg", .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn, .Color = dClr("Qve"), .IsVisibleInLegend = False, .ToolTip = "#VALY"})

            AddSerie(ChrQmese, "serieQnd", Color.Gray, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQnd").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQnd").MarkerSize = 8
            AddSerie(ChrQmese, "serieQdel", Color.Black, 2, DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Item("serieQdel").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("serieQdel").MarkerSize = 8

            .Item("serieQve").LegendText = "Dispersioni per ventilazione"
            .Item("serieQtr").LegendText = "Dispersioni e apporti solari su opaco"
            .Item("serieQsolW").LegendText = "Apporti solari attraverso trasparenti"
            .Item("serieQint").LegendText = "Apporti interni"

            ' On this chart the Qnd and Qdel series receive the heating and cooling needs
            ' (VisualizzaQmese passes QndH and QndC in those positions), hence the different
            ' legend texts.
            .Item("serieQnd").LegendText = "Fabbisogno per riscaldamento"
            .Item("serieQdel").LegendText = "Fabbisogno per raffrescamento"
        End With


        'treeview delle zone
        TrvZone.Nodes.Clear()
        ' Nodes are added at the root in zone order, so a node's Index equals the zone's index in
        ' bZo, which TrvZone_AfterCheck relies on.
        For iz As Integer = 0 To Prog.edif.zone.Count - 1
            TrvZone.Nodes.Add(Prog.edif.zone(iz).Descr)
        Next

    End Sub

    Private Sub TrvZone_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TrvZone.AfterCheck

        ' Every tick or untick rebuilds all three charts from scratch using the current bZo.
        bZo(e.Node.Index) = e.Node.Checked
        VisualizzaQmese()


    End Sub

    ''' <summary>
    ''' Recomputes and redraws all three charts from the zones ticked in bZo; it is called after
    ''' every tick change and keeps no state of its own.
    ''' </summary>
    Private Sub VisualizzaQmese()


        'Visualizza le curve del soddisfaciemnto per le zone selezionate

        Dim sX As Double, sY As Double
        Dim QtrH() As Double, QtrNegH() As Double, QveH() As Double
        Dim QveNegH() As Double, QsolWH() As Double, QintH() As Double
        Dim QndH() As Double, QdelH() As Double
        Dim QtrC() As Double, QtrNegC() As Double, QveC() As Double
        Dim QveNegC() As Double, QsolWC() As Double, QintC() As Double
        Dim QndC() As Double, QdelC() As Double
        Dim Qtr() As Double, QtrNeg() As Double, Qve() As Double
        Dim Qve_Neg() As Double, QsolW() As Double, Qint() As Double

        'azzera le series
        For Each serie In ChrQmeseH.Series.Union(ChrQmeseC.Series).Union(ChrQmese.Series)
            ' Clearing comes before the early return, so unticking the last zone leaves the three
            ' charts empty instead of showing stale data.
            serie.Points.Clear()
        Next


        ' Array.Exists is True as soon as one zone is ticked; with none ticked, nothing is drawn.
        If bZo Is Nothing OrElse Not Array.Exists(bZo, Function(x) x) Then Return


        'trova le capienze di dispersione verso l'esterno e il terreno
        sX = Prog.edif.zone.Where(Function(z, i) bZo(i)).Sum(Function(z) -z.QgMax / 1000) 'MJ
        ' Sums over the ticked zones only, with the lambda index tying each zone to its bZo flag;
        ' values are divided by 1000 (labelled MJ), and QgMax is negated, so zones with QgMax
        ' 20000 and 10000 give sX = -30. The same bounds go to all three charts.
        sY = Prog.edif.zone.Where(Function(z, i) bZo(i)).Sum(Function(z) z.QlMax / 1000) 'MJ

        'disegna le aree verdi
        DisegnaAreaQmese(ChrQmeseH, sX, sY)
        DisegnaAreaQmese(ChrQmeseC, sX, sY)
        DisegnaAreaQmese(ChrQmese, sX, sY)

        ' For months i = 1 to 12, it sums element i of the selected array over the ticked zones
        ' and divides by 1000. The result has 12 values with index 0 for month 1, and each zone
        ' array needs at least 13 elements. Example: two ticked zones with QtrH(1) of 5000 and
        ' 3000 give QtrH(0) = 8.
        Dim SumFlusso = Function(fSelector As Func(Of ClsZonaDina, Double()))
                            Return Enumerable.Range(1, 12).
                                        Select(Function(i) Prog.edif.zone.Where(Function(z, idx) bZo(idx)).
                                                               Sum(Function(z) fSelector(z)(i) / 1000)).ToArray 'MJ
                        End Function


        'dati per il riscaldamento
        QtrH = SumFlusso(Function(z) z.QtrH)
        ' Heating flows are gathered in the same order as DisegnaQmese's parameters, which decides
        ' which series each array fills.
        QtrNegH = SumFlusso(Function(z) z.QtrNegH)
        QveH = SumFlusso(Function(z) z.QveH)
        QveNegH = SumFlusso(Function(z) z.QveNegH)
        QsolWH = SumFlusso(Function(z) z.QsolWH)
        QintH = SumFlusso(Function(z) z.QintH)
        QndH = SumFlusso(Function(z) z.QndH)
        QdelH = SumFlusso(Function(z) z.QdelH)

        DisegnaQmese(ChrQmeseH, QtrH, QtrNegH, QveH, QveNegH, QsolWH, QintH, QndH, QdelH)

        'dati per il raffrescamento
        QtrC = SumFlusso(Function(z) z.QtrC)
        ' Cooling flows follow the same pattern and parameter order as the heating block.
        QtrNegC = SumFlusso(Function(z) z.QtrNegC)
        QveC = SumFlusso(Function(z) z.QveC)
        QveNegC = SumFlusso(Function(z) z.QveNegC)
        QsolWC = SumFlusso(Function(z) z.QsolWC)
        QintC = SumFlusso(Function(z) z.QintC)
        QndC = SumFlusso(Function(z) z.QndC)
        QdelC = SumFlusso(Function(z) z.QdelC)

        DisegnaQmese(ChrQmeseC, QtrC, QtrNegC, QveC, QveNegC, QsolWC, QintC, QndC, QdelC)


        'dati totali 
        Qtr = SumFlusso(Function(z) z.Qtr)
        ' Only six total flows are summed here; the last two slots reuse QndH and QndC from the
        ' blocks above, so those blocks must run first.
        QtrNeg = SumFlusso(Function(z) z.QtrNeg)
        Qve = SumFlusso(Function(z) z.Qve)
        Qve_Neg = SumFlusso(Function(z) z.QveNeg)
        QsolW = SumFlusso(Function(z) z.QsolW)
        Qint = SumFlusso(Function(z) z.Qint)

        ' Passing QndH and QndC into the Qnd and Qdel positions matches the total chart's legend
        ' texts for heating and cooling needs.
        DisegnaQmese(ChrQmese, Qtr, QtrNeg, Qve, Qve_Neg, QsolW, Qint, QndH, QndC)

    End Sub

End Class
