' Shows and exports hourly simulation results: outdoor climate series and, per zone, loads,
' delivered power and indoor temperatures. In TrvEsporta, node 0 holds the climate items and node
' izo+1 the items of zone izo. TrvEsporta_AfterCheck copies each tick into the Boolean flag
' arrays, and VisualizzaTemp and VisualizzaCarichi redraw the two time charts from those flags
' through the shared graf object. BtnEsporta_Click reads the same flags and the DataIni–DataFin
' range to write a text file or an Excel workbook, polling Bannulla for cancellation. The
' Activated handler must run first, because it sizes every per-zone array and rebuilds the zone
' nodes.
Imports it.zenvozo.base
Public Class FrmVisual

    ''' <summary>
    ''' Only BtnAnnulla sets this flag. Every export loop checks it after Application.DoEvents and
    ''' resets it before starting the next column or block, so a cancel skips the rest of the block
    ''' being written and the export then carries on with the next one.
    ''' </summary>
    Dim Bannulla As Boolean '''true se ho premuto annulla

    ''' <summary>
    ''' Set when an export starts and read by Timer1_Tick to show the elapsed time.
    ''' </summary>
    Private inizioSalv As Date

    ''' <summary>
    ''' Set from climate child nodes 0 and 1. bTe drives both the chart and the exports, while bTeRm
    ''' is read only by VisualizzaTemp to draw TeRm.
    ''' </summary>
    Private bTe As Boolean, bTeRm As Boolean '''se false non visualizzo o esporto
    ''' <summary>
    ''' Ten flags, filled from climate child nodes 2 to 11 (node index minus 2). The exports send
    ''' indexes 0 to 8 to RadOraOrient and index 9 to RadDiffHora.
    ''' </summary>
    Private bRad(9) As Boolean
    ''' <summary>
    ''' This and the other per-zone flag arrays are re-dimensioned to the zone count in the
    ''' Activated handler, so index izo always refers to zone izo and tree node izo+1.
    ''' </summary>
    Private bTop() As Boolean '''Top(indzona) temp operante
    Private bTa() As Boolean, bTmr() As Boolean
    ''' <summary>
    ''' bZo(izo) is true while any item of zone izo is ticked; it decides which zones get a chart
    ''' colour and a sheet or section in the export. bTsup(izo, j) has its second index running
    ''' 0..Nsup inclusive.
    ''' </summary>
    Private bZo() As Boolean, bTsup(,) As Boolean
    Private bPhiHC() As Boolean
    Private bInt() As Boolean
    Private bVe() As Boolean
    Private bSolOp() As Boolean, bSolW() As Boolean
    Private bTr() As Boolean

    '''Diagramma carichi
    Private DataIni As DateTime, DataFin As DateTime
    ''' <summary>
    ''' The temperature limits start from the climate extremes and the load limits from the zone
    ''' maxima, both set in Activated; the KeyUp handlers replace them with the typed values.
    ''' </summary>
    Private Tmin As Double, Tmax As Double, PhiMin As Double, PhiMax As Double
    ''' <summary>
    ''' Passed to DisegnaMappa. After the call, when ChkMinMax is checked, their values are copied
    ''' back into TxtMin/TxtMax.
    ''' </summary>
    Private Vmin As Double, Vmax As Double
    ''' <summary>
    ''' One object serves both charts. Each redraw therefore begins with InitDisegnoXtempo and ends
    ''' by assigning graf.img to its own picture box before the other chart is started.
    ''' </summary>
    Private graf As New ClsGrafOra

    ''' <summary>
    ''' IndZo equals the zone count when the "Esterno" entry is selected. TipoMappa is 1–9 for zone
    ''' series, 10–20 for climate series, and anything else for no map.
    ''' </summary>
    Private IndZo As Integer, TipoMappa As Integer

    ''' <summary>
    ''' Largest zo.Nsup over all zones, used as the inclusive upper bound of the surface index. It
    ''' only ever grows, because no method resets it.
    ''' </summary>
    Private Nsup As Integer

    Public Sub New()
        InitializeComponent()
        Inizializza(Me)
        ScriviLeg()
    End Sub

    ''' <summary>
    ''' Draws both legends with the same pens that VisualizzaTemp and VisualizzaCarichi use: a
    ''' 100-px sample line, its label at x 115, and rows 15 px apart with the text 10 px above its
    ''' line. Example: the third temperature row has its line at y 40 and its text at y 30.
    ''' </summary>
    Private Sub ScriviLeg()
        Dim bmLT As New Bitmap(PicLegTemp.Width, PicLegTemp.Height)
        Dim gLT As Drawing.Graphics = Drawing.Graphics.FromImage(bmLT)
        Dim pe As New Drawing.Pen(Drawing.Color.Black)
        pe.Width = 2
        gLT.DrawLine(pe, 0, 10, 100, 10)
        Dim f As New Drawing.Font("Calibri", 10, FontStyle.Regular)
        gLT.DrawString("Temperatura dell'aria esterna", f, Brushes.Black, 115, 0)
        pe.Width = 1
        gLT.DrawLine(pe, 0, 25, 100, 25)
        gLT.DrawString("Temperatura operante", f, Brushes.Black, 115, 15)
        pe.DashStyle = Drawing2D.DashStyle.Dot
        gLT.DrawLine(pe, 0, 40, 100, 40)
        gLT.DrawString("Temperatura dell'aria interna", f, Brushes.Black, 115, 30)
        pe.DashStyle = Drawing2D.DashStyle.Dash
        gLT.DrawLine(pe, 0, 55, 100, 55)
        gLT.DrawString("Temperatura media radiante", f, Brushes.Black, 115, 45)
        ' ScriviLeg runs from the constructor and again on every activation, so the previous
        ' bitmap is released before it is replaced.
        If PicLegTemp.Image IsNot Nothing Then PicLegTemp.Image.Dispose()
        PicLegTemp.Image = bmLT
        gLT.Dispose()
        ' The pen and font from the first legend are reused, so the width is still 1 here and the
        ' dash style must be reset to solid.
        Dim bmLC As New Bitmap(PicLegCar.Width, PicLegCar.Height)
        Dim gLC As Drawing.Graphics = Drawing.Graphics.FromImage(bmLC)
        pe.DashStyle = Drawing2D.DashStyle.Solid
        gLC.DrawLine(pe, 0, 10, 100, 10)
        gLC.DrawString("Carichi per trasmissione", f, Brushes.Black, 115, 0)
        pe.DashStyle = Drawing2D.DashStyle.Dot
        gLC.DrawLine(pe, 0, 25, 100, 25)
        gLC.DrawString("Carico per ventilazione", f, Brushes.Black, 115, 15)
        pe.DashStyle = Drawing2D.DashStyle.Dash
        gLC.DrawLine(pe, 0, 40, 100, 40)
        gLC.DrawString("Carico solare", f, Brushes.Black, 115, 30)
        pe.DashStyle = Drawing2D.DashStyle.DashDot
        gLC.DrawLine(pe, 0, 55, 100, 55)
        gLC.DrawString("Carichi interni", f, Brushes.Black, 115, 45)
        pe.DashStyle = Drawing2D.DashStyle.Solid
        ' Delivered power goes in a second column (x 220–320) with a width-2 line, matching the
        ' width used for PhiDel in VisualizzaCarichi.
        pe.Width = 2
        gLC.DrawLine(pe, 220, 55, 320, 55)
        gLC.DrawString("Potenza fornita", f, Brushes.Black, 220, 35)
        If PicLegCar.Image IsNot Nothing Then PicLegCar.Image.Dispose()
        PicLegCar.Image = bmLC
        gLC.Dispose() : pe.Dispose() : f.Dispose()
    End Sub

    ''' <summary>
    ''' The click can be handled during an export only because the export loops call
    ''' Application.DoEvents.
    ''' </summary>
    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnulla.Click
        Bannulla = True
    End Sub

    ''' <summary>
    ''' Runs on every activation. ReDim without Preserve clears all flags, and the zone nodes are
    ''' rebuilt unchecked, so flags and ticks start out consistent.
    ''' </summary>
    Private Sub FrmEsportaDati_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ReDim bZo(Prog.edif.zone.Count - 1)
        ReDim bTop(Prog.edif.zone.Count - 1), bTa(Prog.edif.zone.Count - 1), bTmr(Prog.edif.zone.Count - 1)
        ReDim bPhiHC(Prog.edif.zone.Count - 1)
        ReDim bInt(Prog.edif.zone.Count - 1), bVe(Prog.edif.zone.Count - 1)
        ReDim bSolW(Prog.edif.zone.Count - 1), bSolOp(Prog.edif.zone.Count - 1)
        ReDim bTr(Prog.edif.zone.Count - 1)

        ' Nsup is taken as the maximum before bTsup is sized, so every zone's surfaces fit in the
        ' second dimension.
        For Each zo As ClsZonaDina In Prog.edif.zone
            If Nsup < zo.Nsup Then Nsup = zo.Nsup
        Next
        ReDim bTsup(Prog.edif.zone.Count - 1, Nsup)
        ' Removes every node except index 0, the climate node. Walking backwards keeps the
        ' remaining indexes valid while removing.
        For i As Integer = TrvEsporta.Nodes.Count - 1 To 1 Step -1
            TrvEsporta.Nodes.RemoveAt(i)
        Next
        CboZona.Items.Clear()
        For Each zo As ClsZonaDina In Prog.edif.zone
            AggiungiNodoZona(zo)
            CboZona.Items.Add(zo.descr)
        Next
        ' Added after the zones, so its index equals the zone count; CboZona_SelectedIndexChanged
        ' tests for exactly that value.
        CboZona.Items.Add("Esterno (dati climatici)")

        graf.InitDisegnoXtempo(PicTemp.Width, PicTemp.Height, DataIni, DataFin, Prog.clima.TeMin, Prog.clima.TeMax, "°C")
        Tmin = Prog.clima.TeMin : Tmax = Prog.clima.TeMax
        TxtTmin.Text = Tmin.ToString("0.0") : TxtTmax.Text = Tmax.ToString("0.0")
        PicTemp.Image = graf.img

        ' PhiMax grows from 0 with the largest PhiHndMax, and PhiMin falls from 0 with the
        ' smallest PhiCndMax. Example: heating maxima 3000 and 5000 with cooling maxima −2000 and
        ' −4000 give −4000..5000. If every PhiCndMax is positive, PhiMin stays 0.
        PhiMax = 0 : PhiMin = 0
        For Each zo As ClsZonaDina In Prog.edif.zone
            If PhiMax < zo.PhiHndMax Then PhiMax = zo.PhiHndMax
            If PhiMin > zo.PhiCndMax Then PhiMin = zo.PhiCndMax
        Next
        graf.InitDisegnoXtempo(PicCarichi.Width, PicCarichi.Height, DataIni, DataFin, PhiMin, PhiMax, "W")
        TxtPhiMin.Text = PhiMin.ToString("0.0") : TxtPhiMax.Text = PhiMax.ToString("0.0")
        PicCarichi.Image = graf.img

        ScriviLeg()
    End Sub

    ''' <summary>
    ''' Builds one zone node whose children have a fixed order: index 0 tr … index 8 Tmr, index 9
    ''' Tsup. ScriviZona, ScriviZonaTxt and TrvEsporta_AfterCheck read Nodes(9) by position, and the
    ''' position of each surface child becomes j in bTsup(izo, j) and ZO.ThetaSupI(j, …). Reordering
    ''' these additions therefore changes which series each tick selects.
    ''' </summary>
    Private Sub AggiungiNodoZona(ByRef zo As ClsZonaDina)
        Dim nd As New TreeNode() With {.Name = "ndZona", .Text = zo.descr}
        nd.Nodes.Add(New TreeNode() With {.Text = "Carichi per trasmissione", .Tag = "tr"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Carichi per ventilazione", .Tag = "ve"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Carichi solari superfici trasparenti", .Tag = "solW"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Carichi solari superfici opache", .Tag = "solOp"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Carichi interni", .Tag = "int"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Potenza fornita", .Tag = "HC"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Temperatura operante", .Tag = "Top"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Temperatura dell'aria interna", .Tag = "Ta"})
        nd.Nodes.Add(New TreeNode() With {.Text = "Temperatura media radiante", .Tag = "Tmr"})
        Dim ndTsup As New TreeNode() With {.Text = "Temperature superficiali interne", .Tag = "Tsup"}
        ' Each outer wall adds one node for every orientation index 0–8 with positive area.
        ' Example: a wall with area on two orientations adds two surface nodes.
        For Each pa As ClsPareteIcaro In zo.struttEst.pareti
            For i As Integer = 0 To 8
                If pa.AreeOrient(i) > 0 Then
                    ndTsup.Nodes.Add(New TreeNode() With {.Text = pa.descr & " - verso esterno - " & Sorient(i), .Tag = "Tsup"})
                End If
            Next
        Next
        ' The label of struttInt(i-1) names zone i-1 as the zone on the other side.
        For i As Integer = 1 To zo.struttInt.Count
            Dim st As ClsStrutt = zo.struttInt(i - 1)
            For Each pa As ClsPareteIcaro In st.pareti
                ndTsup.Nodes.Add(New TreeNode() With {.Text = pa.descr & " - verso " & Prog.edif.zone(i - 1).descr, .Tag = "Tsup"})
            Next
        Next
        ' A ground floor is listed only when both Ls and the floor area are positive; the same
        ' holds for the crawl-space floor below.
        If zo.terr.Ls > 0 AndAlso zo.terr.Pavimento.Area > 0 Then
            ndTsup.Nodes.Add(New TreeNode() With {.Text = zo.terr.Pavimento.Descr & " - controterra", .Tag = "Tsup"})
        End If
        If zo.vesp.Ls > 0 AndAlso zo.vesp.PavSosp.Area > 0 Then
            ndTsup.Nodes.Add(New TreeNode() With {.Text = zo.vesp.PavSosp.Descr & " - su vespaio", .Tag = "Tsup"})
        End If
        For Each fn As ClsFinestra In zo.struttEst.finestre
            For i As Integer = 0 To 8
                If fn.Nr(i) > 0 Then
                    ndTsup.Nodes.Add(New TreeNode() With {.Text = fn.descr & " - verso esterno - " & Sorient(i), .Tag = "Tsup"})
                End If
            Next
        Next
        ' One node is added per orientation with Nr(j) > 0, but the label carries no orientation,
        ' so one window can appear several times with identical text.
        For i As Integer = 1 To zo.struttInt.Count
            Dim st As ClsStrutt = zo.struttInt(i - 1)
            For Each fn As ClsFinestra In st.finestre
                For j As Integer = 0 To 8
                    If fn.Nr(j) > 0 Then
                        ndTsup.Nodes.Add(New TreeNode() With {.Text = fn.descr & " - verso " & Prog.edif.zone(i - 1).descr, .Tag = "Tsup"})
                    End If
                Next
            Next
        Next
        nd.Nodes.Add(ndTsup)
        TrvEsporta.Nodes.Add(nd)
    End Sub

    ''' <summary>
    ''' Each date picker updates its end of the range and redraws all three views; the exports read
    ''' the same DataIni/DataFin.
    ''' </summary>
    Private Sub DtpIni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpIni.ValueChanged
        DataIni = DtpIni.Value
        VisualizzaTemp()
        VisualizzaCarichi()
        VisualizzaMappa()
    End Sub

    Private Sub DtpFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpFin.ValueChanged
        DataFin = DtpFin.Value
        VisualizzaTemp()
        VisualizzaCarichi()
        VisualizzaMappa()
    End Sub

    ''' <summary>
    ''' The progress-bar maximum must equal the total number of increments the Scrivi methods will
    ''' make. That total is NOre per selected column, plus NOre for the time columns of the climate
    ''' block and of each exported zone.
    ''' </summary>
    Private Sub BtnEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEsporta.Click
        PrbEsporta.Maximum = 0

        Dim bEs As Boolean = False

        ' Example: with bTe and two bRad flags set, the climate block adds 3·NOre for the value
        ' columns plus one NOre for the time columns, 4·NOre in total.
        Dim NOre As Integer = ZenvozoUtil.DataToOra(DataFin) - ZenvozoUtil.DataToOra(DataIni) + 24
        If bTe Then
            bEs = True
            PrbEsporta.Maximum += NOre
        End If
        For i As Integer = 0 To 9
            If bRad(i) Then
                bEs = True
                PrbEsporta.Maximum += NOre
            End If
        Next
        If bEs Then PrbEsporta.Maximum += NOre

        For izo As Integer = 1 To Prog.edif.zone.Count
            ' bZo is set again here, so any zone with a selected series gets its own sheet or
            ' section even if the AfterCheck bookkeeping missed it.
            If bInt(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bVe(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bSolW(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bSolOp(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bTr(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bPhiHC(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bTop(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bTa(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            If bTmr(izo - 1) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            For j As Integer = 0 To Nsup
                If bTsup(izo - 1, j) Then PrbEsporta.Maximum += NOre : bZo(izo - 1) = True
            Next
            If bZo(izo - 1) Then PrbEsporta.Maximum += NOre
        Next

        Dim saveF As New SaveFileDialog()
        ' FilterIndex 1 selects the Excel branch and FilterIndex 2 the text branch tested below.
        saveF.Filter = "File Excel|*.xlsx;*.xls|File di Testo|*.txt;*.csv"
        If saveF.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' ScriviZona and ScriviZonaTxt take a one-dimensional array, so each zone's row of bTsup
        ' is copied into bTsupi before the call.
        Dim bTsupi(Nsup) As Boolean
        If saveF.FilterIndex = 2 Then
            '''File di testo
            If My.Computer.FileSystem.FileExists(saveF.FileName) Then
                If MessageBox.Show("File già presente, sovrascrivere?", "Esporta", MessageBoxButtons.YesNo) = DialogResult.No Then
                    Exit Sub
                End If
            End If
            Try
                Dim fi As IO.StreamWriter
                ' Opened with append False, so an existing file is truncated.
                fi = My.Computer.FileSystem.OpenTextFileWriter(saveF.FileName, False)
                PrbEsporta.Value = 0
                inizioSalv = Now
                Timer1.Start()
                ' The climate section comes first, then one section per selected zone in zone
                ' order.
                If bEs Then ScriviClimaTxt(fi, bTe, bRad)
                For izo As Integer = 0 To Prog.edif.zone.Count - 1
                    If bZo(izo) Then
                        For i As Integer = 0 To Nsup : bTsupi(i) = bTsup(izo, i) : Next
                        ScriviZonaTxt(fi, izo, bInt(izo), bVe(izo), bSolW(izo), bSolOp(izo), bTr(izo), bPhiHC(izo),
                        bTop(izo), bTa(izo), bTmr(izo), bTsupi)
                    End If
                Next
                Timer1.Stop()
                fi.Close()
            Catch Exc As Exception
                MessageBox.Show(Exc.Message)
            End Try

        Else

            ' The Excel instance is created before the file name is checked.
            Dim xls As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()
            Dim wb As Microsoft.Office.Interop.Excel.Workbook

            Dim flExcel As String

            flExcel = saveF.FileName

            PrbEsporta.Value = 0
            If flExcel = "" Then Exit Sub

            inizioSalv = Now
            Timer1.Start()
            ' Climate takes sheet 1 when present. Each selected zone takes the next sheet, added
            ' after the previous one when the workbook has too few. Example: without climate and
            ' with zones 0 and 2 selected, zone 0 gets sheet 1 and zone 2 gets sheet 2.
            wb = xls.Workbooks.Add()
            Dim nfo As Integer = 0 '''numero del foglio
            If bEs Then
                nfo += 1
                Dim fo As Microsoft.Office.Interop.Excel.Worksheet
                fo = DirectCast(wb.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
                fo.Name = "Dati climatici"
                ScriviClima(fo, bTe, bRad)
            End If
            For izo As Integer = 0 To Prog.edif.zone.Count - 1
                If bZo(izo) Then
                    nfo += 1
                    If nfo > wb.Worksheets.Count Then wb.Worksheets.Add(Type.Missing, wb.Worksheets(nfo - 1))
                    Dim fo As Microsoft.Office.Interop.Excel.Worksheet
                    fo = DirectCast(wb.Worksheets(nfo), Microsoft.Office.Interop.Excel.Worksheet)
                    fo.Name = Prog.edif.zone(izo).descr
                    For i As Integer = 0 To Nsup : bTsupi(i) = bTsup(izo, i) : Next
                    ScriviZona(fo, izo, bInt(izo), bVe(izo), bSolW(izo), bSolOp(izo), bTr(izo), bPhiHC(izo),
                    bTop(izo), bTa(izo), bTmr(izo), bTsupi)
                End If
            Next
            Timer1.Stop()
            Try
                ' Excel is made visible only after SaveAs succeeds.
                wb.SaveAs(flExcel)
                xls.Visible = True
            Catch Exc As Exception
                MessageBox.Show(Exc.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' When checked, the limit boxes become read-only and are refilled from Vmin/Vmax by
    ''' VisualizzaMappa. When unchecked, the typed values are applied by the TxtMin/TxtMax KeyUp
    ''' handlers.
    ''' </summary>
    Private Sub ChkMinMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMinMax.CheckedChanged
        If ChkMinMax.Checked Then
            TxtMax.ReadOnly = True : TxtMin.ReadOnly = True
            VisualizzaMappa()
        Else
            TxtMax.ReadOnly = False : TxtMin.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing "Esterno" shows the climate combo and returns without redrawing. A zone series type
    ''' (below 10) is reset to 0 so that it is not drawn for the outside, while a climate choice is
    ''' kept. Choosing a zone shows CboDato and redraws with the current TipoMappa.
    ''' </summary>
    Private Sub CboZona_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboZona.SelectedIndexChanged
        If CboZona.SelectedIndex < 0 Then Exit Sub
        IndZo = CboZona.SelectedIndex
        CboClima.Visible = False : CboDato.Visible = False
        If IndZo = Prog.edif.zone.Count Then
            CboClima.Visible = True
            If TipoMappa < 10 Then TipoMappa = 0
            Exit Sub
        End If
        CboDato.Visible = True
        VisualizzaMappa()
    End Sub

    Private Sub CboDato_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDato.SelectedIndexChanged
        ' CboDato index 0 maps to TipoMappa 1, which is PhiTr in VisualizzaMappa.
        TipoMappa = CboDato.SelectedIndex + 1
        VisualizzaMappa()
    End Sub

    ''' <summary>
    ''' Picks one hourly series by TipoMappa and hands it to DisegnaMappa. Zone series are read from
    ''' zone IndZo, and cases 11–19 map to orientation TipoMappa − 11; for example, TipoMappa 13
    ''' reads orientation 2. TipoMappa 0, or any value outside 1–20, draws nothing.
    ''' </summary>
    Private Sub VisualizzaMappa()
        Dim vet() As Double

        Select Case TipoMappa
            Case 1 : vet = Prog.edif.zone(IndZo).PhiTr
            Case 2 : vet = Prog.edif.zone(IndZo).PhiVe
            Case 3 : vet = Prog.edif.zone(IndZo).PhiSolOp
            Case 4 : vet = Prog.edif.zone(IndZo).PhiSolW
            Case 5 : vet = Prog.edif.zone(IndZo).PhiInt
            Case 6 : vet = Prog.edif.zone(IndZo).PhiDel
            Case 7 : vet = Prog.edif.zone(IndZo).ThetaOp
            Case 8 : vet = Prog.edif.zone(IndZo).ThetaA
            Case 9 : vet = Prog.edif.zone(IndZo).ThetaMr
            Case 10 : vet = Prog.clima.TeOra
            Case 11 To 19 : vet = Prog.clima.RadOraOrient(TipoMappa - 11)
            Case 20 : vet = Prog.clima.RadDiffHora
            Case Else : Exit Sub
        End Select
        ' The two integer arguments passed to DisegnaMappa are 1,1 for types 1–2, 1,0 for types
        ' 3–6 and 11–20, and 0,0 for types 7–10.
        Select Case TipoMappa
            Case 1 To 2
                PicMappa.Image = DisegnaMappa(PicMappa.Width, PicMappa.Height, vet, Vmin, Vmax, ChkMinMax.Checked, 1, 1, DataIni, DataFin)
            Case 3 To 6, 11 To 20
                PicMappa.Image = DisegnaMappa(PicMappa.Width, PicMappa.Height, vet, Vmin, Vmax, ChkMinMax.Checked, 1, 0, DataIni, DataFin)
            Case Else
                PicMappa.Image = DisegnaMappa(PicMappa.Width, PicMappa.Height, vet, Vmin, Vmax, ChkMinMax.Checked, 0, 0, DataIni, DataFin)
        End Select
        If ChkMinMax.Checked Then
            TxtMax.Text = Vmax.ToString("0.0")
            TxtMin.Text = Vmin.ToString("0.0")
        End If
    End Sub

    ''' <summary>
    ''' Setting each picker raises its ValueChanged handler, so the range is updated and all views
    ''' are redrawn twice.
    ''' </summary>
    Private Sub BtnAnno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnno.Click
        DtpIni.Value = New Date(2015, 1, 1)
        DtpFin.Value = New Date(2015, 12, 31)
    End Sub

    Private Sub CboClima_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboClima.SelectedIndexChanged
        If CboClima.SelectedIndex < 0 Then Exit Sub
        ' CboClima index 0 maps to TipoMappa 10 (TeOra), indexes 1–9 to 11–19, and index 10 to 20
        ' (RadDiffHora).
        TipoMappa = CboClima.SelectedIndex + 10
        VisualizzaMappa()
    End Sub

    '''<summary>Scrive il foglio relativo ai dati climatici
    '''</summary>
    Private Sub ScriviClima(ByRef fo As Microsoft.Office.Interop.Excel.Worksheet, ByVal bTe As Boolean, ByVal bRad() As Boolean)
        ' Fills the climate sheet. Row 1 holds headers, and from row 2 there is one row per hour,
        ' from the first hour of DataIni's day to the last hour of DataFin's day. The time columns
        ' are written first, then each selected value column in its own loop.
        LblEsporta.Text = "Esportazione dati climatici"
        Application.UseWaitCursor = True : Application.DoEvents()
        fo.Cells(1, 1) = "mese" : fo.Cells(1, 2) = "giorno" : fo.Cells(1, 3) = "ora"
        fo.Cells(1, 4) = "Temperatura [°C]"
        fo.Cells(1, 5) = "Radiazione H [W/m²]"
        fo.Cells(1, 6) = "Radiazione S [W/m²]" : fo.Cells(1, 7) = "Radiazione S-E [W/m²]"
        fo.Cells(1, 8) = "Radiazione E [W/m²]" : fo.Cells(1, 9) = "Radiazione N-E [W/m²]"
        fo.Cells(1, 10) = "Radiazione N [W/m²]" : fo.Cells(1, 11) = "Radiazione N-O [W/m²]"
        fo.Cells(1, 12) = "Radiazione O [W/m²]" : fo.Cells(1, 13) = "Radiazione S-O [W/m²]"
        fo.Cells(1, 14) = "Radiazione Diffusa [W/m²]"
        Bannulla = False

        ' The hour counter og runs 1 to 24 and then wraps to the next day; the day wraps to the
        ' next month after GiorniMese. Example: after 24 Jan 31 rows, the next row is month 2, day
        ' 1, hour 1.
        Dim [me] As Integer = DataIni.Month, gi As Integer = DataIni.Day, og As Integer = 0 '''ora del giorno
        LblEsporta.Text = "Esportazione dati climatici" & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
        ' The row count is 24 times the number of days. For example, 1–3 Jan gives 72 rows (rows 2
        ' to 73). A DataFin earlier in the year gives zero or fewer iterations, and no rows are
        ' written.
        For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
            og += 1
            '''riempio i dati relativi al tempo
            If og > 24 Then
                og = 1 : gi += 1
                If gi > ZenvozoUtil.GiorniMese([me]) Then
                    gi = 1 : [me] += 1
                    LblEsporta.Text = "Esportazione dati climatici" & vbNewLine & " mese " & ZenvozoUtil.Mese([me]) & vbNewLine
                End If
            End If
            fo.Cells(k + 1, 1) = [me] : fo.Cells(k + 1, 2) = gi : fo.Cells(k + 1, 3) = og
            Application.DoEvents() : PrbEsporta.Value += 1
            If Bannulla Then Exit For
        Next
        Bannulla = False

        If bTe Then
            LblEsporta.Text = "Esportazione temperatura esterna"
            '''esporto temperatura esterna
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For j As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(j + 1, 4) = Prog.clima.TeOra(i)
                Application.DoEvents() : PrbEsporta.Value += 1
                If Bannulla Then Exit For
            Next
        End If
        For k As Integer = 0 To 8
            If bRad(k) Then
                Bannulla = False
                LblEsporta.Text = "Esportazione radiazione " & Sorient(k)
                Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
                For j As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                    i += 1
                    ' Orientation k goes to column k+5, so index 0 lands under the "Radiazione H"
                    ' header and index 8 under "Radiazione S-O".
                    fo.Cells(j + 1, k + 5) = Prog.clima.RadOraOrient(i, k)
                    Application.DoEvents() : PrbEsporta.Value += 1
                    If Bannulla Then Exit For
                Next
            End If
        Next
        ' bRad(9) fills column 14 with RadDiffHora.
        If bRad(9) Then
            Bannulla = False
            LblEsporta.Text = "Esportazione radiazione " & Sorient(9)
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For j As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(j + 1, 14) = Prog.clima.RadDiffHora(i)
                Application.DoEvents() : PrbEsporta.Value += 1
                If Bannulla Then Exit For
            Next
        End If
        Application.UseWaitCursor = False
    End Sub

    '''<summary>Scrive il foglio relativo ai dati climatici
    '''</summary>
    Private Sub ScriviClimaTxt(ByRef fi As IO.StreamWriter, ByVal bTe As Boolean, ByVal bRad() As Boolean)
        ' Writes the climate section of the text file. The header is built from the same flags as
        ' the data lines, so the columns line up, and each field ends with "; ". The progress bar
        ' advances once per line for the time fields and once per written value, matching the
        ' count in BtnEsporta_Click.
        LblEsporta.Text = "Esportazione dati climatici"
        Application.UseWaitCursor = True : Application.DoEvents()
        Dim ln As String

        fi.WriteLine("DATI CLIMATICI")
        fi.WriteLine("")
        ln = "mese; giorno; ora; "
        If bTe Then ln &= "Temp; "
        For ir As Integer = 0 To 9
            If bRad(ir) = True Then ln &= "Rad." & Sorient(ir, 1) & "; "
        Next
        fi.WriteLine(ln)

        Bannulla = False

        Dim [me] As Integer = DataIni.Month, gi As Integer = DataIni.Day, og As Integer = 0 '''ora del giorno
        Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
        LblEsporta.Text = "Esportazione dati climatici" & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
        For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
            og += 1
            '''riempio i dati relativi al tempo
            If og > 24 Then
                og = 1 : gi += 1
                If gi > ZenvozoUtil.GiorniMese([me]) Then
                    gi = 1 : [me] += 1
                    LblEsporta.Text = "Esportazione dati climatici" & vbNewLine & " mese " & ZenvozoUtil.Mese([me]) & vbNewLine
                End If
            End If
            ln = [me].ToString & "; " & gi.ToString & "; " & og.ToString & "; "
            Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For

            i += 1
            If bTe Then
                ln &= Prog.clima.TeOra(i).ToString & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If

            For isx As Integer = 0 To 8
                If bRad(isx) Then
                    ln &= Prog.clima.RadOraOrient(i, isx).ToString & "; "
                    Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
                End If
            Next

            If bRad(9) Then
                ln &= Prog.clima.RadDiffHora(i).ToString & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If

            ' Every finished line, header excluded, is passed through VirgPunto before it is
            ' written.
            ln = VirgPunto(ln)

            fi.WriteLine(ln)
        Next
        fi.WriteLine("")
        Application.UseWaitCursor = False

    End Sub

    Private Sub ScriviZona(ByRef fo As Microsoft.Office.Interop.Excel.Worksheet, ByVal indZona As Integer, ByVal bInt As Boolean,
    ByVal bVe As Boolean, ByVal bSolW As Boolean, ByVal bSolOp As Boolean, ByVal bTr As Boolean, ByVal bPhiHC As Boolean,
    ByVal bTop As Boolean, ByVal bTa As Boolean, ByVal bTmr As Boolean, ByVal bTsup() As Boolean)
        ' Fills one zone sheet. Columns 4–12 hold the fixed series, and column 13+j holds surface
        ' j. The surface headers are copied from the zone's Tsup tree children, so header j and
        ' bTsup(j) share the same tree order.
        Dim Zo As ClsZonaDina = Prog.edif.zone(indZona)
        Application.UseWaitCursor = True : Application.DoEvents()
        fo.Cells(1, 1) = "mese" : fo.Cells(1, 2) = "giorno" : fo.Cells(1, 3) = "ora"
        fo.Cells(1, 4) = "Carichi per trasmissione [W]"
        fo.Cells(1, 5) = "Carichi per ventilazione [W]"
        fo.Cells(1, 6) = "Carichi solari su trasparente [W]"
        fo.Cells(1, 7) = "Carichi solari su opaco [W]"
        fo.Cells(1, 8) = "Carichi interni [W]"
        fo.Cells(1, 9) = "Potenza fornita [W]"
        fo.Cells(1, 10) = "Temperatura operante [°C]"
        fo.Cells(1, 11) = "Temperatura dell'aria interna [°C]"
        fo.Cells(1, 12) = "Temperatura media radiante [°C]"
        For i As Integer = 0 To TrvEsporta.Nodes.Item(indZona + 1).Nodes(9).Nodes.Count - 1
            fo.Cells(1, 13 + i) = TrvEsporta.Nodes.Item(indZona + 1).Nodes(9).Nodes(i).Text
        Next
        Bannulla = False

        ' Unlike the climate sheet, the hour counter starts from DataIni.Hour. With a picker time
        ' of midnight, the first row is hour 1.
        Dim [me] As Integer = DataIni.Month, gi As Integer = DataIni.Day, og As Integer = DataIni.Hour
        LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
        For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
            og += 1
            '''riempio i dati relativi al tempo
            If og > 24 Then
                og = 1 : gi += 1
                If gi > ZenvozoUtil.GiorniMese([me]) Then
                    gi = 1 : [me] += 1
                    LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
                End If
            End If
            fo.Cells(k + 1, 1) = [me] : fo.Cells(k + 1, 2) = gi : fo.Cells(k + 1, 3) = og
            Application.DoEvents() : PrbEsporta.Value += 1
            If Bannulla Then Exit For
        Next

        If bTr Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Carichi per trasmissione"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                ' PhiTr, and ThetaOp below, are written as text formatted "0.0"; the other columns
                ' receive the raw numbers.
                fo.Cells(k + 1, 4) = Zo.PhiTr(i).ToString("0.0")
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bVe Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Carichi per ventilazione"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 5) = Zo.PhiVe(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bSolW Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Carichi solari"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 6) = Zo.PhiSolW(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bSolOp Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Carichi solari"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 7) = Zo.PhiSolOp(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bInt Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Carichi interni"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 8) = Zo.PhiInt(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bPhiHC Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Potenza fornita"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 9) = Zo.PhiDel(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bTop Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Temperatura operante"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 10) = Zo.ThetaOp(i).ToString("0.0")
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bTa Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Temperatura dell'aria interna"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 11) = Zo.ThetaA(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        If bTmr Then
            LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Temperatura media radiante"
            Bannulla = False
            Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
            For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                i += 1
                fo.Cells(k + 1, 12) = Zo.ThetaMr(i)
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            Next
        End If

        ' Surface j is written from ZO.ThetaSupI(j, i) into column 13+j, the column whose header
        ' came from tree child j.
        For j As Integer = 0 To Nsup
            If bTsup(j) Then
                LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "Temperatura superficiale " & j
                Bannulla = False
                Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
                For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
                    i += 1
                    fo.Cells(k + 1, 13 + j) = Zo.ThetaSupI(j, i)
                    Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
                Next
            End If
        Next
        Application.UseWaitCursor = False
    End Sub

    Private Sub ScriviZonaTxt(ByRef fi As IO.StreamWriter, ByVal indZona As Integer, ByVal bInt As Boolean,
    ByVal bVe As Boolean, ByVal bSolW As Boolean, ByVal bSolOp As Boolean, ByVal bTr As Boolean, ByVal bPhiHC As Boolean,
    ByVal bTop As Boolean, ByVal bTa As Boolean, ByVal bTmr As Boolean, ByVal bTsup() As Boolean)
        ' Writes one zone section of the text file. The header names only the selected columns,
        ' using short series names and the tree text for surfaces. Each data line then holds time
        ' fields, the selected values formatted "0.0", and any surface temperatures, separated by
        ' semicolons.
        Dim Zo As ClsZonaDina = Prog.edif.zone(indZona)
        Application.UseWaitCursor = True : Application.DoEvents()
        fi.WriteLine("")
        fi.WriteLine("DATI " & UCase(Zo.descr))
        fi.WriteLine("")

        Dim ln As String

        ln = "mese; giorno; ora; "
        If bTr Then ln &= "PhiTr; "
        If bVe Then ln &= "PhiVe; "
        If bSolW Then ln &= "PhiSolW; "
        If bSolOp Then ln &= "PhiSolOp; "
        If bInt Then ln &= "PhiInt; "
        If bPhiHC Then ln &= "PhiHC; "
        If bTop Then ln &= "ThetaOp; "
        If bTa Then ln &= "ThetaA; "
        If bTmr Then ln &= "ThetaMr; "
        ' The surface headers end with ";" rather than "; ", and so do the surface values below,
        ' so those fields have no space after the separator.
        For n As Integer = 0 To TrvEsporta.Nodes.Item(indZona + 1).Nodes(9).Nodes.Count - 1
            If bTsup(n) Then ln &= TrvEsporta.Nodes.Item(indZona + 1).Nodes(9).Nodes(n).Text & ";"
        Next
        fi.WriteLine(ln)
        Bannulla = False

        Dim [me] As Integer = DataIni.Month, gi As Integer = DataIni.Day, og As Integer = DataIni.Hour
        Dim i As Integer = 24 * (DataIni.DayOfYear - 1)
        LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
        For k As Integer = 1 To 24 * (DataFin.DayOfYear - DataIni.DayOfYear + 1)
            og += 1
            '''riempio i dati relativi al tempo
            If og > 24 Then
                og = 1 : gi += 1
                If gi > ZenvozoUtil.GiorniMese([me]) Then
                    gi = 1 : [me] += 1
                    LblEsporta.Text = "Esporta dati " & Zo.descr & vbNewLine & "mese " & ZenvozoUtil.Mese([me])
                End If
            End If
            '''riempio i dati relativi al tempo
            ln = [me].ToString & "; " & gi.ToString & "; " & og.ToString & "; "

            i += 1
            If bTr Then
                ln &= Zo.PhiTr(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bVe Then
                ln &= Zo.PhiVe(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bSolW Then
                ln &= Zo.PhiSolW(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bSolOp Then
                ln &= Zo.PhiSolOp(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bInt Then
                ln &= Zo.PhiInt(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bPhiHC Then
                ln &= Zo.PhiDel(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bTop Then
                ln &= Zo.ThetaOp(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bTa Then
                ln &= Zo.ThetaA(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If
            If bTmr Then
                ln &= Zo.ThetaMr(i).ToString("0.0") & "; "
                Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
            End If

            For j As Integer = 0 To Nsup
                If bTsup(j) Then
                    ln &= (Zo.ThetaSupI(j, i)) & ";"
                    Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
                End If
            Next
            ln = ZenvozoUtil.VirgPunto(ln)
            fi.WriteLine(ln)
            ' This extra increment per line accounts for the NOre that BtnEsporta_Click adds for
            ' each exported zone's time fields.
            Application.DoEvents() : PrbEsporta.Value += 1 : If Bannulla Then Exit For
        Next
        fi.WriteLine("")
        Application.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Ticking a node ticks all its children. Each child raises AfterCheck in turn, so ticking a
    ''' zone or surface group sets every flag beneath it one node at a time.
    ''' </summary>
    Private Sub TrvEsporta_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvEsporta.AfterCheck
        Dim nd As System.Windows.Forms.TreeNode = e.Node
        For Each node As System.Windows.Forms.TreeNode In nd.Nodes
            node.Checked = nd.Checked
        Next

        ' Top-level nodes hold no flag themselves and go straight to recolouring.
        If nd.Level <= 0 Then GoTo faiFor
        ' Climate children map by position: index 0 to bTe, 1 to bTeRm, and 2 onward to bRad(index
        ' − 2).
        If nd.Parent.Index = 0 Then
            ''''è il nodo dei dati climatici
            Select Case nd.Index
                Case 0 : bTe = nd.Checked : VisualizzaTemp()
                Case 1 : bTeRm = nd.Checked : VisualizzaTemp()
                Case Else : bRad(nd.Index - 2) = nd.Checked
            End Select
            GoTo faiFor
        End If

        ''''è il nodo del carico ambiente
        Dim izo As Integer = nd.Parent.Index - 1
        Select Case nd.Tag.ToString
            Case "int" : bInt(izo) = nd.Checked
            Case "ve" : bVe(izo) = nd.Checked
            Case "solW" : bSolW(izo) = nd.Checked
            Case "solOp" : bSolOp(izo) = nd.Checked
            Case "tr" : bTr(izo) = nd.Checked
            Case "HC" : bPhiHC(izo) = nd.Checked
            Case "Top" : bTop(izo) = nd.Checked
            Case "Ta" : bTa(izo) = nd.Checked
            Case "Tmr" : bTmr(izo) = nd.Checked
            Case "Tsup" : If nd.Level = 2 Then izo = nd.Parent.Parent.Index - 1 : bTsup(izo, nd.Index) = nd.Checked
        End Select

        ' A tick marks the zone at once. An untick rescans the zone's children and surface nodes,
        ' so the zone stays marked while anything else in it is still ticked.
        If nd.Checked Then
            bZo(izo) = True
        Else
            bZo(izo) = False
            For Each ndCoSf As TreeNode In TrvEsporta.Nodes(izo + 1).Nodes
                If ndCoSf.Checked = True Then bZo(izo) = True
            Next
            For Each ndCoSf As TreeNode In TrvEsporta.Nodes(izo + 1).Nodes(9).Nodes
                If ndCoSf.Checked = True Then bZo(izo) = True
            Next
        End If

        ' Like is case-sensitive under the default binary comparison. Top, Ta, Tmr and Tsup
        ' therefore redraw the temperature chart, while "tr" (lowercase) falls to the loads chart.
        If nd.Tag.ToString Like "T*" Then
            VisualizzaTemp()
        Else
            VisualizzaCarichi()
        End If
faiFor:
        nd = Nothing
        Dim colZone = 0

        ' Selected zones are numbered 1, 2, … in zone order, the same numbering VisualizzaTemp and
        ' VisualizzaCarichi pass to ColZona. Each zone's tree text therefore matches its chart
        ' colour. Example: with zones 0 and 2 selected, zone 2 gets ColZona(2).
        For iz As Integer = 0 To Prog.edif.zone.Count - 1
            TrvEsporta.Nodes(iz + 1).ForeColor = Color.Black
            If bZo(iz) Then
                colZone += 1
                TrvEsporta.Nodes(iz + 1).ForeColor = ColZona(colZone)
            End If
        Next

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TimeSpan.Minutes is only the 0–59 minute component; hours are not shown.
        LblTempo.Text = (Now - inizioSalv).Minutes.ToString("0") + ":" + (Now - inizioSalv).Seconds.ToString("00")
    End Sub

    ''''<summary>Visualizza i dati selezionati in 'Temperature' nell'apposito ago di disegno</summary>
    Private Sub VisualizzaTemp()
        ' The horizontal range runs from DataToOra(DataIni) − 24 to DataToOra(DataFin) for every
        ' series. Outdoor temperature is drawn black, width 2, and TeRm grey and dashed, before
        ' any zone series.
        graf.InitDisegnoXtempo(PicTemp.Width, PicTemp.Height, DataIni, DataFin, Tmin, Tmax, "°C")
        If bTe Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                     Prog.clima.TeOra, 1, Color.Black, Drawing2D.DashStyle.Solid, 2)
        If bTeRm Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                       Prog.clima.TeRm, 1, Color.Gray, Drawing2D.DashStyle.Dash, 2)
        ' Before the Activated handler has sized the arrays, only the climate series are drawn,
        ' and the method returns without assigning PicTemp.Image.
        If bZo Is Nothing Then Exit Sub
        Dim colZone As Integer = 0
        For izo As Integer = 0 To Prog.edif.zone.Count - 1
            If bZo(izo) Then
                colZone += 1
                Dim zo As ClsZonaDina = Prog.edif.zone(izo)
                If bTop(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                                zo.ThetaOp, 1, ColZona(colZone), Drawing2D.DashStyle.Solid, 1)
                If bTa(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                                zo.ThetaA, 1, ColZona(colZone), Drawing2D.DashStyle.Dot, 1)
                If bTmr(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                                zo.ThetaMr, 1, ColZona(colZone), Drawing2D.DashStyle.Dash, 1)
                ' Surface temperatures use the same dash style as the mean radiant temperature and
                ' differ only by zone colour.
                For i As Integer = 0 To Nsup
                    If bTsup(izo, i) Then
                        graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni) - 24, ZenvozoUtil.DataToOra(DataFin),
                                        zo.ThetaSupI(i), 1, ColZona(colZone), Drawing2D.DashStyle.Dash, 1)
                    End If
                Next

            End If
        Next
        PicTemp.Image = graf.img

    End Sub

    private Sub VisualizzaCarichi()
        ' Uses the PhiMin–PhiMax range and the same colour numbering as VisualizzaTemp; PhiDel is
        ' drawn width 2, as in the legend.
        graf.InitDisegnoXtempo(PicCarichi.Width, PicCarichi.Height, DataIni, DataFin, PhiMin, PhiMax, "W")
        ' Before the Activated handler has sized the arrays, the method returns without assigning
        ' PicCarichi.Image.
        if bZo Is Nothing Then Exit Sub
        Dim colZone As Integer = 0
        for izo As Integer = 0 To Prog.edif.zone.Count -1
            if bZo(izo) Then
                colZone += 1
                Dim zo As ClsZonaDina = Prog.edif.zone(izo)
                if bTr(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin), 
                zo.PhiTr, 1, ColZona(colZone), Drawing2D.DashStyle.Solid, 1)
                if bInt(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin), 
                zo.PhiInt, 1, ColZona(colZone), Drawing2D.DashStyle.DashDot, 1)
                if bVe(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin), 
                zo.PhiVe, 1, ColZona(colZone), Drawing2D.DashStyle.Dot, 1)
                if bSolW(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin), 
                zo.PhiSolW, 1, ColZona(colZone), Drawing2D.DashStyle.Dash, 1)
                if bSolOp(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin),
                zo.PhiSolOp, 1, ColZona(colZone), Drawing2D.DashStyle.Dash, 1)
                if bPhiHC(izo) Then graf.DisegnaVett(ZenvozoUtil.DataToOra(DataIni)-24,ZenvozoUtil.DataToOra(DataFin),
                zo.PhiDel, 1, ColZona(colZone), Drawing2D.DashStyle.Solid, 2)
            End if
        Next
        PicCarichi.Image = graf.img
    End Sub

    Private Sub TxtT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTmin.KeyPress, TxtTmax.KeyPress, TxtPhiMax.KeyPress, TxtPhiMin.KeyPress
        ' The typed character is replaced by whatever Reali returns for it.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtTmin_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTmin.KeyUp
        ' Val reads only a period as the decimal separator, stops at the first character it cannot
        ' parse, and returns 0 for empty text. Clearing the box therefore sets the limit to 0 and
        ' redraws.
        Tmin = Val(VirgPunto(TxtTmin.Text))
        VisualizzaTemp()
    End Sub

    Private Sub TxtTmax_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTmax.KeyUp
        Tmax = Val(VirgPunto(TxtTmax.Text))
        VisualizzaTemp()
    End Sub

    Private Sub TxtPhiMin_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPhiMin.KeyUp
        PhiMin = Val(VirgPunto(TxtPhiMin.Text))
        VisualizzaCarichi()
    End Sub

    Private Sub TxtPhiMax_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPhiMax.KeyUp
        PhiMax = Val(VirgPunto(TxtPhiMax.Text))
        VisualizzaCarichi()
    End Sub

    Private Sub TxtMinMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMin.KeyPress, TxtMax.KeyPress
        ' Same character substitution as for the chart limit boxes.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtMin_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMin.KeyUp
        ' The typed value takes effect in the map drawing when ChkMinMax is unchecked; when it is
        ' checked, the box is read-only.
        Vmin = Val(VirgPunto(TxtMin.Text))
        VisualizzaMappa()
    End Sub

    Private Sub TxtMax_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMax.KeyUp
        Vmax = Val(VirgPunto(TxtMax.Text))
        VisualizzaMappa()
    End Sub

End Class
