' Edits the heating data of one building zone: the environment type, a set-point temperature
' profile and an available-power profile, each shown in a grid and a chart. On every activation it
' takes the zone from Prog.edif.zone, fills the radio buttons, text boxes, combo and grids, then
' draws both charts. Text boxes write back into the zone on each key release. The grid buttons and
' the add, open and save buttons change the profile lists, call CalcVal and redraw. Temperature
' and power share handlers, told apart by the sender's Tag, where 3 means temperature and any
' other value means power.
Imports it.zenvozo.base
Imports it.zenvozo.utilita
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmHeating
    ''' <summary>
    ''' One-based zone number; the caller must set it before the form activates, because Activated
    ''' reads zone(indZona - 1), so indZona = 1 picks the first zone.
    ''' </summary>
    Public indZona As Integer
    ''' <summary>
    ''' Replaced by the project's zone on each activation; every handler below reads and writes the
    ''' zone through this field.
    ''' </summary>
    Dim zona As New ClsZonaDina

    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)

        ' Both charts get one top-docked legend and a single series named "serieH", which
        ' VisualizzaThetaSet and VisualizzaPhi later look up by that name.
        With ChrThetaSet
            .Legends.Clear()
            .Legends.Add(New DataVisualization.Charting.Legend With {
                         .Docking = DataVisualization.Charting.Docking.Top,
                         .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
            .Series.Clear()
            ChrThetaSet.AddSerie("serieH", Color.Red, 1, ChartDashStyle.Solid, True)
            .Series("serieH").LegendText = "Profilo temperatura"
        End With

        With ChrPhi
            .Legends.Clear()
            .Legends.Add(New DataVisualization.Charting.Legend With {
                         .Docking = DataVisualization.Charting.Docking.Top,
                         .LegendStyle = DataVisualization.Charting.LegendStyle.Row})
            .Series.Clear()
            ChrPhi.AddSerie("serieH", Color.Red, 1, ChartDashStyle.Solid, True)
            .Series("serieH").LegendText = "Profilo potenza disponibile"
        End With
    End Sub

    Public Sub FrmHeating_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloaded on every activation, so the form always shows the zone's current values.
        zona = Prog.edif.zone(indZona - 1)
        ' Tipo di ambiente
        GrpAmb.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = False)
        GrpAmb.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = zona.BTipoAmbH = Convert.ToByte(x.TabIndex))

        'Temperatura
        CaricaThetaSet()
        ' Values are loaded before drawing because the Visualizza methods read zona and the date
        ' pickers.
        VisualizzaThetaSet()

        'Potenza
        CaricaPhi()
        VisualizzaPhi()
    End Sub

    Private Sub CaricaThetaSet()
        TxtThetaSet.Text = zona.ThetaSetH.ValDef.ToString("0.0")
        CaricaProfilo(GrdThetaSet, zona.ThetaSetH)
    End Sub

    Private Sub CaricaPhi()
        ' Power is held in W and shown in kW with three decimals, so 12500 W appears as 12.500;
        ' TxtPhi_KeyUp multiplies by 1000 to undo this.
        TxtPhit.Text = (zona.PhiPnH.ValDef / 1000).ToString("0.000")
        ' The reset to -1 makes SelectedIndexChanged fire even when the stored index equals the
        ' current one. A TipoEmissH of 0 gives -1, which leaves the combo empty.
        CboEmiss.SelectedIndex = -1
        CboEmiss.SelectedIndex = zona.TipoEmissH - 1

        ' Written again after the combo change, whose handler also refreshes this box from FcH.
        TxtFc.Text = zona.FcH.ToString("0.00")

        CaricaProfilo(GrdPhi, zona.PhiPnH, 5)
    End Sub

    ''' <summary>
    ''' Carica i profili della zona riscaldamento nel datagridview
    ''' </summary>
    ''' <param name="grd">Datagridview di descrizione dei profili</param>
    ''' <param name="profilo">Struttura profili dove desumere le informazioni</param>
    ''' <remarks>I profili hanno delle caratteristiche differenti in funzione del tipo di zona</remarks>
    Private Sub CaricaProfilo(grd As DataGridView, profilo As ClsProfilo, Optional tipo As Byte = 0)
        ' Rows are cleared and re-added in one batch. Each profile then fills the row at its own
        ' list index, so row n always matches Profili(n). An empty list leaves the grid empty.
        grd.Rows.Clear()
        If profilo.Profili.Any Then
            grd.Rows.Add(profilo.Profili.Count)
            For Each prof In profilo.Profili
                prof.ScriviRiga(grd, profilo.Profili.IndexOf(prof), tipo)
            Next
            ' Clearing CurrentCell leaves no row shown as selected after loading.
            grd.CurrentCell = Nothing
        End If
    End Sub

    Private Sub Txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtThetaSet.KeyPress, TxtPhit.KeyPress, TxtFc.KeyPress
        ' Each typed character is replaced by what ZenvozoUtil.Reali returns for it, in all three
        ' numeric boxes.
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtThetaSet_KeyUp(sender As Object, e As EventArgs) Handles TxtThetaSet.KeyUp
        ' Val reads only a dot as the decimal separator and stops at the first character it cannot
        ' parse. Empty text gives 0, so clearing the box sets ValDef to 0 and redraws.
        zona.ThetaSetH.ValDef = Val(ZenvozoUtil.VirgPunto(TxtThetaSet.Text))
        VisualizzaThetaSet()
    End Sub

    Private Sub TxtPhi_KeyUp(sender As Object, e As EventArgs) Handles TxtPhit.KeyUp
        zona.PhiPnH.ValDef = Val(ZenvozoUtil.VirgPunto(TxtPhit.Text)) * 1000
        VisualizzaPhi()
    End Sub

    Private Sub CboEmiss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEmiss.SelectedIndexChanged
        ' An index of -1 occurs during the reset in CaricaPhi; the guard keeps TipoEmissH
        ' unchanged then. Index 0 stores TipoEmissH = 1.
        If CboEmiss.SelectedIndex >= 0 Then
            zona.TipoEmissH = CByte(CboEmiss.SelectedIndex + 1)
            TxtFc.Text = zona.FcH.ToString("0.00")
        End If
    End Sub

    Private Sub TxtFc_KeyUp(sender As Object, e As EventArgs) Handles TxtFc.KeyUp
        ' FcH is not charted, so no redraw follows.
        zona.FcH = Val(ZenvozoUtil.VirgPunto(TxtFc.Text))
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        VisualizzaThetaSet()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        VisualizzaThetaSet()
    End Sub

    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        ' The pickers can be edited only while the user-range option is checked; the other options
        ' set them in code.
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub

    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            ' Each Value assignment raises ValueChanged, so the chart redraws after each of the
            ' two assignments.
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' The heating period is looked up by the climate zone Zc of Prog.climaOra, cast to
            ' ClsClima.
            DtpIni.Value = ZenvozoStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
            DtpFin.Value = ZenvozoStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin
        End If
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            ' The whole-year option sets the range from the first to the last day of a year.
            DtpIni.Value = New Date(2015, 1, 1)
            DtpFin.Value = New Date(2015, 12, 31)
        End If
    End Sub

    ''' <summary>
    ''' These power-chart handlers mirror the temperature ones but drive DtpIniPhi, DtpFinPhi and
    ''' VisualizzaPhi.
    ''' </summary>
    Private Sub DtpIniPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpIniPhi.ValueChanged
        VisualizzaPhi()
    End Sub

    Private Sub DtpFinPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpFinPhi.ValueChanged
        VisualizzaPhi()
    End Sub

    Private Sub RbtUtePhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUtePhi.CheckedChanged
        DtpIniPhi.Enabled = rbtUtePhi.Checked
        DtpFinPhi.Enabled = rbtUtePhi.Checked
    End Sub

    Private Sub RbtEstatePhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstatePhi.CheckedChanged
        If rbtEstatePhi.Checked Then
            DtpIniPhi.Value = New Date(2015, 6, 21)
            DtpFinPhi.Value = New Date(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRiscPhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRiscPhi.CheckedChanged
        If rbtRiscPhi.Checked Then
            DtpIniPhi.Value = ZenvozoStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
            DtpFinPhi.Value = ZenvozoStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin
        End If
    End Sub

    Private Sub RbtAnnoPhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnnoPhi.CheckedChanged
        If rbtAnnoPhi.Checked Then
            DtpIniPhi.Value = New Date(2015, 1, 1)
            DtpFinPhi.Value = New Date(2015, 12, 31)
        End If
    End Sub

#Region "Grafico"

    Private Sub VisualizzaThetaSet()
        ' The Y axis runs from 0 to the larger of the default value and the highest profile value,
        ' so a default above all profile values still fits. With the empty Catch, a failure while
        ' drawing the series leaves only the drawn area.
        ZenvozoGraf.DisegnaArea(ChrThetaSet, DtpIni.Value, DtpFin.Value, 0, Math.Max(zona.ThetaSetH.ValDef, zona.ThetaSetH.Valori.Max), "°C")
        Try
            ZenvozoGraf.DisegnaVett(ChrThetaSet.Series("serieH"), DtpIni.Value, DtpFin.Value, zona.ThetaSetH.Valori, 1)
        Catch
        End Try
    End Sub

    Private Sub VisualizzaPhi()
        ' Same as VisualizzaThetaSet, with W as the unit and the power range pickers.
        ZenvozoGraf.DisegnaArea(ChrPhi, DtpIniPhi.Value, DtpFinPhi.Value, 0, Math.Max(zona.PhiPnH.ValDef, zona.PhiPnH.Valori.Max), "W")
        Try
            ZenvozoGraf.DisegnaVett(ChrPhi.Series("serieH"), DtpIniPhi.Value, DtpFinPhi.Value, zona.PhiPnH.Valori, 1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Permette di modificare un profilo
    ''' </summary>
    ''' <remarks>Bisogna intercettare l'evento click della cella a una determinta colonna, ovvero 'modifica', 'duplica' ed 'elimina'. La colonna 'descrizione' tramite una finestra popup permette
    ''' all'utente di apportare modifiche. Successivamente il datagridview viene aggiornato</remarks>
    Private Sub Grd_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdThetaSet.CellClick, GrdPhi.CellClick
        ' The header row has index -1 and is skipped. Only columns from 7 on act; per the case
        ' comments, 7, 8 and 9 are edit, duplicate and delete.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 7 Then
            Dim grd As DataGridView = sender
            Dim profilo As ClsProfilo
            Dim tipo As Integer
            Dim todo As Action
            ' The grid's Tag picks the target. For 3 it is the temperature profile with row type
            ' 3; otherwise it is the power profile with type 5.
            If CInt(grd.Tag) = 3 Then
                profilo = zona.ThetaSetH
                tipo = 3
                todo = AddressOf VisualizzaThetaSet

            Else
                profilo = zona.PhiPnH
                tipo = 5
                todo = AddressOf VisualizzaPhi
            End If
            Select Case e.ColumnIndex
                Case 7 'modifica
                    With FrmProfilo
                        .Tipo = tipo
                        .profilo = profilo.Profili(e.RowIndex)
                        ' Cancelling leaves without recomputing. On OK the returned profile is
                        ' stored back and only its row is rewritten.
                        If .ShowDialog() <> DialogResult.OK Then Exit Sub
                        profilo.Profili(e.RowIndex) = .profilo
                        profilo.Profili(e.RowIndex).ScriviRiga(grd, e.RowIndex, tipo)
                    End With
                Case 8 'duplica
                    ' The clone is appended at the end of the list and a new row is added at the
                    ' bottom, so row and list indices stay equal.
                    profilo.Profili.Add(profilo.Profili(e.RowIndex).Clone)
                    grd.Rows.Add()
                    profilo.Profili.Last.ScriviRiga(grd, profilo.Profili.Count - 1, tipo)
                Case 9 'elimina
                    If MessageBox.Show(String.Format("Eliminare il profilo '{0}'?", profilo.Profili(e.RowIndex).descr), "Elimina", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
                    ' List and grid lose the same index, which keeps them aligned.
                    profilo.Profili.RemoveAt(e.RowIndex)
                    grd.Rows.RemoveAt(e.RowIndex)
            End Select
            profilo.CalcVal()
            todo.Invoke
        End If
    End Sub

    ''' <summary>
    ''' Permette all'utente di aggiungere un profilo
    ''' </summary>
    ''' <remarks>La prima cosa che viene fatta è la creazione di un nuovo profilo di carico, la seconda richiamare finestra popup per regole generazione carco e eventuali
    ''' modifiche da parte dell'utente, la terza aggiornare la cella grafico in funzione dei valori d'uscita dalla finestra. Infine, viene aggiornato la struttura zona terminata dal
    ''' calcolo del profilo di prcarico</remarks>
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click, BtnAggPhi.Click
        Dim profilo As ClsProfilo
        Dim tipo As Integer
        Dim grd As DataGridView
        Dim todo As Action
        If CInt(CType(sender, Button).Tag) = 3 Then
            profilo = zona.ThetaSetH
            tipo = 3
            grd = GrdThetaSet
            todo = AddressOf VisualizzaThetaSet
        Else
            profilo = zona.PhiPnH
            tipo = 5
            grd = GrdPhi
            todo = AddressOf VisualizzaPhi
        End If

        ' The dialog always starts from a new empty ClsProfiloOrario.
        FrmProfilo.profilo = New ClsProfiloOrario
        FrmProfilo.Tipo = tipo
        If FrmProfilo.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The profile is added only on OK. CalcVal runs before the row is written and the
            ' chart redrawn.
            profilo.Profili.Add(FrmProfilo.profilo)
            profilo.CalcVal()
            grd.Rows.Add()
            profilo.Profili.Last.ScriviRiga(grd, profilo.Profili.Count - 1, tipo)
            todo.Invoke
        End If
    End Sub

    ''' <summary>
    ''' Permette di importare il profilo di carico
    ''' </summary>
    ''' <remarks>Perchè il profilo possa essere letto correttamente, bisogna specificare, tramite la proprietà 'tag' del dataginfview, quale profilo bisogna importare. Si procede creando una
    ''' nuova liata proveninete dal DB, successivamente bisogna aggiornare i dataginfview in funzione delle modifiche della nuova lista. Infine, vengono aggiornate le strutture dati e i
    ''' grafici visualizzati</remarks>
    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click, BtnApriPhi.Click
        Dim tipo As Integer
        Dim caric, visual As Action
        ' A Tag of 3 opens the archive on type index 3; any other Tag opens it on 4.
        If CInt(CType(sender, Button).Tag) = 3 Then
            Dim temp = zona.ThetaSetH
            tipo = 3
            caric = AddressOf CaricaThetaSet
            visual = AddressOf VisualizzaThetaSet
        Else
            Dim phi = zona.PhiPnH
            tipo = 4
            caric = AddressOf CaricaPhi
            visual = AddressOf VisualizzaPhi
        End If

        FrmArchProfili.CboTipo.SelectedIndex = -1
        ' Resetting CboTipo to -1 first makes its change event fire even if the index is already
        ' the same.
        FrmArchProfili.CboTipo.SelectedIndex = tipo
        If FrmArchProfili.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The whole profile object is replaced by the archive's choice; then the text, grid
            ' and chart are rebuilt from it.
            If tipo = 3 Then zona.ThetaSetH = FrmArchProfili.profilo Else zona.PhiPnH = FrmArchProfili.profilo
            caric.Invoke
            visual.Invoke
        End If
    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click, BtnSalvaPhi.Click
        Dim profilo As ClsProfilo

        If CInt(CType(sender, Button).Tag) = 3 Then
            profilo = zona.ThetaSetH
        Else
            profilo = zona.PhiPnH
        End If

        ' InputBox returns an empty string on Cancel and on empty input. Both stop the save and
        ' leave Descr unchanged.
        Dim descr = InputBox("Descrizione", , profilo.Descr)
        If String.IsNullOrEmpty(descr) Then Exit Sub
        profilo.Descr = descr

        profilo.Salva()
    End Sub

    Private Sub GrdElementi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles GrdThetaSet.CellFormatting, GrdPhi.CellFormatting
        ' Header cells are numbered from 1, so row 0 shows "1"; the column-header row (-1) is
        ' skipped.
        If e.RowIndex < 0 Then Return
        CType(sender, DataGridView).Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    ''' <summary>
    ''' TabIndex is the environment type code stored in BTipoAmbH. Everything is shown first, then
    ''' type 0 hides the temperature grid and its buttons, and type 2 hides TabHeat. Switching types
    ''' therefore restores any controls hidden before.
    ''' </summary>
    Private Sub RbtTipoAmb_CheckedChanged(sender As Object, e As EventArgs) Handles RbtAmb0.CheckedChanged, RbtAmb1.CheckedChanged, RbtAmb2.CheckedChanged
        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            Dim invisibili() As Control = {GrdThetaSet, BtnAgg, BtnApri, BtnSalva}
            Dim visibili = TabTemp.Controls.OfType(Of Control).ToList.Union({TabHeat}) 'Elenco di tutti i controlli da mostrare
            visibili.ToList.ForEach(Sub(x) x.Visible = True)
            zona.BTipoAmbH = Convert.ToByte(rbt.TabIndex)
            If rbt.TabIndex < 2 Then
                'La temperatura viene caricata nella text e visibile solo negli ambienti con temperatura controllata
                TxtThetaSet.Text = zona.ThetaSetH.ValDef.ToString("0.0")
            End If
            If rbt.TabIndex < 1 Then
                invisibili.ToList.OfType(Of Control).ToList.ForEach(Sub(x) x.Visible = False)
            ElseIf rbt.TabIndex > 1 Then
                TabHeat.Visible = False
            End If
        End If
    End Sub
#End Region

#Region "Tooltip"
    ''' <summary>
    ''' Shared with TtpGrafico_Draw, which paints these values rather than e.ToolTipText.
    ''' </summary>
    Dim tooltipColor As Color = Color.Black
    Dim tooltipText As String = String.Empty

    Private Sub Chart_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrThetaSet.MouseMove, ChrPhi.MouseMove
        Dim chart As Chart = sender
        Dim result As HitTestResult = chart.HitTest(e.X, e.Y)

        If result.ChartElementType = ChartElementType.DataPoint Then
            Dim series As Series = result.Series
            Dim point As DataPoint = series.Points(result.PointIndex)
            ' X values are OLE Automation dates, shown as day/month hour:minute.
            Dim x = Date.FromOADate(point.XValue).ToString("dd/MM HH:mm")
            Dim y = point.YValues(0)
            ' The unit comes from the Y axis title without brackets, e.g. "[W]" becomes "W". Units
            ' containing W get whole numbers; others get one decimal, e.g. 21.34 shows as 21.3.
            Dim unit = chart.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "")
            Dim yVal = If(unit.Contains("W"), y.ToString("0"), y.ToString("0.0"))

            ' Associa direttamente il colore al testo
            tooltipColor = series.Color
            tooltipText = $"Giorno: {x}{vbCrLf}Valore: {yVal} {unit}"

            ' Mostra il tooltip vicino al puntatore del mouse
            TtpGrafico.Show(tooltipText, chart, e.X + 15, e.Y + 15)
        Else
            ' Moving off any data point hides the tip.
            TtpGrafico.Hide(chart)
        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw

        ' Disegna lo sfondo
        e.DrawBackground()
        ' Imposta un rettangolo con margini per centrare il testo
        Dim innerBounds = New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)

        ' Misura il testo e lo centra
        Dim textSize = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        ' Centres the text inside a 5-pixel margin: with bounds 120 wide and text 80 wide, the
        ' inner width is 110 and posX = 5 + (110 - 80) / 2 = 20.
        Dim posX = innerBounds.Left + (innerBounds.Width - textSize.Width) / 2
        Dim posY = innerBounds.Top + (innerBounds.Height - textSize.Height) / 2

        ' Disegna il testo
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, posX, posY)

        ' Disegna il bordo con il colore della serie
        Using bordo As New Pen(tooltipColor) With {.Width = 5}
            ' The 5-wide pen is centred on the edge of the bounds, so the coloured border frames
            ' the tip in its series' colour.
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using

        ' Disegna il bordo standard
        e.DrawBorder()

    End Sub

    ''' <summary>
    ''' Adds 10 pixels in each direction, matching the 5-pixel margin on every side used in
    ''' TtpGrafico_Draw.
    ''' </summary>
    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Personalizza la dimensione del tooltip
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10) ' Imposta una nuova dimensione
    End Sub

#End Region
End Class
