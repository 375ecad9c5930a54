' Plots an energy-signature chart for the selected date range, power bounds and zones, and redraws
' it whenever any of these change. The constructor sets up the legend and the two fixed series,
' seeds the bounds from the first zone, and lists the zones in the tree. VisualizzaFirma draws the
' base area, removes every series after the first two, and adds one series per checked zone.
' Hovering over a chart point fills tooltipColor and tooltipText, which the owner-drawn tooltip
' then reads.
Imports it.anit.base
Imports item = System.Windows.Forms.DataVisualization.Charting

Public Class FrmFirma

    ''' <summary>
    ''' Holds one flag per zone, sized once at construction; the flags share their index with both
    ''' the tree nodes and Prog.edif.zone, because the nodes are added in the same order.
    ''' </summary>
    Private bZo(Prog.edif.zone.Count - 1) As Boolean
    Private PhiMin As Double
    Private PhiMax As Double
    Private tooltipColor As Color = Color.Black 'colore della serie puntata nel grafico
    Private tooltipText As String = String.Empty 'testo in evidenza all'interno del grafico poggiato

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)

        With ChrFirma
            .Legends.Clear()
            .Legends.Add(New item.Legend With {.Docking = item.Docking.Top, .LegendStyle = item.LegendStyle.Row})

            .Series.Clear()
            AnitGraf.AddSerie(ChrFirma, "serieTprog", Color.Green, 2, item.ChartDashStyle.Dash, True)
            .Series("serieTprog").LegendText = "Temperatura di progetto"
            AnitGraf.AddSerie(ChrFirma, "serieT", Color.Black, 1, item.ChartDashStyle.Solid, True)
            .Series("serieT").LegendText = "Regressione lineare"

        End With
        ' Both bounds come from zone 0 only, so at least one zone must exist here.
        PhiMin = Prog.edif.zone(0).PhiPnC.ValDef
        PhiMax = Prog.edif.zone(0).PhiPnH.ValDef
        ' The text boxes show the stored values divided by 1000, for example 12500 appears as
        ' "12.500".
        TxtPhiMin.Text = (PhiMin / 1000).ToString("0.000")
        TxtPhiMax.Text = (PhiMax / 1000).ToString("0.000")

        TrvZone.Nodes.Clear()
        For I = 0 To Prog.edif.zone.Count - 1
            TrvZone.Nodes.Add(Prog.edif.zone(I).Descr)
        Next

    End Sub

    Private Sub TxtPhiMax_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TxtPhiMin_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        VisualizzaFirma()
    End Sub
    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        VisualizzaFirma()
    End Sub
    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles RbtUte.CheckedChanged
        ' Dates are editable only in the user mode; the other radio buttons assign preset dates,
        ' which raise ValueChanged and so redraw the chart.
        DtpIni.Enabled = RbtUte.Checked
        DtpFin.Enabled = RbtUte.Checked
    End Sub
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)

        End If
    End Sub
    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' The heating period depends on the climate zone Zc of the current climate data.
            DtpIni.Value = AnitStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Ini
            DtpFin.Value = AnitStringhe.periodiRiscaldamento(Prog.climaOra.Zc).Fin
        End If
    End Sub
    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            DtpIni.Value = New Date(2015, 1, 1)
            DtpFin.Value = New Date(2015, 12, 31)
        End If

    End Sub

    Private Sub TxtPhiMin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPhiMin.KeyUp
        ' The input is scaled back by 1000, so "3.5" stores 3500; Val stops at the first character
        ' it cannot read and returns 0 for empty text.
        PhiMin = Val(AnitUtil.VirgPunto(TxtPhiMin.Text)) * 1000
        VisualizzaFirma()
    End Sub

    Private Sub TxtPhiMax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPhiMax.KeyUp
        PhiMax = Val(AnitUtil.VirgPunto(TxtPhiMax.Text)) * 1000
        VisualizzaFirma()

    End Sub


    Private Sub TrvZone_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TrvZone.AfterCheck
        ' The node index is used as the zone index because the tree and the zone list share the
        ' same order.
        bZo(e.Node.Index) = e.Node.Checked
        'è necessario differenziare i colori dei testi per facilitare l'identificazione delle zone che verranno 
        'rappresentate nel grafico in caso di presenza di più zone
        e.Node.ForeColor = If(e.Node.Checked, ColZona(e.Node.Index), Color.Black)
        VisualizzaFirma()
    End Sub

    Private Sub VisualizzaFirma()
        ' When the start date is after the end date, nothing is redrawn and the previous chart
        ' stays visible.
        If DtpIni.Value <= DtpFin.Value Then

            DisegnaAreaFirma(ChrFirma, DtpIni.Value, DtpFin.Value, PhiMin, PhiMax)
            ' Skip(2) keeps the design-temperature and regression series; ToList copies the rest
            ' first, so removing them does not change the collection while it is being enumerated.
            ChrFirma.Series.Skip(2).ToList.ForEach(Sub(s) ChrFirma.Series.Remove(s))


            If Not bZo Is Nothing Then
                ' The indexed Where overload keeps each zone aligned with its flag in bZo.
                For Each jz As ClsZonaDina In Prog.edif.zone.Where(Function(z, i) bZo(i)).ToList
                    ' IndexOf returns the zone's original position, so the curve gets the same
                    ' ColZona color as its tree node text.
                    DisegnaFirma(ChrFirma, DtpIni.Value, DtpFin.Value, Prog.climaOra.TeOra, jz.PhiDel, ColZona(Prog.edif.zone.IndexOf(jz)))
                Next
            End If
        End If
    End Sub

    Private Sub ChrFirma_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrFirma.MouseMove
        Dim result As item.HitTestResult = Me.ChrFirma.HitTest(e.X, e.Y)

        If result.ChartElementType = item.ChartElementType.DataPoint Then
            Dim srs As item.Series = result.Series
            Dim pt As item.DataPoint = srs.Points(result.PointIndex)

            Dim x As Double = pt.XValue
            Dim y As Double = pt.YValues(0)

            tooltipColor = srs.Color
            ' The green color is how the design-temperature series is recognised, so those points
            ' show only their x value.
            If tooltipColor = Color.Green Then
                tooltipText = $"Tprog: {x.ToString("0.0")} °C"
            Else
                tooltipText = $"Valore x: {x.ToString("0.0")} °C{vbCrLf}Valore y: {y.ToString("0")} W"
            End If
            ' The 15-pixel offset keeps the tooltip from sitting under the cursor.
            Me.TtpGrafico.Show(tooltipText, Me.ChrFirma, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(Me.ChrFirma)
        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()

        ' The text is centred inside an area inset by 5 pixels on each side, which matches the 10
        ' pixels added in Popup.
        Dim drawR As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim strSize As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim X As Single = drawR.Left + ((drawR.Width - strSize.Width) / 2)
        Dim Y As Single = drawR.Top + ((drawR.Height - strSize.Height) / 2)

        'Add the text
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, X, Y)

        'Add a colored and thicker border
        Dim bPen As New Pen(tooltipColor) With {.Width = 5}
        ' A 5-pixel border in the hovered series' color ties the tooltip to its curve.
        e.Graphics.DrawRectangle(bPen,
                                  New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        bPen.Dispose()

        e.DrawBorder()

    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Adds 10 pixels to each dimension to leave room for the thick border around the text.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub

End Class
