' Edits the ground-contact model of one zone of Prog.edif, either a floor on ground or a floor
' over a ventilated crawl space, through a ClsTerraDina held in terreno. Activated picks that
' object by tipoTerr, fills the structure labels through the Carica routines, then loads soil,
' wind and screening values into the controls. Each editing handler writes the parsed value into
' terreno and calls CalcLs, which recalculates and refreshes the results through Aggiorna. Wall,
' floor and bridge edits go through the FrmStruttOpa and FrmStruttPon dialogs and are copied back
' only on OK.
Imports it.zenvozo.base

Public Class FrmTerreno
    ''' <summary>
    ''' 1-based zone number: Activated reads zone(indZona - 1), so 1 selects the first zone.
    ''' </summary>
    Public indZona As Integer
    ''' <summary>
    ''' 1 selects z.vesp and shows the suspended-floor, aeration and height controls; any other
    ''' value selects z.terr and hides them.
    ''' </summary>
    Public tipoTerr As Byte
    Private terreno As ClsTerraDina

    ''' <summary>
    ''' Activated also fires when a modal child dialog closes, so the whole reload from the zone
    ''' repeats after each structure or bridge dialog.
    ''' </summary>
    Private Sub FrmTerreno_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim z As ClsZonaDina
        z = Prog.edif.zone(indZona - 1)
        If tipoTerr = 1 Then
            terreno = z.vesp
            Text = "Su vespaio aerato"
            grpPavSosp.Visible = True
            grpAer.Visible = True
            pnlH.Visible = True
        Else
            terreno = z.terr
            Text = "Su terreno"
            grpPavSosp.Visible = False
            grpAer.Visible = False
            pnlH.Visible = False
        End If

        CaricaPavSosp()
        CaricaPav()
        CaricaMuro()
        CaricaPon()

        With terreno
            txtP.Text = .P.ToString
            txtZ.Text = .Z.ToString
            txtH.Text = .Muri(0).H.ToString
            ' Selecting a combo row fires CboTerra_SelectedIndexChanged, which reloads the soil
            ' from the database; the stored lambda, rho and cp are kept here and written back
            ' afterwards so edited values survive.
            Dim lambda As Double = .Terra.Lambda
            Dim rho As Double = .Terra.Rho
            Dim cp As Double = .Terra.C
            ' Going through -1 makes the next assignment a real change, so the handler runs even
            ' when the index is the same; at -1 its guard does nothing.
            CboTerra.SelectedIndex = -1
            ' TipoTerr is 1-based against the combo rows: TipoTerr 3 selects row 2.
            CboTerra.SelectedIndex = .TipoTerr - 1
            .Terra.Lambda = lambda
            .Terra.Rho = rho
            .Terra.C = cp
            TxtLambda.Text = .Terra.Lambda.ToString
            TxtRho.Text = .Terra.Rho.ToString
            TxtCp.Text = .Terra.C.ToString("0")
            LblRes.Text = .Terra.Res.ToString("0.00")
            LblChi.Text = .Terra.Chi.ToString("0.0")

            ' A Vvent of 0 counts as unset and falls back to the climate's VventM; setting the
            ' text fires TxtV_TextChanged, which stores the value and recomputes Hv.
            txtV.Text = If(.Vvent = 0, Prog.climaOra.VventM, .Vvent).ToString
            txtEps.Text = .Eps.ToString
            ' Checking a radio button fires RbtScherm_CheckedChanged, which sets TipoScherm and
            ' copies terreno.Fw into txtFw; the stored Fw is kept here and put back afterwards.
            Dim fw = .Fw
            ' Clearing every button first makes the matching one change state, so its
            ' CheckedChanged runs even if it was already checked.
            grpScherm.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = False)
            ' A button's TabIndex serves as its screening type code.
            grpScherm.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = x.TabIndex = .TipoScherm)
            txtFw.Text = fw.ToString
            CalcLs()
        End With
    End Sub
    Private Sub CaricaPavSosp()
        With terreno.PavSosp
            lblDescrPavSosp.Text = .Descr
            lblSpessPavSosp.Text = .Spess.ToString
            lblUpavSosp.Text = .U.ToString("0.000")
            lblChiPavSosp.Text = .Chi.ToString("0.00")
        End With
    End Sub
    Private Sub CaricaPav()
        With terreno.Pavimento
            lblDescrPav.Text = .Descr
            lblSpessPav.Text = .Spess.ToString
            lblUpav.Text = .U.ToString("0.000")
            lblChiPav.Text = .Chi.ToString("0.00")
            txtAreaPav.Text = .Area.ToString("0.00")
            lblDt.Text = terreno.Pavimento.D.ToString("0.00")
        End With
    End Sub
    Private Sub CaricaMuro()
        With terreno.Muri(0)
            lblDescrMuro.Text = .Descr
            lblSpessMuro.Text = .Spess.ToString
            lblUmuro.Text = .U.ToString("0.000")
            lblChiMuro.Text = .Chi.ToString("0.00")
            lblDt.Text = terreno.Pavimento.D.ToString("0.00")
            lblDw.Text = terreno.Muri(0).D.ToString("0.00")
        End With
    End Sub
    ''' <summary>
    ''' All result refreshes go through here: terreno recalculates first, then Aggiorna copies the
    ''' results to the labels and grid.
    ''' </summary>
    Private Sub CalcLs()
        terreno.CalcLs()
        Aggiorna()
    End Sub
    Private Sub Aggiorna()
        With terreno
            lblUbf.Text = .Pavimento.Ub.ToString("0.000")
            lblUbw.Text = .Muri(0).Ub.ToString("0.000")
            lblLs.Text = .Ls.ToString("0.00")
            lblHg.Text = .Hg.ToString("0.00")
            LblDelta.Text = .Delta.ToString("0.000")
            LblHpe.Text = .Hpe.ToString("0.0")
            LblHpi.Text = .Hpi.ToString("0.0")
            ' Months 1 to 12 of Phi and ThetaV fill grid rows 0 to 11.
            For i = 1 To 12
                GrdThetaV.Rows(i - 1).Cells(0).Value = .Phi(i)
                GrdThetaV.Rows(i - 1).Cells(1).Value = .ThetaV(i)
            Next
            ' Clears the highlighted cell so no month looks selected.
            GrdThetaV.CurrentCell = Nothing
        End With

    End Sub
    Private Sub TxtDouble_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtP.KeyPress, txtH.KeyPress, txtZ.KeyPress, TxtLambda.KeyPress, TxtCp.KeyPress, TxtRho.KeyPress, txtAreaPav.KeyPress, txtEps.KeyPress, txtV.KeyPress, txtFw.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtV_TextChanged(sender As Object, e As EventArgs) Handles txtV.TextChanged
        ' Val reads only '.' as decimal point, stops at the first character it cannot read and
        ' returns 0 for empty text, so the text goes through VirgPunto first.
        terreno.Vvent = Val(ZenvozoUtil.VirgPunto(txtV.Text))
        terreno.CalcHV()
        ' Writing lblHv fires LblHv_TextChanged and so CalcLs, but only when the two-decimal text
        ' differs from the current one.
        lblHv.Text = terreno.Hv.ToString("0.00")
    End Sub
    Private Sub TxtEps_TextChanged(sender As Object, e As EventArgs) Handles txtEps.TextChanged
        terreno.Eps = Val(ZenvozoUtil.VirgPunto(txtEps.Text))
        lblHv.Text = terreno.Hv.ToString("0.00")
    End Sub
    ''' <summary>
    ''' The label doubles as the recalculation trigger for wind speed, emissivity and Fw edits.
    ''' </summary>
    Private Sub LblHv_TextChanged(sender As Object, e As EventArgs) Handles lblHv.TextChanged
        CalcLs()
    End Sub
    Private Sub RbtScherm_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSchermPro.CheckedChanged, rbtSchermMed.CheckedChanged, rbtSchermEsp.CheckedChanged
        Dim rdb = DirectCast(sender, RadioButton)
        ' CheckedChanged fires for the button losing its check too; only the newly checked one
        ' updates terreno.
        If rdb.Checked Then
            terreno.TipoScherm = rdb.TabIndex
            ' Setting txtFw fires TxtFw_TextChanged, which stores Fw back into terreno.
            txtFw.Text = terreno.Fw.ToString
        End If

    End Sub
    Private Sub TxtFw_TextChanged(sender As Object, e As EventArgs) Handles txtFw.TextChanged
        terreno.Fw = Val(ZenvozoUtil.VirgPunto(txtFw.Text))
        lblHv.Text = terreno.Hv.ToString("0.00")
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        modCom.Inizializza(Me)
        ZenvozoForm.MesiGrd(GrdThetaV, 0)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Dim cn As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM materiali WHERE norma='10456' AND cat='ROC' ORDER BY ID", ZenvozoIO.conn)
        Dim dr As OleDb.OleDbDataReader
        dr = cn.ExecuteReader()
        While dr.Read
            CboTerra.Items.Add(dr("descr").ToString)
        End While
        dr.Close()
    End Sub

    Private Sub BtnPav_Click(sender As Object, e As EventArgs) Handles btnPav.Click
        FrmStruttOpa.indConf = -1
        ' The dialog edits a ClsPareteIcaro built from the floor; only on OK is it copied back
        ' with FromPar.
        FrmStruttOpa.parete = New ClsPareteIcaro(Prog.climaOra, terreno.Pavimento)
        If FrmStruttOpa.ShowDialog = DialogResult.OK Then
            With terreno.Pavimento
                .FromPar(FrmStruttOpa.parete)
                ' Area is reapplied from txtAreaPav after FromPar, so the floor keeps the area
                ' entered on this form.
                .Area = Val(ZenvozoUtil.VirgPunto(txtAreaPav.Text))
            End With
            CalcLs()
            CaricaPav()
        End If
    End Sub

    Private Sub BtnPavSosp_Click(sender As Object, e As EventArgs) Handles btnPavSosp.Click
        ' The suspended-floor dialog is opened with indConf -2 instead of -1.
        FrmStruttOpa.indConf = -2
        FrmStruttOpa.parete = New ClsPareteIcaro(Prog.climaOra, terreno.PavSosp)
        If FrmStruttOpa.ShowDialog = DialogResult.OK Then
            terreno.PavSosp.FromPar(FrmStruttOpa.parete)
            CaricaPavSosp()
            CalcLs()
        End If
    End Sub

    Private Sub BtnMuro_Click(sender As Object, e As EventArgs) Handles btnMuro.Click
        FrmStruttOpa.indConf = -1
        FrmStruttOpa.parete = New ClsPareteIcaro(Prog.climaOra, terreno.Muri(0))
        If FrmStruttOpa.ShowDialog = DialogResult.OK Then
            terreno.Muri(0).FromPar(FrmStruttOpa.parete)
            CalcLs()
            CaricaMuro()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the bridge grid from terreno.ponti, one row per item in list order.
    ''' </summary>
    Sub CaricaPon()
        With GrdPon.Rows
            .Clear()
            For Each p In terreno.ponti
                .Add()
                ScriviRigaPon(p, .Count - 1)
            Next
        End With
        GrdPon.CurrentCell = Nothing
    End Sub
    Private Sub ScriviRigaPon(ByVal pon As ClsGiunto, ByVal rowIndex As Integer)
        With GrdPon.Rows(rowIndex)
            ' The header holds the 1-based list position; GrdPon_CellClick reads it back to find
            ' the bridge.
            .HeaderCell.Value = (terreno.ponti.IndexOf(pon) + 1).ToString
            .Cells(0).Value = pon.Descr
            .Cells(1).Value = pon.LunghTot
            .Cells(2).Value = pon.Psi
            ' Leaves the current cell on the written row; CaricaPon clears it once all rows are
            ' written.
            GrdPon.CurrentCell = .Cells(0)
        End With
    End Sub
    Private Sub GrdPon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdPon.CellClick
        ' Columns 0 to 2 are data; 3, 4 and 5 are the edit, copy and delete actions; header clicks
        ' (RowIndex -1) are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 3 Then Exit Sub
        ' Header "3" gives k = 2, the third bridge in the list.
        Dim k As Integer = CInt(GrdPon.Rows(e.RowIndex).HeaderCell.Value) - 1
        Select Case e.ColumnIndex
            Case 3 'modif
                FrmStruttPon.ponte = terreno.ponti(k)
                If FrmStruttPon.ShowDialog = DialogResult.OK Then
                    terreno.ponti(k) = FrmStruttPon.ponte
                    ScriviRigaPon(terreno.ponti(k), e.RowIndex)
                Else
                    ' Cancelling returns early, so Hg is only recalculated after a real change.
                    Exit Sub
                End If
            Case 4 'copia
                ' The copy goes to the end of the list, and its row gets the next number in the
                ' header.
                terreno.ponti.Add(terreno.ponti(k).Clone)
                GrdPon.Rows.Add()
                ScriviRigaPon(terreno.ponti.Last, GrdPon.Rows.Count - 1)
            Case 5 'elimina
                If MsgBox(String.Format("Eliminare '{0}'?", terreno.ponti(k).Descr), MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.Yes Then
                    terreno.ponti.RemoveAt(k)
                    ' Rebuilding after removal renumbers the headers so they match the shortened
                    ' list.
                    CaricaPon()
                Else
                    Exit Sub
                End If
        End Select
        ' Bridge changes refresh only Hg and its label.
        terreno.CalcHg()
        lblHg.Text = terreno.Hg.ToString("0.00")
    End Sub
    Private Sub BtnAggPon_Click(sender As Object, e As EventArgs) Handles btnAggPon.Click
        If FrmStruttPon.ShowDialog = DialogResult.OK Then
            terreno.ponti.Add(FrmStruttPon.ponte)
            GrdPon.Rows.Add()
            ScriviRigaPon(terreno.ponti.Last, GrdPon.Rows.Count - 1)
            terreno.CalcHg()
            lblHg.Text = terreno.Hg.ToString("0.00")
        End If
    End Sub

    Private Sub CboTerra_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTerra.SelectedIndexChanged
        ' Skips -1, which Activated sets before choosing the stored soil.
        If CboTerra.SelectedIndex >= 0 Then
            terreno.TipoTerr = CboTerra.SelectedIndex + 1
            ' Loads the soil from the same table, norm and category as the constructor query.
            terreno.Terra.Apri(ZenvozoIO.conn, "materiali", terreno.TipoTerr, 0, 0, "10456", "ROC")
            With terreno.Terra
                ' Thickness is fixed at 0.5 after loading, so Res and Chi shown below use it.
                .Spess = 0.5
                TxtLambda.Text = .Lambda.ToString("0.00")
                TxtRho.Text = .Rho.ToString("0")
                TxtCp.Text = .C.ToString("0")
                LblSpess.Text = .Spess.ToString
                LblRes.Text = .Res.ToString("0.00")
                LblChi.Text = .Chi.ToString("0.0")

            End With
            CalcLs()
        End If
    End Sub

    Private Sub TxtAreaPav_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAreaPav.KeyUp
        terreno.Pavimento.Area = Val(ZenvozoUtil.VirgPunto(txtAreaPav.Text))
        ' The same area goes to both the floor on ground and the suspended floor.
        terreno.PavSosp.Area = Val(ZenvozoUtil.VirgPunto(txtAreaPav.Text))
        lblB.Text = terreno.B.ToString("0.00")
        CalcLs()
    End Sub
    Private Sub TxtP_KeyUp(sender As Object, e As KeyEventArgs) Handles txtP.KeyUp
        terreno.Muri(0).P = Val(ZenvozoUtil.VirgPunto(txtP.Text))
        ' Wall area is depth times perimeter: Z 1.5 and P 40 give 60.
        terreno.Muri(0).Area = terreno.Z * terreno.P
        lblB.Text = terreno.B.ToString("0.00")
        CalcLs()
    End Sub
    Private Sub TxtZ_KeyUp(sender As Object, e As KeyEventArgs) Handles txtZ.KeyUp
        terreno.Muri(0).Z = Val(ZenvozoUtil.VirgPunto(txtZ.Text))
        terreno.Muri(0).Area = terreno.Z * terreno.P
        CalcLs()
    End Sub
    Private Sub TxtH_KeyUp(sender As Object, e As KeyEventArgs) Handles txtH.KeyUp
        terreno.Muri(0).H = Val(ZenvozoUtil.VirgPunto(txtH.Text))
        CalcLs()
    End Sub

    Private Sub TxtRho_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRho.KeyUp
        terreno.Terra.Rho = Val(ZenvozoUtil.VirgPunto(TxtRho.Text.ToString))
        LblChi.Text = terreno.Terra.Chi.ToString("0.0")
        CalcLs()
    End Sub
    Private Sub TxtLambda_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLambda.KeyUp
        terreno.Terra.Lambda = Val(ZenvozoUtil.VirgPunto(TxtLambda.Text))
        LblRes.Text = terreno.Terra.Res.ToString("0.00")
        ' A new lambda changes the soil resistance and both the floor and wall D values, so all
        ' three labels are refreshed.
        lblDt.Text = terreno.Pavimento.D.ToString("0.00")
        lblDw.Text = terreno.Muri(0).D.ToString("0.00")
        CalcLs()
    End Sub
    Private Sub TxtCp_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCp.KeyUp
        ' Rho and C both feed Chi, so each handler refreshes LblChi before recalculating.
        terreno.Terra.C = Val(ZenvozoUtil.VirgPunto(TxtCp.Text.ToString))
        LblChi.Text = terreno.Terra.Chi.ToString("0.0")
        CalcLs()
    End Sub
End Class
