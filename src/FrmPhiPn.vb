' Edits two profile sets of one zone, an H side and a C side, each with a default value, an
' emission type, a factor, a grid of hourly profiles and a time chart. On activation the zone is
' fetched from Prog.edif.zone and Carica fills the controls, after which text, combo and picker
' events write straight back into the zone object. Grid buttons and the Agg and Apri buttons
' change the profile collections, then CalcVal recomputes and DisegnaH or DisegnaC redraws through
' the shared graf. Values are shown divided by 1000 and C values with the sign flipped, so the C
' side is stored negative. Each control's Tag picks the side: 1 means C, anything else H.
Imports System.Collections.ObjectModel
Imports it.anit.base
Public Class FrmPhiPn
    ''' <summary>
    ''' 1-based position of the zone in Prog.edif.zone; it must be set before the form is first
    ''' activated.
    ''' </summary>
    Public indZona As Integer
    Dim zona As New ClsZonaDina
    Dim graf As New ClsGrafOra
    ''' <summary>
    ''' Chart windows, set only from the date pickers' ValueChanged events, so they keep Date's
    ''' default value until those fire.
    ''' </summary>
    Dim DataIniH, DataFinH, DataIniC, DataFinC As Date
    Public Sub FrmUte_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, including a return from the modal dialogs, so the zone and
        ' both grids are reloaded each time.
        zona = Prog.edif.zone.Item(indZona - 1)
        Carica()
    End Sub

    Private Sub Carica()
        ' Shown in thousandths: a ValDef of 2500 displays 2.5, and a C ValDef of -2500 also
        ' displays 2.5.
        TxtPhitH.Text = (zona.PhiPnH.ValDef / 1000).ToString
        TxtPhiC.Text = (-zona.PhiPnC.ValDef / 1000).ToString
        Dim Fch = zona.FcH
        Dim Fcc = zona.FcC
        ' TipoEmiss is 1-based while SelectedIndex is 0-based, so TipoEmissH 2 selects the second
        ' item.
        CboEmissH.SelectedIndex = zona.TipoEmissH - 1
        CboEmissC.SelectedIndex = zona.TipoEmissC - 1
        TxtFcH.Text = Fch.ToString
        TxtFcC.Text = Fcc.ToString
        GrdProfiliH.Rows.Clear()
        If zona.PhiPnH.Profili.Count > 0 Then
            ' Adds Count empty rows in one call; AggiornaRiga then fills them using 1-based
            ' indices.
            GrdProfiliH.Rows.Add(zona.PhiPnH.Profili.Count)
            For index = 1 To zona.PhiPnH.Profili.Count
                AggiornaRiga(index, 0)
            Next
        End If
        GrdProfiliC.Rows.Clear()
        If zona.PhiPnC.Profili.Count > 0 Then
            GrdProfiliC.Rows.Add(zona.PhiPnC.Profili.Count)
            For index = 1 To zona.PhiPnC.Profili.Count
                AggiornaRiga(index, 1)
            Next
        End If
    End Sub

    Sub New()

        InitializeComponent()
        Inizializza(Me)
    End Sub

    Private Sub TxtphiH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPhitH.TextChanged
        ' Val reads the leading number and gives 0 for empty text, so typing 2.5 stores 2500. The
        ' assignment in Carica also triggers this handler and its redraw.
        zona.PhiPnH.ValDef = Val(AnitUtil.VirgPunto(TxtPhitH.Text)) * 1000
        DisegnaH()
    End Sub
    Private Sub TxtphiC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPhiC.TextChanged
        ' The sign is flipped on the way in: typing 3 stores -3000.
        zona.PhiPnC.ValDef = -Val(AnitUtil.VirgPunto(TxtPhiC.Text)) * 1000
        DisegnaC()
    End Sub

    Private Sub Txtphi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPhitH.KeyPress, TxtPhiC.KeyPress
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub
    Private Sub DtpIniVis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpIniH.ValueChanged
        DataIniH = DtpIniH.Value
        DisegnaH()
    End Sub

    Private Sub DtpFinVis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFinH.ValueChanged
        DataFinH = DtpFinH.Value
        DisegnaH()
    End Sub
    Private Sub DisegnaH()
        ' The y axis runs from 0 to ValDef, and the vector is plotted from 24 hours before
        ' DataIniH's hour value up to DataFinH's.
        graf.InitDisegnoXtempo(PicProfiliH.Width, PicProfiliH.Height, DataIniH, DataFinH, 0, zona.PhiPnH.ValDef, "W")
        graf.DisegnaVett(AnitUtil.DataToOra(DataIniH) - 24, AnitUtil.DataToOra(DataFinH), zona.PhiPnH.Valori, 1, Color.Red, Drawing2D.DashStyle.Solid)
        ' graf serves both charts; each Disegna draws and then hands graf.img to its own picture
        ' box.
        PicProfiliH.Image = graf.img
    End Sub
    Private Sub DisegnaC()
        ' The C chart passes -ValDef as its upper bound and -1 where H passes 1, matching the
        ' negative storage of C values.
        graf.InitDisegnoXtempo(PicProfiliC.Width, PicProfiliC.Height, DataIniC, DataFinC, 0, -zona.PhiPnC.ValDef, "W")
        graf.DisegnaVett(AnitUtil.DataToOra(DataIniC) - 24, AnitUtil.DataToOra(DataFinC), zona.PhiPnC.Valori, -1, Color.Blue, Drawing2D.DashStyle.Solid)
        PicProfiliC.Image = graf.img
    End Sub

    Private Sub DtpIniC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpIniC.ValueChanged
        DataIniC = DtpIniC.Value
        DisegnaC()
    End Sub

    Private Sub DtpFinC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFinC.ValueChanged
        DataFinC = DtpFinC.Value
        DisegnaC()
    End Sub

    Private Sub CboEmiss_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEmissH.SelectedIndexChanged, CboEmissC.SelectedIndexChanged
        Dim obj As ComboBox = sender
        ' Tag 1 marks the C combo, so its index goes to TipoEmissC.
        If CByte(obj.Tag) = 1 Then
            zona.TipoEmissC = obj.SelectedIndex + 1
            TxtFcC.Text = zona.FcC.ToString
        Else
            zona.TipoEmissH = obj.SelectedIndex + 1
            TxtFcH.Text = zona.FcH.ToString
        End If
    End Sub

    Private Sub TxtFcH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFcH.TextChanged
        ' No redraw here, because the factor is not plotted.
        zona.FcH = Val(AnitUtil.VirgPunto(TxtFcH.Text))

    End Sub

    Private Sub TxtFcC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFcC.TextChanged
        zona.FcC = Val(AnitUtil.VirgPunto(TxtFcC.Text))
    End Sub

    Private Sub GrdProfili_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdProfiliH.CellClick, GrdProfiliC.CellClick
        Dim objGridView As DataGridView = sender
        ' Tag 1 selects the C profiles and any other value selects H; the same value is later
        ' passed to AggiornaRiga.
        Dim indProfili As Byte = objGridView.Tag   ' da utilizzare per tutte le modifiche ai profili

        Dim profili As New Collection(Of ClsProfiloOrario)
        If indProfili = 1 Then
            profili = zona.PhiPnC.Profili
        Else
            profili = zona.PhiPnH.Profili
        End If

        ' Header clicks give RowIndex -1 and leave before anything is changed or redrawn.
        If e.RowIndex < 0 Then Exit Sub
        ' Columns 7, 8 and 9 hold the Modifica, Duplica and Elimina labels set in AggiornaRiga;
        ' clicks on any other column only recompute and redraw.
        Select Case e.ColumnIndex
            Case 7
                'modifica
                With FrmProfilo
                    If indProfili = 1 Then .Tipo = 6 Else .Tipo = 5
                    ' The dialog works on a clone, and only a non-Nothing result is copied back as
                    ' a fresh clone, so the stored profile is never shared with the dialog.
                    .pro = profili.Item(e.RowIndex).Clone
                    .ShowDialog()
                    If Not .pro Is Nothing Then profili.Item(e.RowIndex) = .pro.Clone
                    .Close()
                    .Dispose()
                End With
                ' RowIndex is 0-based while AggiornaRiga takes 1-based indices.
                AggiornaRiga(e.RowIndex + 1, indProfili)

            Case 8
                'duplica
                Dim pro As New ClsProfiloOrario
                pro = profili.Item(e.RowIndex).Clone
                profili.Add(pro)
                objGridView.Rows.Add()
                ' The new row is the last one, so Rows.Count is its 1-based index and matches the
                ' profile just appended to the collection.
                AggiornaRiga(objGridView.Rows.Count, indProfili)
            Case 9
                'elimina
                If MessageBox.Show("Eliminare il profilo '" & profili.Item(e.RowIndex).descr & "'?", "Elimina", MessageBoxButtons.OKCancel) = System.Windows.Forms.DialogResult.OK Then
                    ' The profile and its grid row are removed at the same index, which keeps the
                    ' grid aligned with the collection.
                    profili.RemoveAt(e.RowIndex)
                    objGridView.Rows.RemoveAt(e.RowIndex)
                End If
        End Select
        ' Both sides are recomputed and redrawn, whichever grid was clicked.
        zona.PhiPnH.CalcVal()
        zona.PhiPnC.CalcVal()
        DisegnaH()
        DisegnaC()
    End Sub

    Private Sub BtnSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSalvaH.Click, BtnSalvaC.Click
        Dim bot As Button = sender
        Dim pro As ClsProfilo
        If CByte(bot.Tag) = 1 Then pro = zona.PhiPnC Else pro = zona.PhiPnH
        Dim descr = pro.Descr
        ' Gives InputBox a non-Nothing default when no description exists yet.
        If descr Is Nothing Then descr = ""
        pro.Descr = InputBox("Descrizione", , descr)
        pro.Salva()
        MessageBox.Show("Salvataggio eseguito")
    End Sub

    Private Sub BtnApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnApriC.Click, BtnApriH.Click
        Dim bot As Button = sender
        Dim Braffr As Byte = bot.Tag
        FrmArchProfili.CboTipo.SelectedIndex = 4
        FrmArchProfili.ShowDialog()
        ' An ID above 0 replaces the whole profile object with a new one of type 6 for C or 5 for
        ' H, loaded from the archive.
        If FrmArchProfili.ID > 0 Then
            If Braffr = 1 Then
                zona.PhiPnC = New ClsProfilo(6)
                zona.PhiPnC.Apri(FrmArchProfili.ID)
                DisegnaC()
            Else
                zona.PhiPnH = New ClsProfilo(5)
                zona.PhiPnH.Apri(FrmArchProfili.ID)
                DisegnaH()
            End If
        End If
        FrmArchProfili.Dispose()
    End Sub

    Private Sub BtnAgg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAggC.Click, BtnAggH.Click
        Dim bot As Button = sender
        Dim Braffr As Byte = bot.Tag
        With FrmProfilo
            If Braffr = 1 Then
                .Tipo = 6
            Else
                .Tipo = 5
            End If
            .ShowDialog()
            ' Only a non-Nothing dialog result is added, as a clone, together with a new grid row
            ' that AggiornaRiga fills.
            If Not .pro Is Nothing Then
                Dim pro As ClsProfiloOrario = .pro.Clone
                If Braffr = 1 Then
                    zona.PhiPnC.Profili.Add(pro)
                    GrdProfiliC.Rows.Add()
                    AggiornaRiga(zona.PhiPnC.Profili.Count, Braffr)
                Else
                    zona.PhiPnH.Profili.Add(pro)
                    GrdProfiliH.Rows.Add()
                    AggiornaRiga(zona.PhiPnH.Profili.Count, Braffr)
                End If
            End If
            .Close()
        End With
        zona.PhiPnH.CalcVal()
        zona.PhiPnC.CalcVal()
        DisegnaH()
        DisegnaC()
    End Sub
    Private Sub AggiornaRiga(ByVal Index As Integer, ByVal Braffr As Byte)
        ' Index is 1-based, so 0 or below is ignored.
        If Index < 1 Then Exit Sub
        Dim GrdProfili As New DataGridView
        Dim profilo As New ClsProfiloOrario
        If Braffr = 1 Then
            profilo = zona.PhiPnC.Profili.Item(Index - 1)
            GrdProfili = GrdProfiliC
        Else
            profilo = zona.PhiPnH.Profili.Item(Index - 1)
            GrdProfili = GrdProfiliH
        End If
        ' The row must already exist; each caller adds rows before calling.
        Dim rigagriglia As DataGridViewRow = GrdProfili.Rows.Item(Index - 1)

        rigagriglia.Cells(0).Value = profilo.descr

        rigagriglia.Cells(1).Value = profilo.DataInizio.ToShortDateString
        rigagriglia.Cells(2).Value = profilo.DataFine.ToShortDateString
        Dim giorni As String = ""
        ' Each of the seven BgiornoSett flags equal to 1 adds that day's GiornoSett name, joined
        ' by ", ", so flags 0 and 2 give two names in that order.
        For ii = 0 To 6
            If profilo.BgiornoSett(ii) = 1 Then
                If giorni = "" Then
                    giorni = AnitUtil.GiornoSett(ii)
                Else
                    giorni = giorni & ", " & AnitUtil.GiornoSett(ii)
                End If
            End If
        Next
        rigagriglia.Cells(3).Value = giorni
        rigagriglia.Cells(4).Value = profilo.OraInizio.ToString
        rigagriglia.Cells(5).Value = profilo.OraFine.ToString
        If Braffr = 1 Then
            ' C values are stored negative: a Valore of -1500 displays 1.5.
            rigagriglia.Cells(6).Value = (-profilo.Valore / 1000).ToString
        Else
            rigagriglia.Cells(6).Value = (profilo.Valore / 1000).ToString
        End If
        rigagriglia.Cells(7).Value = "Modifica"
        rigagriglia.Cells(8).Value = "Duplica"
        rigagriglia.Cells(9).Value = "Elimina"
        rigagriglia = Nothing
    End Sub

    Private Sub TxtFc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFcC.KeyPress, TxtFcH.KeyPress
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub PicProfiliC_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicProfiliC.SizeChanged
        ' The chart is sized from the picture box, so a resize needs a redraw.
        DisegnaC()
    End Sub

    Private Sub PicProfiliH_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicProfiliH.SizeChanged
        DisegnaH()
    End Sub

   
End Class
