Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.anit.base

Module ModGraf

#Region "Grafici Mappa"

  ''' <summary>
  ''' Draws one point per hour for each day from dtIni to dtFin, coloured by v between minV and
  ''' maxV, then the legend. Bzero splits the scale at zero and Binv reverses it.
  ''' </summary>
  Public Sub DisegnaMappa(ByRef chart As Chart, dtIni As Date, dtFin As Date, minV As Double, maxV As Double, v() As Double, Bzero As Byte, Binv As Byte)

    'Disegna grafico coi grafici variati da colori 
    'coordinate x= date y= ore 
    '25 Punti= 24 ore +1 ora extra per avance serie precedente 

    DisegnaAreaMappa(chart, dtIni, dtFin)

    chart.Series.Clear()
    Dim serieH = New Series With {.ChartType = SeriesChartType.Point, .IsVisibleInLegend = False, .MarkerSize = 5}
    chart.Series.Add(serieH)


    'Mette i Dati nella Serie 
    Dim p As DataPoint
    Dim j As Integer
    Dim ij As Integer
    Dim col As Color

    ij = AnitUtil.DataToOra(dtIni) - 24

    Dim dt As Date = dtIni
    While dt <= dtFin
      j = 1
      Do
        '25 iterazioni INIZIALE 
        Dim i = ij Mod 8760 + 1
        ' Binv negates the value and swaps the negated bounds, so the scale runs backwards: maxV
        ' gets the purple end and minV the red end. The legend applies the same transform.
        If Binv = 1 Then
          col = ColMappa(-v(i), -maxV, -minV, Bzero)
        Else
          col = ColMappa(v(i), minV, maxV, Bzero)
        End If
        '                                                 a mezzo giorno, a media ora 
        p = New DataPoint(dt.AddDays(0.5).ToOADate, j - 0.5) With {.Color = col, .Tag = v(i)}
        serieH.Points.Add(p)
        ij += 1 'Allinea x ad ora 
        j += 1 '-Avanza asse Y
      Loop Until j > 24

      dt = dt.AddDays(1)

    End While

    DisegnaLegenda(chart, minV, maxV, Bzero, Binv)

  End Sub

  Private Sub DisegnaAreaMappa(ByRef chart As Chart, dtIni As Date, dtFin As Date)
    'Disegna le sole assi 

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    chart.ChartAreas.Add(CA)

    'Asse Y = Ore 
    With CA.AxisY
      .Title = "[Ore]"
      .TitleAlignment = StringAlignment.Far
      .TextOrientation = CType(-2, TextOrientation)
      .IntervalType = DateTimeIntervalType.Number
      .Minimum = 0
      .Maximum = 24
      .Interval = 1
      .LabelStyle.Format = "00"
    End With

    'Asse X = Date in O_A_DATE 
    With CA.AxisX
      .TitleAlignment = StringAlignment.Far
      .IntervalType = DateTimeIntervalType.Days
      .Minimum = dtIni.ToOADate
      ' The axis ends one day after dtFin so the last day's cell, centred at dtFin + 0.5, falls
      ' inside.
      .Maximum = dtFin.AddDays(1).ToOADate 'per far ripetere dtFin
      .Interval = 1
      .MajorGrid.Enabled = False 'no grid

      If dtFin.Month > dtIni.Month Or dtFin.Year > dtIni.Year Then
        'Se su più mesi mese e riscala graduazione 
        .Title = "[Mesi]"
        Dim dt As Date = New Date(dtIni.Year, dtIni.Month, 1)
        Dim dt2 As Date
        Do While dt <= dtFin
          dt2 = dt.AddMonths(1)
          ' Month labels are clipped to the axis range, so a partial first or last month gets a
          ' shorter label.
          .CustomLabels.Add(If(dt.ToOADate < .Minimum, .Minimum, dt.ToOADate), If(dt2.ToOADate > .Maximum, .Maximum, dt2.ToOADate), StrConv(dt.ToString("MMMM"), vbProperCase))
          dt = dt2
        Loop
      Else
        .Title = "[Giorni]"
        'graduazione per ogni giorno 
        Dim dt As Date = dtIni
        While dt <= dtFin.AddDays(1)
          .CustomLabels.Add(dt.ToOADate, dt.AddDays(1).ToOADate, $"{dt.Day.ToString("00")}/{dt.Month.ToString("00")}")
          dt = dt.AddDays(1)
        End While
      End If

    End With

  End Sub

  ''' <summary>
  ''' Maps v to a colour through thresholds vet(0)-vet(6), going purple, blue, turquoise, green,
  ''' yellow, red. vet(7) is never set.
  ''' </summary>
  Private Function ColMappa(v As Double, vMin As Double, vMax As Double, Bzero As Byte) As Color
    Dim c As Color

    Dim d As Integer
    Dim vet(7) As Double

    Dim vStep As Double
    Dim vStepAmb As Double

    c = Color.White
    ' An empty or inverted range gives white for every value. This is checked before Bzero widens
    ' the range.
    If vMax - vMin <= 0 Then Return c

    ' With Bzero = 1 the scale is split at zero. Negatives use bands 1-2 and positives bands 5-6,
    ' while vet(3) and vet(4) both stay 0. Example: vMin=-20, vMax=40 gives vet = -20, -10, 0, 0,
    ' 0, 20, 40.
    If Bzero = 1 Then
      'vMin deve essere 0 o minore di 0 
      If vMin > 0 Then vMin = 0
      'vMax deve essere 0 o maggiore d 0 
      If vMax < 0 Then vMax = 0
      'calcolo vet(0)-vet(3) 
      If vMin < 0 Then
        vStepAmb = -vMin / 2
        For i = 0 To 2
          vet(i) = vMin + i * vStepAmb
        Next
        vet(3) = vet(2)
      End If
      'calcolo vet(4)-vet(6) 
      If vMax > 0 Then
        vStep = vMax / 2
        For i = 1 To 2
          vet(i + 4) = i * vStep
        Next
      End If
    Else
      'Calcolo standard 
      vStep = (vMax - vMin) / 6
      vStepAmb = vStep
      For i = 0 To 6
        vet(i) = vMin + i * vStep
      Next
    End If

    ' Select Case takes the first matching range, so a value on a shared boundary gets the colour
    ' of the lower band.
    Select Case v
      'lila 
      Case vet(0) 'v=vMin 
        c = Color.FromArgb(127, 0, 127)
        'Disegna caso zero in grigio 
        If Bzero = 1 And vet(0) = 0 Then c = Color.FromArgb(127, 127, 127)
      Case vet(0) To vet(1)
        '1-Transizione viola-blu 
        d = CInt(255 * (0.5 - 0.5 * (v - vet(0)) / vStepAmb))
        ' Color.FromArgb throws for components outside 0-255, so every computed component is
        ' clamped after rounding.
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim R = d
        d = CInt(255 * (0.5 + 0.5 * (v - vet(0)) / vStepAmb))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim B = d
        c = Color.FromArgb(R, 0, B)

      Case vet(1) To vet(2)
        '2-Transizione blu-turchese 
        d = CInt(255 * (0.5 * (v - vet(1)) / vStepAmb))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim G = d
        c = Color.FromArgb(0, G, 255)
        'Disegna caso zero in grigio 
        If Bzero = 1 AndAlso v = 0 Then c = Color.FromArgb(127, 127, 127)
      Case vet(2) To vet(3)
        '3- Transizione turchese - verde 
        d = CInt(255 * (1 - (v - vet(2)) / vStepAmb))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim B = d
        c = Color.FromArgb(0, 127, B)
        'Disegna caso zero in grigio 
        If Bzero = 1 AndAlso v = 0 Then c = Color.FromArgb(127, 127, 127)

      Case vet(3) To vet(4)
        '4- Transizione Verde - giallo 
        d = CInt(255 * ((v - vet(3)) / vStep))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim R = d
        d = CInt(255 * (0.5 + 0.5 * (v - vet(3)) / vStep))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim G = d
        c = Color.FromArgb(R, G, 0)
        'Disegna caso zero in grigio 
        If Bzero = 1 AndAlso v = 0 Then c = Color.FromArgb(127, 127, 127)

      Case vet(4) To vet(5)
        '5- Transizione Giallo - rosso 
        d = CInt(255 * (1 - 0.5 * (v - vet(4)) / vStep))
        If d < 0 Then d = 0
        If d > 255 Then d = 255
        Dim G = d
        c = Color.FromArgb(255, G, 0)

      Case vet(5) To vet(6)
        '6- Transizione Rosso fiamma 
        d = CInt(255 * (0.5 - 0.5 * (v - vet(5)) / vStep))
        If d < 0 Then d = 0
        If d > 255 Then d = 255

        Dim G = d
        c = Color.FromArgb(255, G, 0)

      Case Is > vet(6)
        'rosso 
        c = Color.FromArgb(255, 0, 0)

      ' Only values below vMin (or NaN) reach here, and they get the same purple as vMin.
      Case Else
        c = Color.FromArgb(127, 0, 127)
    End Select

    Return c

  End Function

  Private Sub DisegnaLegenda(chart As Chart, minV As Double, maxV As Double, Bzero As Byte, Binv As Byte)

    chart.Legends.Clear()
    Dim lg = New Legend("Legenda") With {.Docking = Docking.Right}
    ' The legend is added even if no entry follows.
    chart.Legends.Add(lg) 'anche vuota 

    Dim Step1 As Double
    Dim v As Double
    If Bzero = 1 Then
      ' With mixed signs, 13 entries run from minV up to zero and 12 more run above it, so zero
      ' appears once. Example: minV=-24, maxV=48 steps by 2 below zero and by 4 above. Every
      ' branch gives 25 entries.
      If minV * maxV < 0 Then
        Step1 = (-minV) / 12
        For i = 0 To 12
          v = minV + i * Step1
          AggiungiVoceLegenda(lg, v, minV, maxV, Bzero, Binv)
        Next
        'Ripete non 0 per Bzero = 1 e Verso Positivo 
        Step1 = (maxV - 0) / 12
        For i = 1 To 12
          v = 0 + i * Step1
          AggiungiVoceLegenda(lg, v, minV, maxV, Bzero, Binv)
        Next
      Else
        'Caso di tutto min o maxi dello stesso segno 
        'Evitare casino 
        If minV > 0 Then minV = 0 'Max deve essere 0 maggiore 
        If maxV < 0 Then maxV = 0 'Min deve essere 0 o minore 
        Step1 = (maxV - minV) / 24
        For i = 0 To 24
          v = minV + i * Step1
          AggiungiVoceLegenda(lg, v, minV, maxV, Bzero, Binv)
        Next
      End If
    Else
      Step1 = (maxV - minV) / 24
      For i = 0 To 24
        v = minV + i * Step1
        AggiungiVoceLegenda(lg, v, minV, maxV, Bzero, Binv)
      Next
    End If

  End Sub

  Private Sub AggiungiVoceLegenda(legenda As Legend, val As Double, minV As Double, maxV As Double, Bzero As Byte, Binv As Byte)

    Dim legendItem As New LegendItem
    Dim cella1 As LegendCell
    Dim cella2 As LegendCell
    Dim col As Color

    If Binv = 1 Then
      col = ColMappa(-val, -maxV, -minV, Bzero)
    Else
      col = ColMappa(val, minV, maxV, Bzero)
    End If

    cella1 = New LegendCell With {.BackColor = col, .CellSpan = 1, .Margins = New Margins(0, 0, 100, 100)}
    ' Text is rounded to whole units, so close entries can show the same number.
    cella2 = New LegendCell(LegendCellType.Text, val.ToString("0"))

    legendItem.Cells.Add(cella1)
    legendItem.Cells.Add(cella2)

    ' Inserting at index 0 puts the last added, highest value at the top.
    legenda.CustomItems.Insert(0, legendItem)

  End Sub

#End Region

#Region "Grafico Comfort"

  Public Sub DisegnaComfort(ByRef chart As Chart, dtIni As Date, dtFin As Date, VettX() As Double, VettY() As Double, Phi() As Double, col As Color)

    'Disegna il grafico dell zona di Comfort 

    Dim serieH = New Series With {.ChartType = SeriesChartType.Point, .MarkerStyle = MarkerStyle.Circle, .MarkerBorderColor = col, .Color = col, .IsVisibleInLegend = False, .MarkerSize = 5}
    chart.Series.Add(serieH)

    'Mette i Dati nella Serie 
    Dim ix As Integer
    Dim i As Integer
    ix = AnitUtil.DataToOra(dtIni) - 24

    Dim dt As Date = dtIni
    While dt <= dtFin.AddDays(1)
      i = 1
      Do
        ' This uses the same 1-based hour index wrapping at 8760. The loop runs through dtFin + 1,
        ' one day more than the map.
        Dim ii = ix Mod 8760 + 1
        Dim n = serieH.Points.AddXY(VettX(ii), VettY(ii))
        ' Hours with Phi = 0 stay in the series but are transparent, so point indexes still follow
        ' the hours.
        serieH.Points(n).MarkerColor = If(Phi(ii) = 0, Color.Transparent, col)
        ix += 1 '-Avanza Asse X 
        i += 1 '-Avanza asse Y
      Loop Until i > 24

      dt = dt.AddDays(1)

    End While


  End Sub

  Public Sub DisegnaAreaComfort(ByRef chart As Chart, dtIni As Date, dtFin As Date, yMin As Double, yMax As Double, cat As Integer)
    Dim xMin As Double, xMax As Double 'Te min & max 

    'Disegna solamente le aree di Comfort 

    'Calcola il range minimo e masimo 
    If dtIni.Year < dtFin.Year Then
      'Riempi array fino alla fine dell'anno 
      Dim vals As New List(Of Double)
      ' Across the year end, the tail of the year from dtIni and the start of the year up to dtFin
      ' are joined before taking min and max.
      vals.AddRange(ModIcaro.Prog.climaOra.TeRm.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(8760 - AnitUtil.DataToOra(dtIni) + 24 + 1))
      'Riempi fino a dtFin 
      vals.AddRange(ModIcaro.Prog.climaOra.TeRm.Take(AnitUtil.DataToOra(dtFin)))
      xMin = vals.Min
      xMax = vals.Max
    Else
      xMin = ModIcaro.Prog.climaOra.TeRm.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(AnitUtil.DataToOra(dtFin) - AnitUtil.DataToOra(dtIni) + 24 + 1).Min
      xMax = ModIcaro.Prog.climaOra.TeRm.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(AnitUtil.DataToOra(dtFin) - AnitUtil.DataToOra(dtIni) + 24 + 1).Max
    End If

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    CA.CursorY.IsUserEnabled = True
    CA.CursorY.IsUserSelectionEnabled = True
    CA.CursorY.IntervalType = DateTimeIntervalType.Number
    chart.ChartAreas.Add(CA)

    If yMin <= yMax AndAlso dtIni <= dtFin Then
      With CA.AxisY
        .Title = "Temperatura operante interna [°C]"
        .IntervalType = DateTimeIntervalType.Number
        ' The grid step is 1 for spans under 30, else 10. Limits are rounded outward to that step.
        .Interval = If(yMax - yMin < 30, 1, 10)
        .Minimum = Floor(yMin / .Interval) * .Interval
        .Maximum = Ceiling(yMax / .Interval) * .Interval
        .MajorGrid.LineColor = Color.Gray 'grid in grigio 
        .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        .LabelStyle.Format = "0"
      End With

      'Asse X = Temperatura 
      With CA.AxisX
        .Title = "Temperatura esterna continua media giornaliera [°C]"
        .TitleAlignment = StringAlignment.Far
        .IntervalType = DateTimeIntervalType.Number
        .Interval = If(xMax - xMin < 30, 1, 10)
        .Minimum = Floor(xMin / .Interval) * .Interval
        ' The maximum is always one step above the floored maximum. Example: xMax = 12.0 with step
        ' 1 gives 13.
        .Maximum = Floor(xMax / .Interval) * .Interval + .Interval
        .MajorGrid.LineColor = Color.Gray 'grid in grigio 
        .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        .LabelStyle.Format = "0"
      End With

      Try

        'Serie teoro 
        'Disegna 4 punti e copia generica serie Te 
        With chart.Series("serieTeOra").Points
          .Clear()
          .AddXY(CA.AxisX.Minimum, AnitUtil.Tcomfort(10))
          .AddXY(10, AnitUtil.Tcomfort(10))
          .AddXY(30, AnitUtil.Tcomfort(30))
          .AddXY(CA.AxisX.Maximum, AnitUtil.Tcomfort(30))
        End With
        chart.Series("serieTeOraP").Points.Clear()
        chart.Series("serieTeOraM").Points.Clear()
        If cat >= 0 Then
          For Each p As DataPoint In chart.Series("serieTeOra").Points
            ' The bands are asymmetric: cat = 0 gives +2 and -3 °C, and cat = 1 gives +3 and -4
            ' °C. A negative cat leaves both bands empty.
            chart.Series("serieTeOraP").Points.AddXY(p.XValue, p.YValues(0) + (cat + 2)) 'Mette la cat di riferimento 
            chart.Series("serieTeOraM").Points.AddXY(p.XValue, p.YValues(0) - (cat + 3)) 'Mette la cat di riferimento 
          Next
        End If

      Catch
      End Try

    End If

  End Sub

#End Region

#Region "Grafici Firma"

  Public Sub DisegnaFirma(ByRef chart As Chart, dtIni As Date, dtFin As Date, VettX() As Double, VettY() As Double, col As Color)

    Dim serieH = New Series With {.ChartType = SeriesChartType.Point, .Color = col, .IsVisibleInLegend = False, .MarkerSize = 5}

    chart.Series.Add(serieH)

    'Mette i Dati nella Serie 
    Dim ix As Integer
    Dim i As Integer

    'per inizio da distanza da inizio anno oppure distanza da dtIni se più grande 
    ix = AnitUtil.DataToOra(dtIni) - 24
    Dim dt As Date = dtIni
    While dt <= dtFin.AddDays(1)
      i = 1
      Do
        Dim ii = ix Mod 8760 + 1
        ' Hours with zero power are not plotted, so they are also left out of the regression.
        If VettY(ii) <> 0 Then serieH.Points.AddXY(VettX(ii), VettY(ii))
        ix += 1 '-Avanza Asse X 
        i += 1 '-Avanza asse Y
      Loop Until i > 24

      dt = dt.AddDays(1)

    End While

    'Disegna retta di regressione 
    Dim xs As Double()
    Dim ys As Double()
    Dim m, b As Double
    Dim lineSerie As Series

    ' This needs the area built by DisegnaAreaFirma, since only points inside its X range are
    ' fitted.
    With chart.ChartAreas(0).AxisX


      Dim DatiNonZero = serieH.Points.Where(Function(p) p.XValue >= .Minimum AndAlso p.XValue <= .Maximum).ToList()

      If DatiNonZero.Any Then

        xs = DatiNonZero.Select(Function(p) p.XValue).ToArray
        ys = DatiNonZero.Select(Function(p) p.YValues.Max).ToArray
        RegressioneLineare(xs, ys, m, b)

        lineSerie = New Series With {.ChartType = SeriesChartType.Line, .BorderWidth = 2, .Color = col, .IsVisibleInLegend = False}
        chart.Series.Add(lineSerie)

        'Punto & Raggio d'Azione 
        Dim x1 = .Minimum
        Dim x2 = .Maximum
        lineSerie.Points.AddXY(x1, m * x1 + b)
        lineSerie.Points.AddXY(x2, m * x2 + b)

        Dim newSerie = New Series With {.ChartType = SeriesChartType.Line, .BorderWidth = 2, .Color = col, .IsVisibleInLegend = False}
        chart.Series.Add(newSerie)

        'punto Temperatura di progetto 
        newSerie.Points.AddXY(ModIcaro.Prog.climaOra.Tprog, m * ModIcaro.Prog.climaOra.Tprog + b)
        'punto offset temp = 0 
        newSerie.Points.AddXY(-b / m, 0)
        'punto estrapolato punto minimo secodo regressione 
        Dim Tmin = xs.Min
        Dim Qmin = m * Tmin + b
        ' Inserted at index 0 so the line starts at the lowest fitted temperature.
        newSerie.Points.Insert(0, New DataPoint(Tmin, Qmin))

      End If

    End With

  End Sub

  Private Sub RegressioneLineare(x() As Double, y() As Double, ByRef m As Double, ByRef b As Double)
    'https://www.excel-easy.com/examples/regression-equation.html 

    Dim n As Integer = x.Length
    Dim sumX As Double = x.Sum
    Dim sumY As Double = y.Sum

    Dim xy As Double = 0
    Dim x2 As Double = 0
    For i As Integer = 0 To n - 1
      xy = xy + x(i) * y(i)       'x*y 
      x2 = x2 + x(i) * x(i)       'x*x 
    Next

    ' Least-squares fit. Example: points (0,1), (1,3), (2,5) give n=3, sumX=3, sumY=9, xy=13,
    ' x2=5, so m=(39-27)/(15-9)=2 and b=(9-6)/3=1. If all x are equal, the denominator is 0 and m
    ' becomes infinite or NaN without an exception.
    m = (n * xy - sumX * sumY) / (n * x2 - sumX * sumX)
    b = (sumY - m * sumX) / n

  End Sub

  Public Sub DisegnaAreaFirma(ByRef chart As Chart, dtIni As Date, dtFin As Date, yMin As Double, yMax As Double)
    Dim xMin As Double, xMax As Double 'Te min & max 

    'Disegna solamente le assi 

    'Calcola il range minimo e masimo 
    If dtIni.Year < dtFin.Year Then
      'Riempi array fino alla fine dell'anno 
      Dim vals As New List(Of Double)
      vals.AddRange(ModIcaro.Prog.climaOra.TeOra.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(8760 - AnitUtil.DataToOra(dtIni) + 24 + 1))
      'Riempi fino a dtFin 
      vals.AddRange(ModIcaro.Prog.climaOra.TeOra.Take(AnitUtil.DataToOra(dtFin)))
      ' Tprog is included in the minimum so the design temperature line stays on the X axis.
      xMin = Min(vals.Min, ModIcaro.Prog.climaOra.Tprog)
      xMax = vals.Max
    Else
      xMin = Min(ModIcaro.Prog.climaOra.TeOra.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(AnitUtil.DataToOra(dtFin) - AnitUtil.DataToOra(dtIni) + 24 + 1).Min, ModIcaro.Prog.climaOra.Tprog)
      xMax = ModIcaro.Prog.climaOra.TeOra.Skip(AnitUtil.DataToOra(dtIni) - 24).Take(AnitUtil.DataToOra(dtFin) - AnitUtil.DataToOra(dtIni) + 24 + 1).Max
    End If

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    CA.CursorY.IsUserEnabled = True
    CA.CursorY.IsUserSelectionEnabled = True
    CA.CursorY.IntervalType = DateTimeIntervalType.Number
    chart.ChartAreas.Add(CA)

    If yMin <= yMax AndAlso dtIni <= dtFin Then
      'Asse y= Potenza [W] 
      With CA.AxisY
        .Title = "Potenza richiesta per il riscaldamento [W]"
        .IntervalType = DateTimeIntervalType.Number
        ' The step is the power of ten at or below yMax. Example: yMax=3500 gives 1000 and an axis
        ' top of 4000. yMax must be positive for Log10.
        .Interval = Math.Pow(10, Math.Floor(Math.Log10(yMax))) 'potenza di 10 inferiore 
        .Minimum = Floor(yMin / .Interval) * .Interval
        .Maximum = Ceiling(yMax / .Interval) * .Interval
        .MajorGrid.LineColor = Color.Gray 'grid in grigio 
        .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        .LabelStyle.Format = "0"
      End With

      'Asse X = Temperatura 
      With CA.AxisX
        .Title = "Temperatura dell'aria esterna [°C]"
        .TitleAlignment = StringAlignment.Far
        .IntervalType = DateTimeIntervalType.Number
        .Interval = If(xMax - xMin < 30, 1, 10)
        .Minimum = Floor(xMin / .Interval) * .Interval
        .Maximum = Floor(xMax / .Interval) * .Interval + .Interval  'massimo +1 al valore massimo arrotondato 
        .MajorGrid.LineColor = Color.Gray 'grid in grigio 
        .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        .LabelStyle.Format = "0"
      End With

      'disegna liena da Te ='Tprog 
      Try
        ' This draws a vertical line at Tprog across the full Y axis. If "serieTprog" is missing,
        ' the exception is swallowed.
        With chart.Series("serieTprog").Points
          .Clear()
          .AddXY(ModIcaro.Prog.climaOra.Tprog, CA.AxisY.Minimum)
          .AddXY(ModIcaro.Prog.climaOra.Tprog, CA.AxisY.Maximum)
        End With
      Catch
      End Try

    End If

  End Sub

#End Region

#Region "Grafici Freq Ore"

  ''' <summary>
  ''' Series "serieH" and "serieC" must exist, and the arrays must hold at least nrDiv values.
  ''' Points are cleared but the series are kept. Bars go at x = 1..nrDiv to match the custom
  ''' labels.
  ''' </summary>
  Public Sub DisegnaOreFreqPhi(ByRef chart As Chart, nrDiv As Integer, freqH() As Integer, freqC() As Integer)

    'Disegna sul grafico i dati di frequenze Phi 
    chart.Series.ToList.ForEach(Sub(serie)
                                  'Cancella tutti i Punti 
                                  serie.Points.Clear()
                                End Sub)

    For i As Integer = 0 To nrDiv - 1
      chart.Series("serieH").Points.AddXY(i + 1, freqH(i))
      chart.Series("serieC").Points.AddXY(i + 1, freqC(i))
    Next

  End Sub

  Public Sub DisegnaAreaOreFreqPhi(ByRef chart As Chart, nrDiv As Integer, yMax As Integer)

    'Disegna solamente le assi 

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    chart.ChartAreas.Add(CA)

    'Asse Y = Ore 
    With CA.AxisY
      .Title = "[Ore]"
      .TitleAlignment = StringAlignment.Far
      .TextOrientation = CType(-2, TextOrientation)
      .IntervalType = DateTimeIntervalType.Number
      .Interval = Math.Pow(10, Math.Floor(Math.Log10(yMax))) 'potenza di 10 inferiore 
      .Minimum = 0
      .Maximum = Ceiling(yMax / .Interval) * .Interval
      .MajorGrid.LineColor = Color.Gray 'grid in grigio 
      .MajorGrid.LineDashStyle = ChartDashStyle.Solid
      .LabelStyle.Format = "0"
      .LabelStyle.IsEndLabelVisible = True
    End With

    'Asse X = % 1-25% 25-50% 50-75% 75-100% 
    With CA.AxisX
      .Title = "[%]"
      .TitleAlignment = StringAlignment.Far
      .Interval = 1
      .MajorGrid.LineWidth = 0
      .LabelStyle.IsEndLabelVisible = True
      'Aggiunge label personalizzate 
      For i As Integer = 1 To nrDiv
        ' Each label shows its band's upper bound, centred on its bar. nrDiv=4 gives 25, 50, 75,
        ' 100, while nrDiv=3 gives 33, 66, 99 because 100/3 is rounded first.
        .CustomLabels.Add(i - 0.5, i + 0.5, (i * CInt(100 / nrDiv)).ToString)
      Next
    End With

  End Sub

  Public Sub DisegnaOrexMeseFreqPhi(ByRef chart As Chart, dtIni As Date, dtFin As Date, freqH(,) As Integer, freqC(,) As Integer)

    'Disegna sul grafico i dati di frequenze Phi rispetto al Mese 
    'Uso 4 serie per ogni tipo (H/C) 

    chart.Series.ToList.ForEach(Sub(serie)
                                  'Cancella tutti i Punti 
                                  serie.Points.Clear()
                                End Sub)

    ' Series named like "0_25_H" and "0_25_C" must exist for each class.
    Dim classi() As String = {"0_25", "25_50", "50_75", "75_100"}

    ' From the first of dtIni's month, so the last month is reached whatever the days. A month of
    ' the next year sits 12 further on, as the axis places it.
    Dim dt As Date = New Date(dtIni.Year, dtIni.Month, 1)
    While dt <= dtFin
      Dim x As Integer = dt.Month + 12 * (dt.Year - dtIni.Year)
      For nphi = 0 To 3
        chart.Series($"{classi(nphi)}_H").Points.AddXY(x, freqH(dt.Month - 1, nphi))
        ' Cooling hours are negated so they sit below the axis, with heating above. Rows are month
        ' - 1 and columns are the four classes.
        chart.Series($"{classi(nphi)}_C").Points.AddXY(x, 0 - freqC(dt.Month - 1, nphi))
      Next
      dt = dt.AddMonths(1)
    End While

  End Sub

  Public Sub DisegnaAreaOrexMeseFreqPhi(ByRef chart As Chart, dtIni As Date, dtFin As Date, yMin As Integer, yMax As Integer)

    'Disegna solamente le assi 

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    chart.ChartAreas.Add(CA)

    'Asse Y = Ore 
    With CA.AxisY
      .Title = "[Ore]"
      .TitleAlignment = StringAlignment.Far
      .TextOrientation = CType(-2, TextOrientation)
      .IntervalType = DateTimeIntervalType.Number
      ' Using yMax - 1 lets an exact power of ten get ten steps. Example: yMax=1000 gives step
      ' 100, not 1000.
      .Interval = Math.Pow(10, Math.Floor(Math.Log10(yMax - 1))) 'potenza di 10 inferiore 
      ' yMin is the size of the negative side, so the axis minimum is its rounded-up value
      ' negated.
      .Minimum = -Math.Ceiling(yMin / .Interval) * .Interval
      .Maximum = Ceiling(yMax / .Interval) * .Interval
      .MajorGrid.LineColor = Color.Gray 'grid in grigio 
      .MajorGrid.LineDashStyle = ChartDashStyle.Solid
      .LabelStyle.Format = "0"
      .LabelStyle.IsEndLabelVisible = True
    End With

    'Asse X = Mese 
    With CA.AxisX
      .Title = "[Mesi]"
      .TitleAlignment = StringAlignment.Far
      .Interval = 1
      ' One empty month slot is left at each end so the first and last bars are not cut. A month
      ' of the next year sits 12 further on, so a period across the year end runs on.
      .Minimum = dtIni.Month - 1
      .Maximum = dtFin.Month + 12 * (dtFin.Year - dtIni.Year) + 1
      .MajorGrid.LineWidth = 0
      .LabelStyle.IsEndLabelVisible = True
      'Aggiunge label personalizzate 
      Dim dt As Date = New Date(dtIni.Year, dtIni.Month, 1)
      While dt <= dtFin
        Dim x As Integer = dt.Month + 12 * (dt.Year - dtIni.Year)
        .CustomLabels.Add(x - 0.5, x + 0.5, StrConv(dt.ToString("MMMM"), vbProperCase))
        dt = dt.AddMonths(1)
      End While
    End With

  End Sub

#End Region

#Region "Grafici Fabbisogno Mensile Qmese"

  Public Sub DisegnaQmese(ByRef chart As Chart, Qtr() As Double, QtrNeg() As Double, Qve() As Double, QveNeg() As Double, QsolW() As Double, Qint() As Double, Qnd() As Double, Qdel() As Double)

    'Disegna sul grafico i dati di Qmese 

    For i = 1 To 12
      ' Arrays are 0-based with one value per month. Negative parts, solar and internal gains are
      ' negated to plot below the axis. Points are added without clearing first.
      chart.Series("serieQtr").Points.AddXY(i, Qtr(i - 1))
      chart.Series("serieQtrNeg").Points.AddXY(i, -QtrNeg(i - 1))
      chart.Series("serieQve").Points.AddXY(i, Qve(i - 1))
      chart.Series("serieQveNeg").Points.AddXY(i, -QveNeg(i - 1))
      chart.Series("serieQsolW").Points.AddXY(i, -QsolW(i - 1))
      chart.Series("serieQint").Points.AddXY(i, -Qint(i - 1))
      Dim p = New DataPoint(i, Qnd(i - 1))
      chart.Series("serieQnd").Points.Add(p) : p.Label = p.YValues(0).ToString("0.0") : p.LabelForeColor = p.Color
      p = New DataPoint(i, Qdel(i - 1))
      chart.Series("serieQdel").Points.Add(p) : p.Label = p.YValues(0).ToString("0.0") : p.LabelForeColor = p.Color
    Next

  End Sub

  Public Sub DisegnaAreaQmese(ByRef chart As Chart, valMin As Double, valMax As Double)

    'Disegna solamente le assi 

    chart.ChartAreas.Clear()
    Dim CA = New ChartArea
    chart.ChartAreas.Add(CA)

    If valMin <= valMax Then

      'Asse Y = kWh 
      With CA.AxisY
        .Title = "[kWh]"
        .TitleAlignment = StringAlignment.Far
        .TextOrientation = CType(-2, TextOrientation)
        .IntervalType = DateTimeIntervalType.Number
        ' The step is the power of ten below the span. Example: valMin=-500, valMax=1500 gives
        ' span 2000, step 1000, and an axis from -1000 to 2000. The span must exceed 1.
        .Interval = Math.Pow(10, Math.Floor(Math.Log10(valMax - valMin - 1))) 'potenza di 10 inferiore 
        .Minimum = Floor(valMin / .Interval) * .Interval
        .Maximum = Ceiling(valMax / .Interval) * .Interval
        .MajorGrid.LineColor = Color.Gray 'grid in grigio 
        .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        .LabelStyle.Format = "0"
      End With

      'Asse X = Mese 
      With CA.AxisX
        .Title = "[Mesi]"
        .TitleAlignment = StringAlignment.Far
        .Interval = 1
        .MajorGrid.LineWidth = 0
        .LabelStyle.IsEndLabelVisible = True
        'Aggiunge label personalizzate 
        For i = 1 To 12
          .CustomLabels.Add(i - 0.5, i + 0.5, AnitUtil.Mese(i))
        Next
      End With

    End If
  End Sub


#End Region

End Module
