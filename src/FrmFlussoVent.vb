' Edits one ventilation airflow object, held in flu: its description, default flow, air origin and
' list of hourly profiles, and charts the resulting values over a chosen date range. Each
' activation replaces flu with a clone, fills the controls through Carica and redraws through
' VisualizzaVent. Text-box and grid edits write straight into flu; profile changes call CalcVal
' before redrawing. Flows are stored divided by 3600 relative to the m³/ora shown, so every
' display multiplies by 3600 and every input divides by it.
Imports it.zenvozo.base
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmFlussoVent
    ''' <summary>
    ''' Position of the zone being edited, counted from 1, since the air-origin list leaves out the
    ''' zone where i + 1 equals it and the index mapping shifts around it.
    ''' </summary>
    Public indZona As Integer
    Public flu As ClsVent = New ClsVent(Nothing)
    ''' <summary>
    ''' Built in ChrVent_MouseMove and drawn by TtpGrafico_Draw, which draws this field rather than
    ''' e.ToolTipText.
    ''' </summary>
    Dim tooltipText As String = String.Empty
    Sub New()
        InitializeComponent()
        ColForm(Me, My.Resources.icaro, applCol)

        ' Configura grafico
        With ChrVent
            ' One legend docked at the top, laid out as a single row.
            .Legends.Clear()
            .Legends.Add(
            New DataVisualization.Charting.Legend() With {
              .Docking = DataVisualization.Charting.Docking.Top,
              .LegendStyle = DataVisualization.Charting.LegendStyle.Row})

            .Series.Clear()
            ' VisualizzaVent looks this series up by the name "serieVent", so both places must use
            ' the same name.
            AddSerie(ChrVent, "serieVent", Color.Blue, 1, ChartDashStyle.Solid, True)
            .Series("serieVent").LegendText = "Profilo flusso d'aria"
        End With
    End Sub

    Private Sub FrmFlussoVent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated can fire more than once, so cloning the current object keeps earlier edits
        ' while the controls are refilled from it.
        flu = flu.Clone
        Carica()
        VisualizzaVent()
    End Sub
    Private Sub Carica()
        TxtDescr.Text = flu.Descr
        TxtFluDef.Text = (flu.ValDef * 3600).ToString("0.0")
        ' Clearing the selection first makes the SelectedIndexChanged handler only hide the
        ' panels, so the list can be rebuilt without writing a half-mapped value into flu.
        CboProvAria.SelectedIndex = -1
        With CboProvAria.Items
            .Clear()
            .Add("Esterno")
            For i = 0 To Prog.edif.zone.Count - 1
                If i + 1 <> indZona Then
                    .Add("Zona " & Prog.edif.zone(i).Descr)
                End If
            Next
            .Add("Sistema di pre-riscaldamento/pre-raffrescamento")
        End With

        ' Maps TipoThetaSup (0 outside, zone number, -1 system) to a list index, skipping the
        ' current zone: with 3 zones and indZona 2, zone 3 becomes index 2 and -1 becomes the last
        ' item.
        Select Case flu.TipoThetaSup
            Case 0 To indZona - 1
                CboProvAria.SelectedIndex = flu.TipoThetaSup
            Case indZona + 1 To Prog.edif.zone.Count()
                CboProvAria.SelectedIndex = flu.TipoThetaSup - 1
            Case -1
                ' Set before the index because selecting the system item makes the change handler
                ' read ThetaSup back from this box.
                TxtThetaSup.Text = flu.ThetaSup.ToString
                CboProvAria.SelectedIndex = CboProvAria.Items.Count - 1
        End Select

        GrdProfili.Rows.Clear()
        If flu.Profili.Any() Then
            ' Rows are added first so that each profile can write its own row at its list index;
            ' grid rows and list entries stay index-aligned.
            GrdProfili.Rows.Add(flu.Profili.Count)
            For Each prof In flu.Profili
                prof.ScriviRiga(GrdProfili, flu.Profili.IndexOf(prof), 2)
            Next
            ' Leaves the grid with no selected cell after filling.
            GrdProfili.CurrentCell = Nothing
        End If

    End Sub
    Private Sub TxtFluDef_KeyUp(sender As Object, e As EventArgs) Handles TxtFluDef.KeyUp
        ' Val yields 0 for text it cannot read; typing 360 stores 0.1. No CalcVal here, but the
        ' chart's upper bound uses ValDef.
        flu.ValDef = Val(ZenvozoUtil.VirgPunto(TxtFluDef.Text.ToString)) / 3600
        VisualizzaVent()
    End Sub
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click
        FrmProfilo.profilo = New ClsProfiloOrario
        FrmProfilo.Tipo = 2
        If FrmProfilo.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim prof As ClsProfiloOrario = FrmProfilo.profilo
            flu.Profili.Add(prof)
            ' Values are recomputed from the profile list before the new row is written and the
            ' chart is redrawn.
            flu.CalcVal()
            GrdProfili.Rows.Add()
            prof.ScriviRiga(GrdProfili, flu.Profili.Count - 1, 2)
            VisualizzaVent()
        End If
    End Sub

    Private Sub TxtAppInt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFluDef.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub GrdProfili_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdProfili.CellClick
        ' Header clicks and the data columns 0 to 6 are ignored; only the action columns 7, 8 and
        ' 9 respond.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 7 Then Exit Sub

        Select Case e.ColumnIndex

            Case 7  ' edita
                With FrmProfilo
                    .Tipo = 2
                    .profilo = flu.Profili(e.RowIndex)
                    If .ShowDialog() = DialogResult.OK Then
                        flu.Profili(e.RowIndex) = .profilo
                        flu.Profili(e.RowIndex).ScriviRiga(GrdProfili, e.RowIndex, 2)
                    Else
                        ' Cancelling the editor leaves the profiles unchanged, so recalculation
                        ' and redraw are skipped.
                        Exit Sub
                    End If
                End With

            Case 8  ' duplica
                ' The copy goes to the end of the list, so its grid row is appended and written at
                ' index Count - 1.
                flu.Profili.Add(flu.Profili(e.RowIndex).Clone)
                GrdProfili.Rows.Add()
                flu.Profili.Last.ScriviRiga(GrdProfili, flu.Profili.Count - 1, 2)

            Case 9  ' elimina
                If MessageBox.Show(String.Format("Eliminare il profilo '{0}'?",
                                      flu.Profili(e.RowIndex).descr), "Elimina",
                                      MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' Removing the same index from both the list and the grid keeps them aligned
                    ' for later row clicks.
                    flu.Profili.RemoveAt(e.RowIndex)
                    GrdProfili.Rows.RemoveAt(e.RowIndex)
                Else
                    Exit Sub
                End If

        End Select
        ' Reached only after an edit, duplication or deletion has really changed the list.
        flu.CalcVal()
        VisualizzaVent()

    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        VisualizzaVent()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        VisualizzaVent()
    End Sub

    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged

        DtpIni.Enabled = True
        DtpFin.Enabled = True


    End Sub

    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged

        DtpIni.Enabled = False
        DtpFin.Enabled = False
        ' Fixed summer range; setting the pickers raises ValueChanged, which redraws the chart.
        DtpIni.Value = New Date(2015, 6, 21)
        DtpFin.Value = New Date(2015, 9, 20)


    End Sub
    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged

        DtpIni.Enabled = False
        DtpFin.Enabled = False
        ' Heating period is taken from the climate zone Zc of the current climate data.
        DtpIni.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
        DtpFin.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin

    End Sub
    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged

        DtpIni.Enabled = False
        DtpFin.Enabled = False
        DtpIni.Value = New Date(2015, 1, 1)
        DtpFin.Value = New Date(2015, 12, 31)

    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.Close()
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        Me.Close()
        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub CboProvAria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProvAria.SelectedIndexChanged
        PnlThetaSup.Visible = False
        LblInfo.Visible = False
        If CboProvAria.SelectedIndex >= 0 Then
            ' List index back to TipoThetaSup: with indZona 2 and 3 zones, index 2 becomes zone 3,
            ' and index 3 exceeds the zone count and becomes -1 (system).
            flu.TipoThetaSup = CboProvAria.SelectedIndex
            If flu.TipoThetaSup >= indZona Then
                flu.TipoThetaSup += 1
            End If
            If flu.TipoThetaSup > Prog.edif.zone.Count() Then
                flu.TipoThetaSup = -1     ' provenienza da sistema
                PnlThetaSup.Visible = True
                ' With the system as origin, the supply temperature comes from the text box, which
                ' Carica filled before selecting.
                flu.ThetaSup = Val(ZenvozoUtil.VirgPunto(TxtThetaSup.Text)) ' temperatura dell'aria di provenienza
            ElseIf flu.TipoThetaSup > 0 Then    ' provenienza da altra zona
                ' Index 0 (outside air) shows neither the panel nor the info label.
                LblInfo.Visible = True
            End If
        End If
    End Sub

    Private Sub TxtThetaSup_KeyUp(sender As Object, e As EventArgs) Handles TxtThetaSup.KeyUp
        flu.ThetaSup = Val(ZenvozoUtil.VirgPunto(TxtThetaSup.Text))
    End Sub
    Private Sub TxtDescr_KeyUp(sender As Object, e As EventArgs) Handles TxtDescr.KeyUp
        flu.Descr = TxtDescr.Text
    End Sub

    Private Sub VisualizzaVent()
        ' The y-range runs from the smallest value up to the larger of ValDef and the largest
        ' value, both converted to m³/ora.
        DisegnaArea(ChrVent, DtpIni.Value, DtpFin.Value, flu.Valori.Min * 3600, Math.Max(flu.ValDef, flu.Valori.Max) * 3600, "m³/ora")
        Try
            With ChrVent.Series
                ' The factor 3600 scales the stored values to m³/ora for the plot.
                DisegnaVett(.Item("serieVent"), DtpIni.Value, DtpFin.Value, flu.Valori, 3600)
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtThetaSup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtThetaSup.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click
        ' carica opzioni ventilazione
        FrmArchProfili.CboTipo.SelectedIndex = 2
        If FrmArchProfili.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A profile loaded from the archive keeps the air-origin settings already chosen in
            ' this form.
            flu = New ClsVent(FrmArchProfili.profilo) With {
                .TipoThetaSup = flu.TipoThetaSup,
                .ThetaSup = flu.ThetaSup}

            Carica()
            VisualizzaVent()
        End If

    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click
        ' Saving happens only when the description is not empty.
        If Not String.IsNullOrEmpty(flu.Descr) Then
            flu.Salva()
        End If

    End Sub


    Private Sub GrdElementi_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles GrdProfili.CellFormatting
        Dim grid As DataGridView = CType(sender, DataGridView)
        If e.RowIndex < 0 Then Return
        ' Row headers show 1-based numbers.
        grid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()

        ' Text is centred in a rectangle inset 5 pixels, matching the 10 pixels TtpGrafico_Popup
        ' adds to each dimension.
        Dim r As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)

        Dim sz As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)

        Dim ptX As Single = r.Left + (r.Width - sz.Width) / 2.0F
        Dim ptY As Single = r.Top + (r.Height - sz.Height) / 2.0F

        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, ptX, ptY)

        ' A 5-pixel blue frame is drawn around the edge of the tooltip.
        Using pn As New Pen(Color.Blue) With {.Width = 5}
            e.Graphics.DrawRectangle(pn,
                                     New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using

        e.DrawBorder()

    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)

    End Sub

    Private Sub ChrVent_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrVent.MouseMove

        ' Check selection of the markers and data points.
        Dim result As HitTestResult = ChrVent.HitTest(e.X, e.Y)

        If result.ChartElementType = ChartElementType.DataPoint Then
            Dim dp As DataPoint = result.Series.Points(result.PointIndex)
            ' Chart X values are OLE Automation dates, shown as day/month and time.
            Dim tsp As DateTime = Date.FromOADate(dp.XValue)
            Dim portata As Double = dp.YValues(0)
            tooltipText = String.Format("Giorno: {0}{1}Valore: {2} m³/ora", tsp.ToString("dd/MM HH:mm"), vbCrLf, portata.ToString("0.0"))

            ' The 15-pixel offset keeps the tooltip from appearing under the cursor.
            TtpGrafico.Show(tooltipText, ChrVent, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(ChrVent)
        End If
    End Sub

End Class
