' Draws the building's simulation results for a chosen date range: a comfort plot with a per-zone
' comfort table, an energy signature plot, a power frequency histogram and three monthly energy
' charts. Activation reads the climate limits and the zone list, and fills the comfort grid and
' the zone tree. Date pickers, text boxes, the category combo and the tree checkboxes each update
' a field and redraw the plots that depend on it. All plots share one ClsGrafOra instance that
' each Init call resets, so each image goes to its picture box before the next plot starts.
Imports it.anit.base
Imports System.Math
Public Class FrmGrafici
    ''' <summary>
    ''' Start and end of the displayed period. Every plot converts them with DataToOra and starts
    ''' its window 24 hours before the start hour.
    ''' </summary>
    Dim DataIni As Date
    Dim DataFin As Date
    ''' <summary>
    ''' Shared drawing surface. Its img is overwritten by the next Init call, so each plot hands it
    ''' to a picture box straight after drawing.
    ''' </summary>
    Dim graf As New ClsGrafOra
    ''' <summary>
    ''' One entry per zone, 1 when the zone is checked in the tree. It stays Nothing until the first
    ''' activation, and the redraw methods return early until then.
    ''' </summary>
    Dim bZo() As Byte
    Dim TminCom As Double, TmaxCom As Double
    Dim PhiMin As Double, PhiMax As Double
    ''' <summary>
    ''' Set from the combo index plus one. It is 0 before any selection, or when the combo has no
    ''' selected item (index -1).
    ''' </summary>
    Dim CatComfort As Byte
    ''' <summary>
    ''' Number of histogram classes. The frequency arrays are read from index 0 to nrDiv, so they
    ''' hold nrDiv + 1 entries.
    ''' </summary>
    Dim nrDiv As Integer = 20

    Sub New()
        InitializeComponent()
        Inizializza(Me)
        LblNdH.BackColor = Color.Gray
        LblDelH.BackColor = Color.Black
        LblNdC.BackColor = Color.Gray
        LblDelC.BackColor = Color.Black
        LblRigaH.BackColor = Color.Gray
        LblRigaC.BackColor = Color.Black
    End Sub

    Private Sub FrmGrafici_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' ReDim without Preserve resets every zone to unchecked. This matches the tree, which is
        ' rebuilt without checks a few lines below.
        ReDim bZo(Prog.edif.zone.Count - 1)
        TminCom = Prog.clima.TeMin
        TmaxCom = Prog.clima.TeMax
        TxtTminCom.Text = TminCom.ToString("0.0")
        TxtTmaxCom.Text = TmaxCom.ToString("0.0")
        ' The limits are read from the first zone, when there is one. They are stored in W and shown in kW.
        If Prog.edif.zone.Count > 0 Then
            PhiMin = Prog.edif.zone(0).PhiPnC.ValDef
            PhiMax = Prog.edif.zone(0).PhiPnH.ValDef
        End If
        ' Setting these texts fires the TextChanged handlers, which convert the values back to W
        ' and redraw the signature plot.
        TxtPhiMin.Text = (PhiMin / 1000).ToString
        TxtPhiMax.Text = (PhiMax / 1000).ToString

        GrdComfort.Rows.Clear()
        TrvZone.Nodes.Clear()
        ' Rows.Add with a count below one throws, hence the guard for a building with no zones.
        If Prog.edif.zone.Count > 0 Then GrdComfort.Rows.Add(Prog.edif.zone.Count)
        For i = 0 To Prog.edif.zone.Count - 1
            GrdComfort.Rows(i).HeaderCell.Value = Prog.edif.zone(i).descr
            ' Nodes are added in zone order, so a node's Index is its zone index. The AfterCheck
            ' handler relies on this.
            TrvZone.Nodes.Add(Prog.edif.zone(i).descr)
        Next
        Visualizza()
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As System.EventArgs) Handles DtpIni.ValueChanged
        DataIni = DtpIni.Value
        Visualizza()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        DataFin = DtpFin.Value
        Visualizza()
    End Sub

    Private Sub Visualizza()
        ' Date pickers can raise ValueChanged before the first activation, when there is no zone
        ' array yet.
        If bZo Is Nothing Then Return

        VisualizzaComfort()
        VisualizzaFirma()
        VisualizzaFreq()
        VisualizzaQmese()
    End Sub

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCat.SelectedIndexChanged
        CatComfort = CboCat.SelectedIndex + 1
        VisualizzaComfort()
    End Sub

    Private Sub TxtTminCom_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTminCom.KeyUp
        ' Val reads only the leading number. Partial input gives a partial value, and empty text
        ' gives 0.
        TminCom = Val(VirgPunto(TxtTminCom.Text))
        VisualizzaComfort()
    End Sub

    Private Sub FrmGrafici_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TxtTmaxCom_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTmaxCom.KeyUp
        TmaxCom = Val(VirgPunto(TxtTmaxCom.Text))
        VisualizzaComfort()
    End Sub

    Private Sub ChkZone_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub ScriviComfort()
        If GrdComfort.Rows.Count = 0 Then Return
        For i = 0 To Prog.edif.zone.Count - 1
            Dim zon = Prog.edif.zone(i).Comfort
            zon.Calcola(DataIni, DataFin, Prog.edif.zone(i).ThetaOp, CatComfort)
            With GrdComfort.Rows(i)
                ' An empty range gives OreTot = 0. This branch avoids dividing by it and clears
                ' the distance cells.
                If zon.OreTot = 0 Then
                    .Cells(0).Value = "0/0"
                    .Cells(1).Value = "0/0"
                    .Cells(2).Value = ""
                    .Cells(3).Value = "0/0"
                    .Cells(4).Value = ""
                Else
                    ' For example, OreCom = 30 and OreTot = 120 give 25.0%, shown as "30/120
                    ' (25.0%)".
                    Dim perc As Double = 100 * zon.OreCom / zon.OreTot
                    .Cells(0).Value = zon.OreCom.ToString + "/" + zon.OreTot.ToString + " (" + perc.ToString("0.0") + "%)"

                    perc = 100 * zon.OreFreddo / zon.OreTot
                    .Cells(1).Value = zon.OreFreddo.ToString + "/" + zon.OreTot.ToString + " (" + perc.ToString("0.0") + "%)"
                    .Cells(2).Value = (zon.DTfreddo).ToString("0.00")
                    perc = 100 * zon.OreCaldo / zon.OreTot
                    .Cells(3).Value = zon.OreCaldo.ToString + "/" + zon.OreTot.ToString + " (" + perc.ToString("0.0") + "%)"
                    .Cells(4).Value = (zon.DTcaldo).ToString("0.00")
                End If
            End With
        Next
    End Sub

    Private Sub TrvZone_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TrvZone.AfterSelect

    End Sub

    Private Sub VisualizzaComfort()

        Dim TteMax As Double = Prog.clima.TeMax
        Dim TteMin As Double = Prog.clima.TeMin
        ' Range of the plot's temperature axis, taken from TeRm over the same hour window that is
        ' drawn.
        For d = DataToOra(DataIni) - 24 To DataToOra(DataFin)
            If TteMax > Prog.clima.TeRm(d) Then TteMax = Prog.clima.TeRm(d)
            If TteMin < Prog.clima.TeRm(d) Then TteMin = Prog.clima.TeRm(d)

        Next

        graf.InitComfort(PicComfort.Width, PicComfort.Height, TteMax, TteMin, TminCom, TmaxCom, CatComfort)

        Dim bUsa As Integer = 0
        If bZo Is Nothing Then Return

        For i = 0 To Prog.edif.zone.Count - 1
            ' bUsa numbers only the checked zones, so colours follow their position among the
            ' checked ones. With zones 0 and 2 checked, these get ColZona(1) and ColZona(2), the
            ' same as in the tree.
            If bZo(i) = 1 Then
                bUsa += 1
                With Prog.edif.zone(i)
                    graf.DisegnaComfort(DataToOra(DataIni) - 24, DataToOra(DataFin), Prog.clima.TeRm, .ThetaOp, .PhiDel, ColZona(bUsa))
                End With
            End If
        Next

        PicComfort.Image = graf.img

        ' The table is filled for every zone, checked or not, after the plot is drawn.
        ScriviComfort()
    End Sub

    Private Sub TxtPhiMin_TextChanged(sender As Object, e As EventArgs) Handles TxtPhiMin.TextChanged
        ' The box shows kW and the field stores W, so "2,5" gives 2500 after VirgPunto and Val.
        PhiMin = 1000 * Val(VirgPunto(TxtPhiMin.Text))
        VisualizzaFirma()
    End Sub

    Private Sub TxtPhiMax_TextChanged(sender As Object, e As EventArgs) Handles TxtPhiMax.TextChanged
        PhiMax = 1000 * Val(VirgPunto(TxtPhiMax.Text))
        VisualizzaFirma()
    End Sub

    Private Sub VisualizzaFirma()

        Dim TteMax As Double = Prog.clima.TeMax
        Dim TteMin As Double = Prog.clima.TeMin
        For d = DataToOra(DataIni) - 24 To DataToOra(DataFin)

            ' Here the axis range comes from TeOra, the hourly temperatures, unlike the comfort
            ' plot.
            If TteMax > Prog.clima.TeOra(d) Then TteMax = Prog.clima.TeOra(d)
            If TteMin < Prog.clima.TeOra(d) Then TteMin = Prog.clima.TeOra(d)
        Next
        graf.InitFirma(PicFirma.Width, PicFirma.Height, TteMax, TteMin, PhiMin, PhiMax)

        Dim bUsa As Integer = 0
        If bZo Is Nothing Then Return
        For i = 0 To Prog.edif.zone.Count - 1
            If bZo(i) = 1 Then
                bUsa += 1
                With Prog.edif.zone(i)
                    graf.DisegnaFirma(DataToOra(DataIni) - 24, DataToOra(DataFin), Prog.clima.TeOra, .PhiDel, ColZona(bUsa))
                End With
            End If
        Next

        PicFirma.Image = graf.img

    End Sub

    Private Sub TrvZone_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TrvZone.AfterCheck
        If e.Node.Checked Then
            ' The node index is the zone index, because nodes were added in zone order.
            bZo(e.Node.Index) = 1
        Else
            bZo(e.Node.Index) = 0
        End If
        Dim bUsa As Integer
        For i = 0 To Prog.edif.zone.Count - 1
            If bZo(i) = 1 Then
                bUsa += 1
                ' Uses the same numbering as the plots, so each tree label has the colour of its
                ' curves.
                TrvZone.Nodes(i).ForeColor = ColZona(bUsa)
            Else
                TrvZone.Nodes(i).ForeColor = Color.Black
            End If
        Next
        Visualizza()
    End Sub

    Private Sub NrSuddiv_ValueChanged(sender As Object, e As EventArgs) Handles NrSuddiv.ValueChanged
        nrDiv = CInt(NrSuddiv.Value)
        VisualizzaFreq()

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub VisualizzaFreq()
        If bZo Is Nothing Then Return
        Dim primaO As Integer = DataToOra(DataIni) - 24, ultimaO As Integer = DataToOra(DataFin)
        ' CalcFreqPhi fills the frequency data for the hour window and only the checked zones. The
        ' loop below reads the result through the default indexer and FreqPhiC.
        Prog.edif.CalcFreqPhi(nrDiv, primaO, ultimaO, bZo)
        ' maxell becomes the largest class count of either series, which sets the shared vertical
        ' scale.
        Dim maxell As Double = 0
        For i As Integer = 0 To nrDiv
            If Prog.edif(i) > maxell Then maxell = Prog.edif(i)
            If Prog.edif.FreqPhiC(i) > maxell Then maxell = Prog.edif.FreqPhiC(i)
        Next
        graf.InitFreq(PicFreq.Width, PicFreq.Height, maxell, nrDiv)
        ' Classes 0 to nrDiv - 2 are drawn as they are. The final class, drawn next, merges the
        ' last two entries. With nrDiv = 20, bars 0 to 18 are single and bar 19 sums entries 19
        ' and 20, giving 20 bars.
        For i As Integer = 0 To nrDiv - 2
            graf.DisegnaFreq(i, nrDiv, Prog.edif(i), Prog.edif.FreqPhiC(i))
        Next
        graf.DisegnaFreq(nrDiv - 1, nrDiv, Prog.edif(nrDiv - 1) + Prog.edif(nrDiv), Prog.edif.FreqPhiC(nrDiv - 1) + Prog.edif.FreqPhiC(nrDiv))

        PicFreq.Image = graf.img
    End Sub

    Private Sub CboZona_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub TxtNrDiv_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Interi(e.KeyChar)
    End Sub

    Private Sub VisualizzaQmese()
        If bZo Is Nothing Then Return


        ' The time axis always spans one full calendar year, whatever dates are selected.
        Dim inizioAnno As New Date(2015, 1, 1), fineAnno As New Date(2015, 12, 31)

        ' Sums the peaks of the checked zones. Heating goes below zero on the axis, so all three
        ' charts share the range -Qmax_H to Qmax_C and can be compared.
        Dim Qmax_H As Double = 0, Qmax_C As Double = 0
        For i As Integer = 0 To Prog.edif.zone.Count - 1
            If bZo(i) = 1 Then
                Qmax_H += Prog.edif.zone(i).QgMax
                Qmax_C += Prog.edif.zone(i).QlMax
            End If

        Next


        graf.InitDisegnoXtempo(PicQmeseH.Width, PicQmeseH.Height, inizioAnno, fineAnno, -Qmax_H, Qmax_C, "Wh")
        ' Arguments 1, -1 and 0 produce the images for PicQmeseH, PicQmeseC and PicQmese
        ' respectively. Each is copied out before the next Init resets graf.
        Prog.edif.DisegnaQmese(graf, 1, bZo)
        PicQmeseH.Image = graf.img

        graf.InitDisegnoXtempo(PicQmeseC.Width, PicQmeseC.Height, inizioAnno, fineAnno, -Qmax_H, Qmax_C, "Wh")
        Prog.edif.DisegnaQmese(graf, -1, bZo)
        PicQmeseC.Image = graf.img

        graf.InitDisegnoXtempo(PicQmese.Width, PicQmese.Height, inizioAnno, fineAnno, -Qmax_H, Qmax_C, "Wh")
        Prog.edif.DisegnaQmese(graf, 0, bZo)
        PicQmese.Image = graf.img
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub
End Class
