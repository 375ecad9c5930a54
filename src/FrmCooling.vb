' Lets the user edit a building zone's cooling inputs: a temperature set point and an available
' power profile. Each has a default value and a list of profiles, shown in a grid and plotted on a
' chart over a chosen date range. On activation the form loads the zone from the project's zone
' array, and that zone object is the state every handler shares. Text boxes, the combo box, the
' grids and the dialogs write straight into it, then recompute (CalcVal) and redraw through
' VisualizzaThetaSet or VisualizzaPhi. Power is stored as a negative value in W and shown as a
' positive value in kW.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.zenvozo.base

Public Class FrmCooling

    'Indice della zona da visualizzare
    Public indZona As Integer
    ''' <summary>
    ''' Replaced on every activation by the element read from Prog.edif.zone, so the initial new
    ''' instance only matters before the first activation.
    ''' </summary>
    Private zona As New ClsZonaDina

    'Variabili per gestire le tooltip dei grafici
    Private tooltipColor As Color = Color.Black
    Private tooltipText As String = String.Empty

    ''' <summary>
    ''' Each chart gets a top legend and a single series named "serieC". The drawing code looks the
    ''' series up by that name, so both must stay in step.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ModCom.Inizializza(Me)

        'Impostazione del grafico dei set point
        With ChrThetaSet
            'DEFINISCO LA LEGENDA
            .Legends.Clear()
            .Legends.Add(New Legend() With {.Docking = Docking.Top, .LegendStyle = Charting.LegendStyle.Row})
            .Series.Clear()
            AddSerie(ChrThetaSet, "serieC", Color.Blue, 1, Charting.ChartDashStyle.Solid, True)
            .Series("serieC").LegendText = "Profilo temperatura"
        End With

        'Impostazione del grafico della potenza scambiata
        With ChrPhi
            'DEFINISCO LA LEGENDA
            .Legends.Clear()
            .Legends.Add(New Legend() With {.Docking = Docking.Top, .LegendStyle = Charting.LegendStyle.Row})
            .Series.Clear()
            AddSerie(ChrPhi, "serieC", Color.Blue, 1, Charting.ChartDashStyle.Solid, True)
            .Series("serieC").LegendText = "Profilo potenza disponibile"
        End With

    End Sub


    ''' <summary>
    ''' Runs each time the form becomes active, so the controls are reloaded from the project's zone
    ''' every time.
    ''' </summary>
    Public Sub FrmCooling_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        'Carica i dati di ingresso per la zona selezionata
        zona = Prog.edif.zone(indZona - 1) 'Per adesso associo l'indice della tab alla posizione nell'array
        ' Unchecking every button first means the matching one goes from False to True. Its
        ' CheckedChanged then fires even if it was already checked, so the visibility rules in
        ' RbtTipoAmb_CheckedChanged always run.
        GrpAmb.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = False)
        GrpAmb.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = zona.BTipoAmbC = x.TabIndex)

        'Caricamento set-point termico
        CaricaThetaSet()
        VisualizzaThetaSet()

        'Caricamento parte potenza
        CaricaPhi()
        VisualizzaPhi()

    End Sub

    Private Sub CaricaThetaSet()
        ' One decimal, e.g. 26 gives "26.0" in the current culture's format.
        TxtThetaSet.Text = zona.ThetaSetC.ValDef.ToString("0.0")
        CaricaProfilo(GrdThetaSet, zona.ThetaSetC)
    End Sub

    Private Sub CaricaPhi()
        ' Stored in W with a negative sign, e.g. -3500 W is shown as "3.500" kW.
        TxtPhit.Text = (-zona.PhiPnC.ValDef / 1000.0).ToString("0.000")
        ' Resetting to -1 first makes SelectedIndexChanged fire even when the index is unchanged,
        ' so TxtFc is rewritten. TipoEmissC is 1-based, so 0 leaves no selection.
        CboEmiss.SelectedIndex = -1
        CboEmiss.SelectedIndex = zona.TipoEmissC - 1
        TxtFc.Text = zona.FcC.ToString("0.00")
        CaricaProfilo(GrdPhi, zona.PhiPnC, 6)
    End Sub

    ''' <summary>
    ''' Clears the grid and, for a non-empty list, adds all rows in one call. Each profile then
    ''' writes its own row at its list position, and the current cell is cleared so no row appears
    ''' selected. An empty list leaves the grid empty.
    ''' </summary>
    Private Sub CaricaProfilo(grd As DataGridView, profilo As ClsProfilo, Optional tipo As Byte = 0)

        grd.Rows.Clear()
        If profilo.Profili.Any Then
            grd.Rows.Add(profilo.Profili.Count)
            For Each prof In profilo.Profili
                prof.ScriviRiga(grd, profilo.Profili.IndexOf(prof), tipo)
            Next
            grd.CurrentCell = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The typed character is replaced by whatever ZenvozoUtil.Reali returns, for all three numeric
    ''' boxes.
    ''' </summary>
    Private Sub Txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtThetaSet.KeyPress, TxtPhit.KeyPress, TxtFc.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtThetaSet_KeyUp(sender As Object, e As EventArgs) Handles TxtThetaSet.KeyUp
        ' Every key release writes the model and redraws. Val reads the leading number from the
        ' VirgPunto result and gives 0 for text that does not start with one.
        zona.ThetaSetC.ValDef = Val(ZenvozoUtil.VirgPunto(TxtThetaSet.Text))
        VisualizzaThetaSet()
    End Sub

    Private Sub TxtPhi_KeyUp(sender As Object, e As EventArgs) Handles TxtPhit.KeyUp
        ' Sign and unit are inverted back from the display, e.g. "2.5" becomes -2500 W.
        zona.PhiPnC.ValDef = -Val(ZenvozoUtil.VirgPunto(TxtPhit.Text)) * 1000 'Conversione da kW a W
        VisualizzaPhi()
    End Sub

    Private Sub CboEmiss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEmiss.SelectedIndexChanged
        ' Skips the -1 set during loading. The stored type is the index plus 1, and TxtFc then
        ' shows FcC as read after the type change.
        If CboEmiss.SelectedIndex >= 0 Then
            zona.TipoEmissC = CType(CboEmiss.SelectedIndex + 1, Byte)
            TxtFc.Text = zona.FcC.ToString("0.00")
        End If
    End Sub

    Private Sub TxtFc_KeyUp(sender As Object, e As EventArgs) Handles TxtFc.KeyUp
        ' Fc is not plotted, so no redraw follows.
        zona.FcC = Val(ZenvozoUtil.VirgPunto(TxtFc.Text))
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        'Visualizza del grafico
        VisualizzaThetaSet()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        'Visualizza del grafico
        VisualizzaThetaSet()
    End Sub

    ''' <summary>
    ''' The date pickers are editable only in the custom mode. The other buttons set fixed ranges,
    ''' and each Value change fires ValueChanged, which redraws.
    ''' </summary>
    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)
        End If
    End Sub
    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' The heating period comes from the climate zone (Zc) of the current climate, looked
            ' up in periodiRiscaldamento.
            DtpIni.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
            DtpFin.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin
        End If
    End Sub
    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            DtpIni.Value = New Date(2015, 1, 1)
            DtpFin.Value = New Date(2015, 12, 31)
        End If
    End Sub


    Private Sub DtpIniPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpIniPhi.ValueChanged
        'Visualizza del grafico
        VisualizzaPhi()

    End Sub

    Private Sub DtpFinPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpFinPhi.ValueChanged
        'Visualizza del grafico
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
            DtpIniPhi.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
            DtpFinPhi.Value = periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin
        End If
    End Sub
    Private Sub RbtAnnoPhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnnoPhi.CheckedChanged
        If rbtAnnoPhi.Checked Then
            DtpIniPhi.Value = New Date(2015, 1, 1)
            DtpFinPhi.Value = New Date(2015, 12, 31)
        End If
    End Sub


    ''' <summary>
    ''' The Y axis runs from 0 to the larger of the default and the highest profile value, e.g.
    ''' default 26 and maximum 24 give 26. The Try discards any exception from drawing the series,
    ''' leaving the area already drawn.
    ''' </summary>
    Private Sub VisualizzaThetaSet()

        'Visualizzazione risultati gráfica
        ZenvozoGraf.DisegnaArea(ChrThetaSet, DtpIni.Value, DtpFin.Value, 0, Math.Max(zona.ThetaSetC.ValDef, zona.ThetaSetC.Valori.Max), "°C")
        Try
            'Visualizzazione Serie 
            With ChrThetaSet.Series
                ZenvozoGraf.DisegnaVett(.Item("serieC"), DtpIni.Value, DtpFin.Value, zona.ThetaSetC.Valori, 1)
            End With
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Values are negative, so the axis top is the larger of the negated default and the negated
    ''' minimum, e.g. -3500 and -4000 give 4000 W. The series call passes -1 where the temperature
    ''' chart passes 1.
    ''' </summary>
    Private Sub VisualizzaPhi()

        'Visualizzazione risultati gráfica
        ZenvozoGraf.DisegnaArea(ChrPhi, DtpIniPhi.Value, DtpFinPhi.Value, 0, Math.Max(-zona.PhiPnC.ValDef, -zona.PhiPnC.Valori.Min), "W")
        Try
            'Visualizzazione Serie 
            With ChrPhi.Series
                ZenvozoGraf.DisegnaVett(.Item("serieC"), DtpIniPhi.Value, DtpFinPhi.Value, zona.PhiPnC.Valori, -1)
            End With
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Only columns 7 to 9 (edit, duplicate, delete) of data rows act. The grid Tag 3 selects the
    ''' temperature profile and anything else selects power. A cancelled dialog or a declined delete
    ''' exits before recalculating; otherwise the profile is recalculated and its chart redrawn.
    ''' </summary>
    Private Sub Grd_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdThetaSet.CellClick, GrdPhi.CellClick

        'Verifica apertura della griglia delle categorie
        If e.RowIndex < 0 OrElse e.ColumnIndex < 7 Then Exit Sub

        Dim Grd As DataGridView = CType(sender, DataGridView)
        Dim prof As ClsProfilo, tipo As Integer
        Dim controlloVisual As Action
        If CInt(Grd.Tag) = 3 Then 'tab temperatura
            prof = zona.ThetaSetC
            tipo = 3
            controlloVisual = New Action(AddressOf VisualizzaThetaSet)
        Else 'potenza
            prof = zona.PhiPnC
            tipo = 6
            controlloVisual = New Action(AddressOf VisualizzaPhi)
        End If

        Select Case e.ColumnIndex
            Case 7 'Modifica

                With FrmProfilo
                    .Tipo = CByte(tipo)
                    ' The selected profile is handed to the dialog, and on OK the dialog's profile
                    ' is stored back at the same index and its row rewritten.
                    .profilo = prof.Profili(e.RowIndex)
                    If .ShowDialog() = DialogResult.OK Then
                        prof.Profili(e.RowIndex) = .profilo
                        prof.Profili(e.RowIndex).ScriviRiga(Grd, e.RowIndex, CByte(tipo))
                    Else
                        Exit Sub 'Usciamo!!!
                    End If
                End With

            Case 8 'Duplica

                ' The copy is appended to the end of the list, and a new last grid row receives it
                ' at index Count - 1.
                prof.Profili.Add(prof.Profili(e.RowIndex).Clone)
                Grd.Rows.Add()
                prof.Profili.Last.ScriviRiga(Grd, prof.Profili.Count - 1, CByte(tipo))

            Case 9 'Elimina

                If MessageBox.Show($"Eliminare il profilo '{prof.Profili(e.RowIndex).descr}'?", "Elimina", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                    Exit Sub 'Usciamo!!!
                End If
                ' The list and the grid lose the same index, keeping row i aligned with profile i.
                prof.Profili.RemoveAt(e.RowIndex)
                Grd.Rows.RemoveAt(e.RowIndex)

        End Select

        'Rieffettua il calcolo delle variabili
        prof.CalcVal()
        controlloVisual.Invoke()

    End Sub

    ''' <summary>
    ''' The button's Tag picks the target, with 3 meaning temperature. On OK a new hourly profile is
    ''' appended and recalculated before its row is written, then the chart is redrawn.
    ''' </summary>
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click, BtnAggPhi.Click

        Dim prof As ClsProfilo, tipoAgg As Integer, tipoGrid As Integer
        Dim grd As DataGridView, controlloVisual As Action

        tipoAgg = CInt(CType(sender, Button).Tag)
        If tipoAgg = 3 Then 'Temperatura
            prof = zona.ThetaSetC
            tipoGrid = 4
            grd = GrdThetaSet
            controlloVisual = New Action(AddressOf VisualizzaThetaSet)
        Else 'Potenza
            prof = zona.PhiPnC
            tipoGrid = 6
            grd = GrdPhi
            controlloVisual = New Action(AddressOf VisualizzaPhi)
        End If

        'Se tutto ok aggiungiamo il nuovo profilo
        With FrmProfilo
            .profilo = New ClsProfiloOrario
            .Tipo = CByte(tipoGrid)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                'Aggiungiamo il profilo
                prof.Profili.Add(.profilo)
                prof.CalcVal()
                grd.Rows.Add()
                prof.Profili.Last.ScriviRiga(grd, prof.Profili.Count - 1, CByte(tipoGrid))
                controlloVisual.Invoke()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Any Tag other than 3 is mapped to category 4, which selects the archive category in CboTipo.
    ''' Setting -1 first makes the selection change fire.
    ''' </summary>
    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click, BtnApriPhi.Click

        Dim prof As ClsProfilo, tipoArch As Integer
        Dim carica As Action, controlloVisual As Action

        tipoArch = CInt(CType(sender, Button).Tag)
        If tipoArch = 3 Then 'Temperatura
            prof = zona.ThetaSetC
            tipoArch = 3
            carica = New Action(AddressOf CaricaThetaSet)
            controlloVisual = New Action(AddressOf VisualizzaThetaSet)
        Else 'Potenza
            prof = zona.PhiPnC
            tipoArch = 4
            carica = New Action(AddressOf CaricaPhi)
            controlloVisual = New Action(AddressOf VisualizzaPhi)
        End If

        FrmArchProfili.CboTipo.SelectedIndex = -1
        FrmArchProfili.CboTipo.SelectedIndex = tipoArch

        'Attivazione del form di gestione degli archivi
        If FrmArchProfili.ShowDialog = DialogResult.OK Then
            ' The whole profile object in the zone is replaced by the one chosen in the archive,
            ' so the tab is reloaded from it before redrawing.
            If tipoArch = 3 Then zona.ThetaSetC = FrmArchProfili.profilo Else zona.PhiPnC = FrmArchProfili.profilo
            'Dobbiamo caricare solo il tab
            carica.Invoke()
            controlloVisual.Invoke()
        End If

    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click, BtnSalvaPhi.Click

        Dim prof As ClsProfilo

        If CInt(CType(sender, Button).Tag) = 3 Then 'Temperatura
            prof = zona.ThetaSetC
        Else 'Potenza
            prof = zona.PhiPnC
        End If

        ' InputBox returns an empty string on Cancel, so cancelling or leaving it blank keeps the
        ' old description and saves nothing.
        Dim descr = InputBox("Descrizione", , prof.Descr)
        If Not String.IsNullOrEmpty(descr) Then
            prof.Descr = descr
            prof.Salva()
        End If

    End Sub

    Private Sub GrdElementi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles GrdThetaSet.CellFormatting, GrdPhi.CellFormatting
        Dim grd As DataGridView = CType(sender, DataGridView)

        If e.RowIndex < 0 Then Return
        ' Row headers show 1-based numbers, e.g. row 0 shows "1". They are set at each formatting
        ' pass, so numbering follows deletions.
        grd.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    ''' <summary>
    ''' The radio button's TabIndex is the environment type (0, 1 or 2) stored in BTipoAmbC.
    ''' Everything on TabTemp and TabCool is first made visible. Type 0 then hides the profile grid
    ''' and its buttons, leaving only the default value, type 2 hides TabCool, and type 1 keeps
    ''' everything shown.
    ''' </summary>
    Private Sub RbtTipoAmb_CheckedChanged(sender As Object, e As EventArgs) Handles RbtAmb0.CheckedChanged, RbtAmb1.CheckedChanged,
        RbtAmb2.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            Dim nasc() As Control
            nasc = {GrdThetaSet, BtnAgg, BtnApri, BtnSalva}
            ' TabCool is added to the list so it is restored along with the temperature controls.
            Dim tmp1 As List(Of Control) = TabTemp.Controls.OfType(Of Control).Union(New Control() {TabCool}).ToList
            tmp1.ForEach(Sub(x) x.Visible = True)
            zona.BTipoAmbC = rbt.TabIndex
            If rbt.TabIndex < 2 Then
                TxtThetaSet.Text = zona.ThetaSetC.ValDef.ToString("0.0")
            End If
            If rbt.TabIndex < 1 Then
                Dim tmp As List(Of Control) = nasc.ToList.OfType(Of Control)().ToList
                tmp.ForEach(Sub(x) x.Visible = False)
            ElseIf rbt.TabIndex > 1 Then
                'Non controllata solo mostra messaggio
                TabCool.Visible = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Hit-tests the pointer position and shows a tooltip 15 px below and to the right of a data
    ''' point. X is read as an OLE Automation date, and the unit is the Y axis title without
    ''' brackets. Units containing "W" show no decimals and others show one, e.g. 3500.4 W gives
    ''' "3500" and 25.64 °C gives "25.6".
    ''' </summary>
    Private Sub Chart_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrThetaSet.MouseMove, ChrPhi.MouseMove

        Dim grAnag As Chart = CType(sender, Chart)
        Dim result As HitTestResult = grAnag.HitTest(e.X, e.Y)
        If result.ChartElementType = ChartElementType.DataPoint Then
            Dim serie = result.Series
            Dim puntoCurva = serie.Points(result.PointIndex)
            Dim x As Date = Date.FromOADate(puntoCurva.XValue)
            Dim y As Double = puntoCurva.YValues(0)

            Dim label As String
            label = "Giorno: " & x.ToString("dd/MM HH:mm") & vbNewLine _
            & "Valore: " & If(grAnag.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "").Contains("W"), y.ToString("0"), y.ToString("0.0")) & " " & grAnag.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "")

            tooltipColor = serie.Color
            tooltipText = label
            TtpGrafico.Show(label, grAnag, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(grAnag)
        End If

    End Sub

    ''' <summary>
    ''' Owner-drawn tooltip: the text is centred inside a rectangle inset 5 px, and a 5 px frame is
    ''' drawn in the colour of the hovered series.
    ''' </summary>
    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw

        e.DrawBackground()
        Dim rect As Rectangle = New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim size = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim x As Single = rect.Left + (rect.Width - size.Width) / 2
        Dim y As Single = rect.Top + (rect.Height - size.Height) / 2
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, x, y)
        Using bordo As New Pen(tooltipColor) With {.Width = 5.0F}
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()

    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Enlarges the tooltip by 10 px each way to fit the 5 px inset and thick frame drawn in
        ' TtpGrafico_Draw.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub

End Class
