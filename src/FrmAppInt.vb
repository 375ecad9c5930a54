' Lets the user edit the internal-load profiles of one building zone and shows the resulting
' hourly profile on a chart over a chosen period. On each activation the zone is re-read from the
' project, the profile grid is rebuilt, and the chart is redrawn. Each change to the default
' value, to the profiles or to the period goes through the zone's AppInt object, calling CalcVal
' where the profile list changes, and then redraws through VisualizzaAppInt. Grid row i always
' mirrors Profili(i), so every add, duplicate or delete touches both at the same index. A
' custom-drawn tooltip shows the time and value of the chart point under the mouse.
Option Explicit On

Imports System.Linq
Imports System.Drawing.Printing
Imports it.anit.base

''' <summary>
''' The caller must set indZona, counted from 1, before the form is activated, because the Activated
''' handler reads Prog.edif.zone(indZona - 1).
''' </summary>
Public Class FrmAppInt
    '******************************************************************************
    ' Calcolo degli apporti interni
    '******************************************************************************

    Public indZona As Integer               'indice della zona in ModIcaro.prog.edif.zone
    '------------------------------------------
    ' Variabili locali
    '------------------------------------------
    Private zona As New ClsZonaDina

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Inizializzazioni
        Inizializza(Me)
        ' Sets up one legend docked at the top, laid out in a row, and one series named
        ' "serieAppInt"; VisualizzaAppInt draws into this series by that name.
        With ChrAppInt
            .Legends.Clear()
            .Legends.Add(New System.Windows.Forms.DataVisualization.Charting.Legend With {
                                 .Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top,
                                 .LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row})
            .Series.Clear()
            AnitGraf.AddSerie(ChrAppInt, "serieAppInt", Color.Red, 1, System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid, True)
            .Series("serieAppInt").LegendText = "Profilo carichi interni"
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every activation, not only the first, so changes made to the zone while other forms
    ''' were open show up on return; the zone is taken again from the project by index.
    ''' </summary>
    Private Sub FrmAppInt_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        '------------------------------------------------
        ' Aggiorna dopo l'eventuale modifica dei profili
        '------------------------------------------------
        zona = Prog.edif.zone(indZona - 1)
        Carica()
        VisualizzaAppInt()
    End Sub
    Private Sub Carica()
        TxtAppIntDef.Text = zona.AppInt.ValDef.ToString("0")
        GrdProfili.Rows.Clear()
        If Not zona.AppInt.Profili.Any() Then Return
        ' Creates all the empty rows first, so that ScriviRiga can write each profile into the row
        ' whose index matches its position in the list.
        GrdProfili.Rows.Add(zona.AppInt.Profili.Count)
        For Each profilo As ClsProfiloOrario In zona.AppInt.Profili
            profilo.ScriviRiga(GrdProfili, zona.AppInt.Profili.IndexOf(profilo), 0)
        Next
        ' Leaves the grid with no current cell, so no row appears selected after a reload.
        GrdProfili.CurrentCell = Nothing
    End Sub

    ' Modifiche a Valori di default
    Private Sub TxtAppIntDef_KeyUp(sender As Object, e As EventArgs) Handles TxtAppIntDef.KeyUp
        ' Val reads only the leading number and gives 0 for non-numeric text, so an empty box sets
        ' the default value to 0 and the chart is redrawn on every key.
        zona.AppInt.ValDef = Val(AnitUtil.VirgPunto(TxtAppIntDef.Text))
        VisualizzaAppInt()
    End Sub
    'modifiche a pulsantiera
    '------------------------
    'NUOVO 
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click
        '--------------------------
        ' Aggiunge un nuovo profilo
        '--------------------------
        With FrmProfilo
            'Inizializza i parametri del form
            .profilo = New ClsProfiloOrario
            .Tipo = 1
            ' When the dialog is cancelled, nothing is added; on OK the profile is appended, the
            ' values are recalculated, and a new last row at index Count - 1 is filled from it.
            If .ShowDialog = DialogResult.OK Then
                Dim nuovoProfilo = .profilo
                zona.AppInt.Profili.Add(nuovoProfilo)
                zona.AppInt.CalcVal()
                GrdProfili.Rows.Add()
                nuovoProfilo.ScriviRiga(GrdProfili, zona.AppInt.Profili.Count - 1, 0)
                VisualizzaAppInt()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each typed character is passed through AnitUtil.Reali, which sets the character the box
    ''' actually receives.
    ''' </summary>
    Private Sub TxtAppIntDef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAppIntDef.KeyPress
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    '-------------------------------------
    ' Passa il click su uno dei comandi 
    ' nella griglia
    '-------------------------------------
    Private Sub GrdProfili_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdProfili.CellClick
        ' Se il click non è su uno dei comandi esce
        If e.RowIndex < 0 Then Return
        ' Only columns 7, 8 and 9 are command columns; clicks on header rows or data columns do
        ' nothing.
        If e.ColumnIndex < 7 Then Return
        Select Case e.ColumnIndex
            Case 7 'MODIFICA
                With FrmProfilo
                    'Inizializza i parametri del form
                    .Tipo = 1
                    .profilo = zona.AppInt.Profili(e.RowIndex)
                    If .ShowDialog() <> DialogResult.OK Then Return
                    ' Puts the object the dialog returns back into the list and rewrites the same
                    ' grid row.
                    zona.AppInt.Profili(e.RowIndex) = .profilo
                    zona.AppInt.Profili(e.RowIndex).ScriviRiga(GrdProfili, e.RowIndex, 0)
                End With

            Case 8 'DUPLICA
                ' The copy goes to the end of the list, not after its source, and a matching grid
                ' row is added at the end.
                zona.AppInt.Profili.Add(zona.AppInt.Profili(e.RowIndex).Clone)
                GrdProfili.Rows.Add()
                zona.AppInt.Profili.Last.ScriviRiga(GrdProfili, zona.AppInt.Profili.Count - 1, 0)

            Case 9 'ELIMINA
                ' Only a Yes answer deletes; the list and the grid lose the same index, so the
                ' rows that follow stay aligned.
                If MessageBox.Show(String.Format("Eliminare il profilo '{0}'?", zona.AppInt.Profili(e.RowIndex).descr), "Elimina", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return
                zona.AppInt.Profili.RemoveAt(e.RowIndex)
                GrdProfili.Rows.RemoveAt(e.RowIndex)
        End Select

        ' Reached only after a command that went through, since a cancelled edit or a declined
        ' delete returns earlier; the values are recalculated before the chart is redrawn.
        zona.AppInt.CalcVal()
        VisualizzaAppInt()
    End Sub

    'modifiche al grafico
    '--------------------- 
    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        ' Modifica il periodo di visualizzazione
        VisualizzaAppInt()
    End Sub
    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        ' Modifica il periodo di visualizzazione
        VisualizzaAppInt()
    End Sub
    ''' <summary>
    ''' The date pickers can be edited only in user mode; the other radio buttons set their values,
    ''' which raises ValueChanged and redraws the chart.
    ''' </summary>
    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If Not rbtEstate.Checked Then Return
        ' Sets fixed start and end dates within a single year.
        DtpIni.Value = New Date(2015, 6, 21)
        DtpFin.Value = New Date(2015, 9, 20)
    End Sub
    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If Not rbtRisc.Checked Then Return
        ' The period is looked up from the Zc of the project's current climate, read as ClsClima.
        DtpIni.Value = AnitStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Ini
        DtpFin.Value = AnitStringhe.periodiRiscaldamento(CType(Prog.climaOra, ClsClima).Zc).Fin
    End Sub
    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If Not rbtAnno.Checked Then Return
        DtpIni.Value = New Date(2015, 1, 1)
        DtpFin.Value = New Date(2015, 12, 31)
    End Sub
    'FILE
    '-------------------------------------
    ' Caricamento e salvataggio dei file
    '-------------------------------------
    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click
        '-------------------------
        ' Legge un file di profili
        '-------------------------
        FrmArchProfili.CboTipo.SelectedIndex = -1
        ' Setting -1 first makes the change to 1 raise the selection event even when 1 was already
        ' selected.
        FrmArchProfili.CboTipo.SelectedIndex = 1
        If FrmArchProfili.ShowDialog = DialogResult.OK Then
            ' Replaces the whole AppInt object of the zone with the one picked from the archive,
            ' then rebuilds the grid from it.
            zona.AppInt = FrmArchProfili.profilo
            Carica()
            VisualizzaAppInt()
        End If
    End Sub
    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click
        Dim desc As String = InputBox("Descrizione", DefaultResponse:=zona.AppInt.Descr)
        ' A cancelled InputBox returns an empty string, so cancelling or clearing the text saves
        ' nothing.
        If String.IsNullOrEmpty(desc) Then Return
        zona.AppInt.Descr = desc
        zona.AppInt.Salva()
    End Sub
    '--------------------------
    ' Visualizzazione grafico
    '--------------------------
    Private Sub VisualizzaAppInt()
        '-------------------------
        ' Visualizza il periodo 
        '-------------------------
        AnitGraf.DisegnaArea(ChrAppInt, DtpIni.Value, DtpFin.Value, 0, Math.Max(zona.AppInt.ValDef, zona.AppInt.Valori.Max), "W")
        'visualizza i dati
        Try
            ' The area above scales the Y axis from 0 to the larger of the default value and the
            ' highest computed value, for example default 200 and peak 350 gives 0 to 350. Any
            ' exception while drawing the series is swallowed and the chart is left as drawn.
            With ChrAppInt.Series
                AnitGraf.DisegnaVett(.Item("serieAppInt"), DtpIni.Value, DtpFin.Value, zona.AppInt.Valori, 1)
            End With
        Catch
            Return
        End Try
    End Sub

    Private Sub GrdElementi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles GrdProfili.CellFormatting
        If e.RowIndex < 0 Then Return
        ' Writes the 1-based row number into the row header at each formatting pass, so the
        ' numbers update after rows are removed.
        CType(sender, DataGridView).Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    ' ToolTip su grafico
    ' variabile a livello di classe per memorizzare il testo del tooltip
    Private tooltipText As String = String.Empty

    Private Sub ChrAppInt_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ChrAppInt.MouseMove
        ' Creare un'istanza di HitTestResult
        Dim lista As System.Windows.Forms.DataVisualization.Charting.HitTestResult = ChrAppInt.HitTest(e.X, e.Y)
        ' Verificare se la posizione del mouse è su un DataPoint
        If lista.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
            ' Recupera il punto con cui verificare l'avvicinamento
            Dim pointHit As DataVisualization.Charting.DataPoint = lista.Series.Points(lista.PointIndex)
            ' The series stores its X values as OLE Automation dates, so FromOADate turns them
            ' back into the date and time of the point.
            Dim time As Date = Date.FromOADate(pointHit.XValue)
            Dim value As Double = pointHit.YValues(0)
            ' Imposta il testo del ToolTip includendo la data e il giorno corrispondente
            tooltipText = $"Giorno: {time.ToString("dd/MM HH:mm")}{vbCrLf}Valore: {value.ToString("0.0")} W"
            ' Cambiare il ToolTip nella posizione corrente
            TtpGrafico.Show(tooltipText, ChrAppInt, e.X + 15, e.Y + 15)
        Else
            ' Posizione sul grafico senza DataPoint, rimuovere il ToolTip
            TtpGrafico.Hide(ChrAppInt)
        End If
    End Sub
    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        'Sfondo
        e.DrawBackground()
        ' The text area is inset by 5 px on each side, which matches the 10 px that the Popup
        ' handler adds to the tooltip size.
        Dim ttArea As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        'Testo
        Dim size As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        ' Centres the text; for example, an area 100 wide at left 5 with text 80 wide gives x = 5
        ' + 10 = 15.
        Dim x As Single = ttArea.Left + (ttArea.Width - size.Width) / 2
        Dim y As Single = ttArea.Top + (ttArea.Height - size.Height) / 2
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, x, y)
        'Bordo
        Using bordo As New Pen(Color.Red) With {.Width = 5}
            ' Draws a 5 px red frame on the outer edge before the standard border.
            e.Graphics.DrawRectangle(bordo,
                         New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Enlarges the tooltip by 10 px in each direction to make room for the inset text and the
        ' thick frame drawn in the Draw handler.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub
End Class
