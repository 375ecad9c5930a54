' Shows a thermal-comfort chart and a per-zone summary table for a chosen period and comfort
' category. The constructor builds three base chart series and one grid row per building zone. The
' period radio buttons, the date pickers, the category combo and the Tmin/Tmax boxes all lead to
' VisualizzaComfort. It redraws the comfort area, replaces the per-zone series with those of the
' checked zones, then refreshes the table through ScriviComfort. The bZo flags link the grid
' checkboxes to the drawing loop.
Imports it.anit.base

Public Class FrmComfort
    ''' <summary>
    ''' One flag per zone, sized from the zone count when the form is created. All flags start
    ''' False, so no zone is drawn until its checkbox is ticked. Index i matches grid row i and zone
    ''' i.
    ''' </summary>
    Private bZo(Prog.edif.zone.Count - 1) As Boolean

    ''' <summary>
    ''' Start as the lowest and highest hourly outdoor temperature in TeOra. Later they hold
    ''' whatever is typed in the two text boxes.
    ''' </summary>
    Private Tmin, Tmax As Double

    Public Sub New()
        InitializeComponent()

        modCom.Inizializza(Me)

        With ChrComfort
            .Legends.Clear()
            ' The legend is docked at the top and laid out in a single row.
            .Legends.Add(New System.Windows.Forms.DataVisualization.Charting.Legend() With {.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top, .LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row})
            .Series.Clear()
            ' These three series must be added first and stay first, because VisualizzaComfort
            ' keeps the first three and removes every later series before drawing the zones.
            AnitGraf.AddSerie(ChrComfort, "serieTeOra", Color.Green, 2, System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid, True)
            'serie aggiuntive per evidenziare i limiti di comfort
            AnitGraf.AddSerie(ChrComfort, "serieTeOraP", Color.Green, 1, System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid, False)
            AnitGraf.AddSerie(ChrComfort, "serieTeOraM", Color.Green, 1, System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid, False)
            .Series("serieTeOra").LegendText = "Temperatura di comfort secondo UNI EN 16798-1"
        End With

        Tmin = Prog.climaOra.TeOra.Min
        Tmax = Prog.climaOra.TeOra.Max
        TxtTminCom.Text = Tmin.ToString("0.0")
        TxtTmaxCom.Text = Tmax.ToString("0.0")

        'creo la tabella per le zone dell'edificio
        GrdComfort.Rows.Clear()
        If Prog.edif.zone.Any Then
            ' Adds as many empty rows as there are zones. Column 0 then holds the visibility
            ' checkbox and column 1 the zone description.
            GrdComfort.Rows.Add(Prog.edif.zone.Count)
            'inizializzo la tabella con le info generali delle zone termiche
            For i As Integer = 0 To Prog.edif.zone.Count - 1
                GrdComfort.Rows(i).HeaderCell.Value = (i + 1).ToString
                GrdComfort.Rows(i).Cells(0).Value = bZo(i)
                GrdComfort.Rows(i).Cells(1).Value = Prog.edif.zone(i).Descr
            Next
        End If
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        VisualizzaComfort()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        VisualizzaComfort()
    End Sub

    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        ' The pickers are editable only for the user-defined period. The preset buttons still set
        ' their values in code.
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub

    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            ' Each assignment fires ValueChanged and redraws. Going from the whole year to summer,
            ' Ini first becomes 21 Jun with Fin still 31 Dec, which is drawn. Fin then becomes 20
            ' Sep and is drawn again.
            DtpIni.Value = New DateTime(2015, 6, 21)
            DtpFin.Value = New DateTime(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' The heating period is looked up by the climate zone Zc.
            DtpIni.Value = AnitStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Ini
            DtpFin.Value = AnitStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Fin
        End If
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            ' A range set the other way round for a moment is ignored by the Ini <= Fin check in
            ' VisualizzaComfort.
            DtpIni.Value = New DateTime(2015, 1, 1)
            DtpFin.Value = New DateTime(2015, 12, 31)
        End If
    End Sub

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCat.SelectedIndexChanged
        VisualizzaComfort()
    End Sub

    Private Sub TxtTminCom_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTminCom.KeyUp
        ' Val reads the leading number of the text and returns 0 when there is none, so an empty
        ' box gives a limit of 0. The chart redraws on every key release.
        Tmin = Val(AnitUtil.VirgPunto(TxtTminCom.Text))
        VisualizzaComfort()
    End Sub

    Private Sub TxtTmaxCom_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTmaxCom.KeyUp
        Tmax = Val(AnitUtil.VirgPunto(TxtTmaxCom.Text))
        VisualizzaComfort()
    End Sub

    Private Sub VisualizzaComfort()
        ' A reversed range draws nothing and leaves the previous chart on screen.
        If DtpIni.Value <= DtpFin.Value Then
            DisegnaAreaComfort(ChrComfort, DtpIni.Value, DtpFin.Value, Tmin, Tmax, CboCat.SelectedIndex)
            ' The series are copied to a list first, so removing them does not change the
            ' collection being enumerated.
            ChrComfort.Series.ToList.Skip(3).ToList.ForEach(Sub(s) ChrComfort.Series.Remove(s))
            If bZo IsNot Nothing Then
                ' The indexed Where overload keeps the zones whose flag is set. IndexOf then
                ' recovers each zone's position to pick its colour.
                For Each z In Prog.edif.zone.Where(Function(zn, i) bZo(i)).ToList
                    DisegnaComfort(ChrComfort, DtpIni.Value, DtpFin.Value, Prog.climaOra.TeRm, z.ThetaOp, z.PhiDel, ColZona(Prog.edif.zone.IndexOf(z)))
                Next
                ' The table is refreshed even when no zone is checked, and it covers every zone
                ' whatever its checkbox says.
                ScriviComfort()
            End If
        End If
    End Sub

    Private Sub ScriviComfort()
        ' A nonzero row count counts as True, so a form with no zones skips the table.
        If GrdComfort.Rows.Count Then
            For i As Integer = 0 To Prog.edif.zone.Count - 1
                Dim c As ClsComfort = Prog.edif.zone(i).Comfort
                ' Each zone's comfort object is recomputed for the current period, ThetaOp and
                ' category before its counters are read.
                c.Calcola(DtpIni.Value, DtpFin.Value, Prog.edif.zone(i).ThetaOp, CboCat.SelectedIndex)
                With GrdComfort.Rows(i)
                    Dim ore As Double
                    ' With no hours in the period, this skips the percentages. Cells 3 to 6 are
                    ' reset without percentages.
                    If c.OreTot = 0 Then
                        .Cells(2).Value = "0/0"
                        .Cells(3).Value = "0/0"
                        .Cells(4).Value = c.DTfreddo
                        .Cells(5).Value = "0/0"
                        .Cells(6).Value = c.DTcaldo
                    Else
                        ' For example, OreCom 300 and OreTot 400 give 75.0, written as "300/400
                        ' (75.0%)".
                        ore = 100 * c.OreCom / c.OreTot
                        .Cells(2).Value = String.Format("{0}/{1} ({2}%)", c.OreCom.ToString, c.OreTot.ToString, ore.ToString("0.0"))
                        ore = 100 * c.OreFreddo / c.OreTot
                        .Cells(3).Value = String.Format("{0}/{1} ({2}%)", c.OreFreddo.ToString, c.OreTot.ToString, ore.ToString("0.0"))
                        .Cells(4).Value = c.DTfreddo
                        ore = 100 * c.OreCaldo / c.OreTot
                        .Cells(5).Value = String.Format("{0}/{1} ({2}%)", c.OreCaldo.ToString, c.OreTot.ToString, ore.ToString("0.0"))
                        .Cells(6).Value = c.DTcaldo
                    End If
                End With
            Next
            ' Clears the current cell so that no cell stays highlighted after the refresh.
            GrdComfort.CurrentCell = Nothing
        End If
    End Sub

    Private Sub GrdComfort_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles GrdComfort.CurrentCellDirtyStateChanged
        If GrdComfort.IsCurrentCellDirty Then
            ' Commits the checkbox at once, so CellValueChanged fires on the click rather than
            ' only when the cell loses focus.
            GrdComfort.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    'trasform i clik sulle checkbox in trasprenzae/o visibilità 
    Private Sub GrdComfort_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GrdComfort.CellValueChanged
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 0 Then
            Dim trasp As Boolean = Convert.ToBoolean(GrdComfort.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            bZo(e.RowIndex) = trasp
            ' A checked zone shows its description in the same colour as its chart series.
            GrdComfort.Rows(e.RowIndex).Cells(1).Style.ForeColor = If(trasp, ColZona(e.RowIndex), Color.Black)
            VisualizzaComfort()
        End If
    End Sub

    ''' <summary>
    ''' These are set by MouseMove and read by the owner-drawn Draw handler.
    ''' </summary>
    Private tooltipColor As Color = Color.Black
    Private tooltipText As String = String.Empty

    ''' <summary>
    ''' tooltip 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ChrComfort_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrComfort.MouseMove
        'The DV chart control has a HitTest
        'method that returns a HitTestResult object
        '
        'When the .ChartElementType = Datapoint, then
        'the tooltip text is set to the .YValue of the
        'datapoint being hovered.
        Dim ht As System.Windows.Forms.DataVisualization.Charting.HitTestResult = ChrComfort.HitTest(e.X, e.Y)
        ' Only a hit on a data point shows the tooltip. Anything else hides it.
        If ht.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
            Dim serie As System.Windows.Forms.DataVisualization.Charting.Series = ht.Series
            Dim dp As System.Windows.Forms.DataVisualization.Charting.DataPoint = serie.Points(ht.PointIndex)
            Dim xVAlue As Double = dp.XValue
            Dim yVAlue As Double = dp.YValues(0)
            Me.tooltipColor = serie.Color
            ' Both axes are labelled °C, the x value and the series value of the point.
            Me.tooltipText = String.Format("Valore x: {0} °C{1}Valore y: {2} °C", xVAlue.ToString("0.0"), vbNewLine, yVAlue.ToString("0.0"))
            ' The 15-pixel offset keeps the tooltip clear of the cursor.
            TtpGrafico.Show(tooltipText, ChrComfort, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(ChrComfort)
        End If
    End Sub

    ''' <summary>
    ''' disegna il bordo del tooltip
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()
        'Imposto margine per la grandezza del tooltip
        Dim rect As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim mis As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        'Qui ottengo le coordinate x e y in cui sarà inscritto il testo
        Dim x As Single = rect.Left + (rect.Width - mis.Width) / 2
        Dim y As Single = rect.Top + (rect.Height - mis.Height) / 2
        e.Graphics.DrawString(Me.tooltipText, e.Font, Brushes.Black, x, y)
        ' A 5-pixel frame in the hovered series' colour marks which series the value belongs to.
        Using p As New Pen(Me.tooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(p, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        'Altra buona pratica è disegnare il bordo del tooltip
        e.DrawBorder()
    End Sub
    ''' <summary>
    ''' setta le dimensioni del tooltip
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Adds 10 pixels to each dimension to make room for the inset and the thick frame.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub

End Class
