''' <summary>
''' Heating, cooling, internal gains, ventilation, their hourly rules and the archive of profiles,
''' through the zone's screens as the tree opens them.
''' </summary>
Public Class ProfiliTests

    ''' <summary>
    ''' Answers the next dialog of type T once it is activated, as on a desktop (here no window
    ''' manager activates it).
    ''' </summary>
    Private Shared Sub Dialogo(Of T As Form)(ByVal risposta As Action(Of T))
        ' Raises OnActivated itself before answering, so whatever the form's activation code sets
        ' up is in place when the answer runs.
        AllaProssimaFinestra(Of T)(Sub(f)
                                       Evento(f, "OnActivated", EventArgs.Empty)
                                       risposta(f)
                                   End Sub)
    End Sub

    ''' <summary>
    ''' Opens the main window, adds the zones named and shows the first zone's screen as the
    ''' tree does.
    ''' </summary>
    Private Shared Function Schermata(Of T As Form)(ByVal schermo As Func(Of T), ParamArray ByVal nomi() As String) As T
        Principale()
        Zone(nomi)
        ' Typed as Object so that indZona, which the Form constraint does not expose, can be set
        ' through late binding; 1 picks the first zone of those just added.
        Dim f As Object = schermo()
        f.indZona = 1
        f.Show()
        ' Lets the Load and Shown handlers run before the caller reads or changes the screen.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Scrivi(ByVal txt As TextBox, ByVal testo As String)
        txt.Text = testo
        ' Setting Text alone raises no key event, so an Enter KeyUp follows, as if the user had
        ' typed the value and pressed Enter.
        Evento(txt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Answers the next FrmProfilo with a rule on the given weekdays (0 = Sunday), dates and
    ''' hours.
    ''' </summary>
    Private Shared Sub Regola(ByVal giorni() As Integer, ByVal dal As Date, ByVal al As Date, ByVal oraDa As Integer, ByVal oraA As Integer, ByVal valore As String)
        ' Must be queued before the click that opens FrmProfilo, since that dialog is modal and
        ' the click returns only after it closes.
        Dialogo(Of FrmProfilo)(Sub(f)
                                                Scrivi(f.TxtDescr, "Regola")
                                                ' Each weekday box is ticked when its TabIndex is
                                                ' one of giorni, so TabIndex is the weekday number;
                                                ' the all-days box is left out so only the listed
                                                ' days are set.
                                                f.GrpGiorni.Controls.OfType(Of CheckBox).Where(Function(c) c IsNot f.ChkGioTutti).ToList.ForEach(Sub(c) c.Checked = giorni.Contains(c.TabIndex))
                                                f.DtpIni.Value = dal
                                                f.DtpFin.Value = al
                                                f.OraIni.Value = oraDa
                                                f.OraFin.Value = oraA
                                                f.TxtValore.Text = valore
                                                f.BtnOK.PerformClick()
                                            End Sub)
    End Sub

    <Fact>
    Sub RiscaldamentoConProfiloSettimanale()
        SuFinestre(Sub()
                       Dim f = Schermata(Function() Forms.FrmHeating, "Giorno")
                       f.RbtAmb1.Checked = True
                       Scrivi(f.TxtThetaSet, "20")
                       Scrivi(f.TxtPhit, "2.5")
                       f.CboEmiss.SelectedIndex = 2
                       ' Mondays of March, 8 to 17: 18 °C.
                       Regola({1}, #3/1/2015#, #3/31/2015#, 8, 17, "18")
                       ' Opens the FrmProfilo answered by the Regola queued just before.
                       f.BtnAgg.PerformClick()
                       ' The grid as rebuilt when the window is activated again.
                       Evento(f, "OnActivated", EventArgs.Empty)
                       ' Column 6 of the grid holds the rule's value and column 3 its weekday
                       ' name.
                       Assert.Equal(18.0, CDbl(f.GrdThetaSet.Rows(0).Cells(6).Value))
                       Dim zo = Prog.edif.zone(0)
                       Assert.Equal(1, zo.BTipoAmbH)
                       ' "2.5" typed in kW is stored in W: 2.5 × 1000 = 2500; CboEmiss index 2 is
                       ' stored as type 3.
                       Assert.Equal(2500.0, zo.PhiPnH.ValDef)
                       Assert.Equal(3, zo.TipoEmissH)
                       Assert.Equal(zo.FcH.ToString("0.00"), f.TxtFc.Text)
                       Assert.Equal("Lunedì", f.GrdThetaSet.Rows(0).Cells(3).Value)
                       ' DataToOra(d) - 24 is used throughout as the first hour of day d; 2 March
                       ' 2015 is a Monday.
                       Dim lun = AnitUtil.DataToOra(#3/2/2015#) - 24
                       ' Hours 8 and 17 both take the rule's 18 while 7 and 18 keep the default
                       ' 20, so the rule covers OraIni to OraFin inclusive.
                       Assert.Equal({20.0, 18, 18, 20}, {zo.ThetaSetH(lun + 7), zo.ThetaSetH(lun + 8), zo.ThetaSetH(lun + 17), zo.ThetaSetH(lun + 18)})
                       Assert.Equal(20.0, zo.ThetaSetH(lun + 24 + 12))
                       ' Mondays outside March (23 February, 6 April) keep the default.
                       Assert.Equal(20.0, zo.ThetaSetH(AnitUtil.DataToOra(#2/23/2015#) - 12))
                       Assert.Equal(20.0, zo.ThetaSetH(AnitUtil.DataToOra(#4/6/2015#) - 12))
                       f.rbtAnno.Checked = True
                       Dim punti = f.ChrThetaSet.Series("serieH").Points
                       ' A full year is 365 × 24 = 8760 hourly points.
                       Assert.Equal(8760, punti.Count)
                       Assert.Equal(18.0, punti.First(Function(p) Date.FromOADate(p.XValue) = #3/2/2015 10:00:00 AM#).YValues(0))
                       ' The heating season of zone E (Milano), over the year end.
                       Prog.climaOra.Sigla = "MI"
                       ' punti is the same Points collection, refilled when the range changes; 15
                       ' October to 15 April is 183 days, 4392 points.
                       f.rbtRisc.Checked = True
                       Assert.Equal(183 * 24, punti.Count)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Answers the next message box or input box: sets the input box's text when testo is
    ''' given, queues poi (the answer to the window that follows) and closes it with esito. The
    ''' caption goes into titoli.
    ''' </summary>
    Private Shared Sub Rispondi(ByVal esito As DialogResult, ByVal titoli As List(Of String), Optional ByVal testo As String = Nothing, Optional ByVal poi As Action = Nothing)
        ' Each call answers only the one window that comes next.
        AllaProssimaFinestra(Of Form)(Sub(d)
                                          titoli.Add(d.Text)
                                          If testo IsNot Nothing Then d.Controls.OfType(Of TextBox).First.Text = testo
                                          ' poi runs before the dialog closes, so the handler for
                                          ' the window that follows is queued before control
                                          ' returns to the code that opens it.
                                          poi?.Invoke()
                                          ' Setting DialogResult closes the modal box with that
                                          ' result.
                                          d.DialogResult = esito
                                      End Sub)
    End Sub

    ''' <summary>
    ''' Ticks every row through the header check box (Mono's grid never reports a single box
    ''' ticked, which is what enables Apri and Elimina on Windows).
    ''' </summary>
    Private Shared Sub Tutti(ByVal chk As CheckBox)
        ' Unticked first so that the change to ticked is raised even if the box was already
        ' ticked.
        chk.Checked = False
        chk.Checked = True
    End Sub

    <Fact>
    Sub RaffrescamentoConRegolaModificata()
        SuFinestre(Sub()
                       Dim f = Schermata(Function() Forms.FrmCooling, "Giorno")
                       f.RbtAmb1.Checked = True
                       Scrivi(f.TxtThetaSet, "26")
                       Scrivi(f.TxtPhit, "3")
                       f.TabCool.SelectedTab = f.TabPhi
                       f.CboEmiss.SelectedIndex = 0
                       ' Weekdays of July, 8 to 18: 2 kW.
                       Regola({1, 2, 3, 4, 5}, #7/1/2015#, #7/31/2015#, 8, 18, "2")
                       f.BtnAggPhi.PerformClick()
                       Assert.Equal(2.0, CDbl(f.GrdPhi.Rows(0).Cells(6).Value))
                       Dim zo = Prog.edif.zone(0)
                       Dim giorno = AnitUtil.DataToOra(#7/8/2015#) - 24
                       ' Cooling power is stored negative in W: the default 3 kW gives -3000 and
                       ' the rule's 2 kW gives -2000; 8 July 2015 is a Wednesday.
                       Assert.Equal({-3000.0, -2000}, {zo.PhiPnC(giorno + 7), zo.PhiPnC(giorno + 12)})
                       ' The rule is opened again in FrmProfilo and its value changed.
                       Dim mostrato As String = Nothing
                       Dialogo(Of FrmProfilo)(Sub(p)
                                                               mostrato = p.TxtValore.Text
                                                               p.TxtValore.Text = "1.5"
                                                               p.BtnOK.PerformClick()
                                                           End Sub)
                       ' A click on column 7 of row 0 reopens that rule in FrmProfilo, answered by
                       ' the handler queued above.
                       Evento(f.GrdPhi, "OnCellClick", New DataGridViewCellEventArgs(7, 0))
                       ' Compared with 2.ToString rather than a literal, so the decimal separator
                       ' follows the current culture.
                       Assert.Equal(2.ToString("0.000"), mostrato)
                       ' Four days after 8 July is Sunday 12 July, outside the weekday rule, so
                       ' the default -3000 stays.
                       Assert.Equal({-3000.0, -1500, -3000}, {zo.PhiPnC(giorno + 7), zo.PhiPnC(giorno + 12), zo.PhiPnC(giorno + 24 * 4 + 12)})
                       ' CboEmiss index 0 is expected to leave the cooling factor FcC at 1.
                       Assert.Equal({26.0, 1}, {zo.ThetaSetC.ValDef, zo.FcC})
                       f.rbtAnnoPhi.Checked = True
                       ' Chart point giorno + 11 matches profile hour giorno + 12, and the power
                       ' is plotted as a positive 1500.
                       Assert.Equal(1500.0, f.ChrPhi.Series("serieC").Points(giorno + 11).YValues(0))
                   End Sub)
    End Sub

    <Fact>
    Sub ApportiInterniDuplicatiEdEliminati()
        SuFinestre(Sub()
                       Dim f = Schermata(Function() Forms.FrmAppInt, "Giorno")
                       Scrivi(f.TxtAppIntDef, "150")
                       Regola({0, 6}, #1/1/2015#, #12/31/2015#, 9, 18, "400")
                       f.BtnAgg.PerformClick()
                       ' Column 8 of row 0 duplicates the rule: the profile then has two rules.
                       Evento(f.GrdProfili, "OnCellClick", New DataGridViewCellEventArgs(8, 0))
                       Dim zo = Prog.edif.zone(0)
                       Assert.Equal(2, zo.AppInt.Profili.Count)
                       Dim titoli As New List(Of String)
                       Rispondi(DialogResult.Yes, titoli)
                       ' Column 9 deletes a rule after a confirmation, answered Yes by Rispondi;
                       ' its caption is checked next.
                       Evento(f.GrdProfili, "OnCellClick", New DataGridViewCellEventArgs(9, 0))
                       Assert.Equal({"Elimina"}, titoli)
                       Assert.Equal(1, f.GrdProfili.Rows.Count)
                       Assert.Equal(400.0, CDbl(f.GrdProfili.Rows(0).Cells(6).Value))
                       ' Sunday 4 January, noon, and Monday 5 January, noon.
                       Dim dom = AnitUtil.DataToOra(#1/4/2015#) - 12
                       Assert.Equal({400.0, 150}, {zo.AppInt(dom), zo.AppInt(dom + 24)})
                   End Sub)
    End Sub

    <Fact>
    Sub FlussiDaEsternoDaAltraZonaEPretrattati()
        SuFinestre(Sub()
                       Dim f = Schermata(Function() Forms.FrmVent, "Giorno", "Notte")
                       ' The later assertions read the air density from this climate.
                       Prog.climaOra.Sigla = "MI"
                       ' Indexes 0, 1 and 2 of CboProvAria give outdoor air, another zone and
                       ' pretreated air.
                       For Each prov In {0, 1, 2}
                           Dialogo(Of FrmFlussoVent)(Sub(v)
                                                                      Scrivi(v.TxtDescr, "Flusso " & prov)
                                                                      Scrivi(v.TxtFluDef, "90")
                                                                      v.TxtThetaSup.Text = "16"
                                                                      v.CboProvAria.SelectedIndex = prov
                                                                      If prov = 0 Then
                                                                          Regola({1}, #1/1/2015#, #12/31/2015#, 0, 24, "180")
                                                                          v.BtnAgg.PerformClick()
                                                                          ' Compared to six decimals, the precision the grid
                                                                          ' value carries.
                                                                          Assert.Equal(180.0, CDbl(v.GrdProfili.Rows(0).Cells(6).Value), 6)
                                                                      End If
                                                                      v.BtnOK.PerformClick()
                                                                  End Sub)
                           f.BtnAgg.PerformClick()
                       Next
                       Dim ve = Prog.edif.zone(0).Ventilazione
                       ' The provenance index is not stored as is: 0, 1 and 2 become TipoThetaSup
                       ' 0, 2 and -1.
                       Assert.Equal({0, 2, -1}, ve.Select(Function(v) v.TipoThetaSup))
                       Assert.Equal({"Temperatura esterna", "Zona Notte", "16°C"}, f.GrdVent.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                       ' Monday 5 January, noon: 180 m³/h; Tuesday: 90 m³/h; as W/K.
                       Dim lun = AnitUtil.DataToOra(#1/5/2015#) - 12
                       ' 180 m³/h is 0.05 m³/s; times 1006 and the density it gives the flow as
                       ' W/K; Tuesday's default 90 m³/h gives 0.025.
                       Assert.Equal(0.05 * 1006 * Prog.climaOra.RhoA, ve(0)(lun), 6)
                       Assert.Equal(0.025 * 1006 * Prog.climaOra.RhoA, ve(0)(lun + 24), 6)
                   End Sub)
    End Sub

    <Fact>
    Sub PotenzaSalvataRiapertaEdEliminataInArchivio()
        SuFinestre(Sub()
                       Dim f = Schermata(Function() Forms.FrmHeating, "Giorno")
                       f.RbtAmb1.Checked = True
                       f.TabHeat.SelectedTab = f.TabPhi
                       Scrivi(f.TxtPhit, "3")
                       Regola({1}, #1/1/2015#, #12/31/2015#, 8, 17, "1.5")
                       f.BtnAggPhi.PerformClick()
                       ' A unique name, so the Single lookup in the archive finds exactly one row
                       ' whatever earlier runs left there.
                       Dim nome = "Potenza " & Guid.NewGuid.ToString("N")
                       Dim titoli As New List(Of String)
                       ' Saved, then saved again over itself.
                       Rispondi(DialogResult.OK, titoli, nome, Sub() Rispondi(DialogResult.OK, titoli))
                       f.BtnSalvaPhi.PerformClick()
                       ' The captions come in order: name box and message for the first save, then
                       ' name box, the overwrite question answered Yes and the message, five in
                       ' all.
                       Rispondi(DialogResult.OK, titoli, nome, Sub() Rispondi(DialogResult.Yes, titoli, poi:=Sub() Rispondi(DialogResult.OK, titoli)))
                       f.BtnSalvaPhi.PerformClick()
                       Assert.Equal(5, titoli.Count)
                       ' Index 3 is the overwrite question of the second save.
                       Assert.Equal("Salva", titoli(3))
                       ' Changed to 5 so that the later 3000 shows the archive profile replaced
                       ' it.
                       Scrivi(f.TxtPhit, "5")
                       ' Opened from the archive (the only power profile there): the preview is in kW,
                       ' the zone takes the profile.
                       Dim titoloAsse As String = Nothing, massimo As Double
                       Dialogo(Of FrmArchProfili)(Sub(a)
                                                                   Dim r = a.GrdProfili.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(0).Value) = nome)
                                                                   Evento(a.GrdProfili, "OnCellClick", New DataGridViewCellEventArgs(0, r.Index))
                                                                   titoloAsse = a.ChrProfilo.ChartAreas(0).AxisY.Title
                                                                   massimo = a.ChrProfilo.Series("serie").Points.Max(Function(p) p.YValues(0))
                                                                   ' Apri needs a ticked row; see Tutti.
                                                                   Tutti(a.ChkSel)
                                                                   a.BtnApri.PerformClick()
                                                               End Sub)
                       f.BtnApriPhi.PerformClick()
                       Assert.Equal("[kW]", titoloAsse)
                       ' The preview is in kW: the default 3 is above the rule's 1.5.
                       Assert.Equal(3.0, massimo)
                       Assert.Equal(3000.0, Prog.edif.zone(0).PhiPnH.ValDef)
                       Assert.Equal(1, f.GrdPhi.Rows.Count)
                       ' Deleted after its confirmation.
                       Dim rimasto As Boolean = True
                       Dialogo(Of FrmArchProfili)(Sub(a)
                                                                   Tutti(a.ChkSel)
                                                                   Rispondi(DialogResult.Yes, titoli)
                                                                   a.BtnElim.PerformClick()
                                                                   rimasto = a.GrdProfili.Rows.Cast(Of DataGridViewRow).Any(Function(x) CStr(x.Cells(0).Value) = nome)
                                                                   ' Cancel closes the archive after the deletion, so
                                                                   ' the zone's profile is not replaced.
                                                                   a.DialogResult = DialogResult.Cancel
                                                               End Sub)
                       f.BtnApriPhi.PerformClick()
                       Assert.Equal("Elimina", titoli.Last)
                       Assert.False(rimasto)
                   End Sub)
    End Sub

    <Fact>
    Sub RegoleOltreFineAnnoEOltreMezzanotte()
        Dim p As New ClsProfilo(1)
        ' DataInizio after DataFine makes the rule run from 1 December across the year end to 31
        ' January.
        p.Profili.Add(New ClsProfiloOrario With {.DataInizio = #12/1/2015#, .DataFine = #1/31/2015#, .OraInizio = 8, .OraFine = 17, .BgiornoSett = {1, 1, 1, 1, 1, 1, 1}, .Valore = 5})
        ' OraInizio after OraFine makes the rule run from 22 through midnight to 6.
        p.Profili.Add(New ClsProfiloOrario With {.DataInizio = #7/1/2015#, .DataFine = #7/31/2015#, .OraInizio = 22, .OraFine = 6, .BgiornoSett = {1, 1, 1, 1, 1, 1, 1}, .Valore = 9})
        p.CalcVal()
        ' Hour h of day d, counted from its first hour.
        Dim ora = Function(d As Date, h As Integer) p(AnitUtil.DataToOra(d) - 24 + h)
        ' Mid-December and mid-January noon take 5; June, and 20:00 (outside 8 to 17), give 0
        ' because no default is set.
        Assert.Equal({5.0, 5, 0, 0}, {ora(#12/15/2015#, 12), ora(#1/15/2015#, 12), ora(#6/15/2015#, 12), ora(#12/15/2015#, 20)})
        ' 23:00 and 3:00 in July take 9; noon and August give 0.
        Assert.Equal({9.0, 9, 0, 0}, {ora(#7/10/2015#, 23), ora(#7/10/2015#, 3), ora(#7/10/2015#, 12), ora(#8/10/2015#, 23)})
    End Sub

End Class
