' Shows one hourly series for a chosen date range on ChrMappa and paints each data point as a
' day-by-hour cell. CboZona lists every zone plus one final climate entry. Picking a zone reveals
' CboDato and picking the last entry reveals CboClima; both combos set TipoMappa, which
' VisualizzaMappa uses to pick the series. VisualizzaMappa reruns whenever the dates, selection or
' bounds change, then hands the series and bounds to DisegnaMappa. The Paint, MouseMove and
' tooltip handlers work from the points found in series 0.
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.zenvozo.base

Public Class FrmMappa
    Dim bTe(1) As Boolean
    Dim bRad(9) As Boolean

    Dim bZo(Prog.edif.zone.Count - 1) As Boolean
    Dim bTop(Prog.edif.zone.Count - 1) As Boolean
    Dim bTa(Prog.edif.zone.Count - 1) As Boolean
    Dim bTmr(Prog.edif.zone.Count - 1) As Boolean
    Dim bTsup(Prog.edif.zone.Count - 1, Prog.edif.zone.Max(Function(zo) zo.Nsup)) As Boolean

    Dim bTr(Prog.edif.zone.Count - 1) As Boolean
    Dim bVe(Prog.edif.zone.Count - 1) As Boolean
    Dim bSolOp(Prog.edif.zone.Count - 1) As Boolean
    Dim bSolW(Prog.edif.zone.Count - 1) As Boolean
    Dim bInt(Prog.edif.zone.Count - 1) As Boolean
    Dim bHC(Prog.edif.zone.Count - 1) As Boolean

    ''' <summary>
    ''' Colour-scale bounds passed to DisegnaMappa. They are computed from the period's data while
    ''' ChkMinMax is checked, and otherwise parsed from TxtMin/TxtMax on key-up.
    ''' </summary>
    Private Vmin As Double
    Private Vmax As Double
    ''' <summary>
    ''' Holds 1–9 from CboDato (index + 1) or 10–20 from CboClima (index + 10). VisualizzaMappa maps
    ''' it to one of the series getters.
    ''' </summary>
    Private TipoMappa As Integer

    ''' <summary>
    ''' Set in MouseMove and read in TtpGrafico_Draw, so the drawn tooltip matches the point under
    ''' the mouse.
    ''' </summary>
    Private tooltipColor As Color = Color.Black
    Private tooltipText As String = String.Empty

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)

        CboZona.Items.Clear()
        For Each zo In Prog.edif.zone
            CboZona.Items.Add(zo.Descr)
        Next
        ' This entry sits at index zone.Count, one past the last zone, and is how the climate
        ' choice is recognised below.
        CboZona.Items.Add("Esterno (dati climatici)")
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        VisualizzaMappa()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        VisualizzaMappa()
    End Sub

    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles RbtUte.CheckedChanged
        ' Only the user-defined option lets the pickers be edited; the other options set fixed
        ' ranges in code.
        DtpIni.Enabled = RbtUte.Checked
        DtpFin.Enabled = RbtUte.Checked
    End Sub

    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            ' Setting DtpIni first can leave it after the current DtpFin, so that redraw exits
            ' early; the DtpFin assignment then triggers the real redraw.
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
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

    Private Sub ChkMinMax_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMinMax.CheckedChanged
        If ChkMinMax.Checked Then
            TxtMax.ReadOnly = True
            TxtMin.ReadOnly = True

            ' When unchecked, the values already in the boxes stay as bounds until the user edits
            ' them.
            VisualizzaMappa()
        Else
            TxtMax.ReadOnly = False
            TxtMin.ReadOnly = False
        End If
    End Sub

    Private Sub CboZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboZona.SelectedIndexChanged
        If CboZona.SelectedIndex < 0 Then Exit Sub

        Dim ii = CboZona.SelectedIndex

        CboClima.Visible = False
        CboDato.Visible = False

        ' The climate entry waits for a CboClima choice before drawing, because zone data cannot
        ' be read for this index.
        If ii = Prog.edif.zone.Count Then
            'dati climatici
            CboClima.Visible = True
            Exit Sub
        End If

        CboDato.Visible = True

        VisualizzaMappa()
    End Sub


    Private Sub CboDato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDato.SelectedIndexChanged
        TipoMappa = CboDato.SelectedIndex + 1
        VisualizzaMappa()
    End Sub

    Private Sub CboClima_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClima.SelectedIndexChanged
        If CboClima.SelectedIndex < 0 Then Exit Sub
        TipoMappa = CboClima.SelectedIndex + 10
        VisualizzaMappa()
    End Sub


    Private Sub VisualizzaMappa()
        ' An inverted range draws nothing and keeps the previous chart.
        If DtpIni.Value > DtpFin.Value Then Exit Sub

        Dim zo = CboZona.SelectedIndex
        ' TipoMappa may still hold a zone type (below 10) from an earlier choice, which cannot
        ' apply to the climate entry.
        If zo = Prog.edif.zone.Count AndAlso TipoMappa < 10 Then Exit Sub

        ' The getters are lambdas, so only the selected one runs. Eager evaluation would read
        ' zone(zo) with zo = zone.Count for climate maps, and call RadOraOrient with a negative
        ' index for zone maps.
        Dim maps(11) As Func(Of Double())
        maps(0) = Function() Prog.edif.zone(zo).PhiTr
        maps(1) = Function() Prog.edif.zone(zo).PhiVe
        maps(2) = Function() Prog.edif.zone(zo).PhiSolOp
        maps(3) = Function() Prog.edif.zone(zo).PhiSolW
        maps(4) = Function() Prog.edif.zone(zo).AppInt.Valori
        maps(5) = Function() Prog.edif.zone(zo).PhiDel
        maps(6) = Function() Prog.edif.zone(zo).ThetaOp
        maps(7) = Function() Prog.edif.zone(zo).ThetaA
        maps(8) = Function() Prog.edif.zone(zo).ThetaMr
        maps(9) = Function() Prog.climaOra.TeOra
        maps(10) = Function() Prog.climaOra.RadOraOrient(TipoMappa - 11)
        maps(11) = Function() Prog.climaOra.RadDiffHora

        Dim val() As Double
        Select Case TipoMappa
            Case 1 To 20
                If TipoMappa <= 10 Then
                    ' For example, TipoMappa 10 reads maps(9) (TeOra), and TipoMappa 13 reads
                    ' maps(10), which calls RadOraOrient(2).
                    val = maps(TipoMappa - 1)()
                ElseIf TipoMappa >= 11 AndAlso TipoMappa <= 19 Then
                    val = maps(10)()
                ElseIf TipoMappa = 20 Then
                    val = maps(11)()
                Else
                    Exit Sub
                End If

                ' AndAlso binds tighter than OrElse, so Bzero is 1 for types 1–6 and 11–20 and 0
                ' for 7–10. Binv is 1 only for types 1 and 2.
                Dim Bzero As Byte = If(TipoMappa <= 6 OrElse TipoMappa >= 11 AndAlso TipoMappa <= 20, 1, 0)
                Dim Binv As Byte = If(TipoMappa <= 2, 1, 0)

                'Test utilizzando valori min e max del periodo
                If ChkMinMax.Checked Then
                    ' When the range crosses the year end, the window is the tail of the series
                    ' from 24 hours before the start plus its head up to the end index. Take stops
                    ' at the end of the array, so the oversized count is harmless.
                    If DtpIni.Value.Year < DtpFin.Value.Year Then
                        'CASOeccezionale
                        Dim lst As New List(Of Double)
                        lst.AddRange(val.Skip(ZenvozoUtil.DataToOra(DtpIni.Value) - 24).Take(8760 - ZenvozoUtil.DataToOra(DtpIni.Value) + 24 + 1))
                        lst.AddRange(val.Take(ZenvozoUtil.DataToOra(DtpFin.Value)))

                        Vmin = lst.Min
                        Vmax = lst.Max
                    Else
                        ' The window starts 24 entries before the start index and takes fin − ini
                        ' + 25 entries. For example, ini 100 and fin 147 give Skip(76).Take(72).
                        Vmin = val.Skip(ZenvozoUtil.DataToOra(DtpIni.Value) - 24).Take(ZenvozoUtil.DataToOra(DtpFin.Value) - ZenvozoUtil.DataToOra(DtpIni.Value) + 24 + 1).Min
                        Vmax = val.Skip(ZenvozoUtil.DataToOra(DtpIni.Value) - 24).Take(ZenvozoUtil.DataToOra(DtpFin.Value) - ZenvozoUtil.DataToOra(DtpIni.Value) + 24 + 1).Max
                    End If
                    ' Showing the computed bounds keeps the read-only boxes in step with the
                    ' colour scale in use.
                    TxtMin.Text = Vmin.ToString("0.0")
                    TxtMax.Text = Vmax.ToString("0.0")
                End If

                'Test utilizzando i valori di immissione dell'utente
                DisegnaMappa(ChrMappa, DtpIni.Value, DtpFin.Value, Vmin, Vmax, val, Bzero, Binv)
        End Select
    End Sub

    Private Sub TxtMinMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMin.KeyPress, TxtMax.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtMin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMin.KeyUp
        ' Val reads only a leading numeric part, so a partial entry like "-" gives 0. The map
        ' redraws on every key.
        Vmin = Val(ZenvozoUtil.VirgPunto(TxtMin.Text))
        VisualizzaMappa()
    End Sub

    Private Sub TxtMax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtMax.KeyUp
        Vmax = Val(ZenvozoUtil.VirgPunto(TxtMax.Text))
        VisualizzaMappa()
    End Sub

    Private Sub ChrMappa_Paint(sender As Object, e As PaintEventArgs) Handles ChrMappa.Paint
        If Not ChrMappa.Series.Any Then Exit Sub

        Dim chartArea As ChartArea = ChrMappa.ChartAreas(0)

        ' One cell spans one day in X and one unit (one hour) in Y. The Y difference is taken
        ' bottom-minus-top, so it stays positive on the upward axis.
        Dim cellWidth As Single = CSng(chartArea.AxisX.ValueToPixelPosition(DtpIni.Value.AddDays(1).ToOADate()) - chartArea.AxisX.ValueToPixelPosition(DtpIni.Value.ToOADate()))
        Dim cellHeight = CSng(chartArea.AxisY.ValueToPixelPosition(0) - chartArea.AxisY.ValueToPixelPosition(1))

        For Each dp As DataPoint In ChrMappa.Series(0).Points
            Dim date1 = DateTime.FromOADate(dp.XValue)

            ' Points sit at the centre of their cell (day + 0.5, hour + 0.5), so half a cell is
            ' subtracted from X and added to Y to get the top-left corner. A point at Y 13.5 fills
            ' hours 13 to 14.
            Dim x_s As Double = date1.AddDays(-0.5).ToOADate()
            Dim y_s As Double = dp.YValues(0) + 0.5
            Dim x As Single = CSng(chartArea.AxisX.ValueToPixelPosition(x_s))
            Dim y As Single = CSng(chartArea.AxisY.ValueToPixelPosition(y_s))

            Using pennello As New SolidBrush(dp.Color)
                e.Graphics.FillRectangle(pennello, x, y, cellWidth, cellHeight)
            End Using
        Next

    End Sub

    Private Sub ChrMappa_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrMappa.MouseMove
        Dim hit As HitTestResult = ChrMappa.HitTest(e.X, e.Y)

        If hit.ChartElementType = ChartElementType.DataPoint Then
            Dim dp As DataPoint = ChrMappa.Series(0).Points(hit.PointIndex)

            ' This undoes the same half-cell centring: X at day D + 0.5 and Y 13.5 show as D and
            ' 13:00.
            Dim giorno = DateTime.FromOADate(dp.XValue).AddDays(-0.5)
            Dim ora = dp.YValues(0) - 0.5

            ' The raw value comes from the point's Tag, which must hold something CDbl can
            ' convert.
            Dim val As Double = CDbl(dp.Tag)

            tooltipColor = dp.Color
            tooltipText = $"Giorno: {giorno.ToString("dd/MM")} {ora.ToString("00")}:00{vbCrLf}Valore: {val.ToString("0.0")}"
            TtpGrafico.Show(tooltipText, ChrMappa, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(ChrMappa)

        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()

        ' The text is centred inside a rectangle inset 5 px. Together with the 10 px added in
        ' Popup, this leaves room for the 5 px coloured border.
        Dim rectangle As Rectangle = New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)

        Dim s As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim x = rectangle.Left + (rectangle.Width - s.Width) / 2.0F
        Dim y = rectangle.Top + (rectangle.Height - s.Height) / 2.0F

        e.Graphics.DrawString(tooltipText, e.Font,
        System.Drawing.Brushes.Black, x, y)

        'And the border with full color
        Using bordo As New Pen(tooltipColor) With {.Width = 5}
            ' The border uses the hovered point's colour, so the tooltip is keyed to the cell.
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0,
            e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using

        e.DrawBorder()

    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' This enlarges the tooltip so the text clears the thick border drawn in TtpGrafico_Draw.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub
End Class
