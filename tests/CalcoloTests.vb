Imports Microsoft.Office.Interop

''' <summary>
''' The hourly calculation of a zone and of the building, and the screens that show and export
''' its results, opened from the main window's tree.
''' </summary>
Public Class CalcoloTests

    ''' <summary>
    ''' Answers the next message boxes, one after the other, with the given buttons; the list
    ''' handed back fills with their captions.
    ''' </summary>
    Private Shared Function Rispondi(ParamArray risposte() As DialogResult) As List(Of String)
        Dim titoli As New List(Of String)
        Dim prossima As Action(Of Integer) = Nothing
        prossima = Sub(n)
                       If n = risposte.Length Then Exit Sub
                       AllaProssimaFinestra(Of Form)(Sub(f)
                                                         titoli.Add(f.Text)
                                                         prossima(n + 1)
                                                         f.DialogResult = risposte(n)
                                                     End Sub)
                   End Sub
        prossima(0)
        Return titoli
    End Function

    ''' <summary>
    ''' Shows the screen behind the tree node named, as a click on it does, and activates it.
    ''' </summary>
    Private Shared Function Apri(Of T As Form)(ByVal main As FrmMainIcaro, ByVal nodo As String) As T
        main.TrvProg.SelectedNode = main.TrvProg.Nodes.Find(nodo, True)(0)
        Dim f = Application.OpenForms.OfType(Of T).Single
        Evento(f, "OnActivated", EventArgs.Empty)
        Return f
    End Function

    ''' <summary>
    ''' Outer 0.10 m of mineral wool, inner 0.20 m of concrete (layer resistance 2.5870 m²K/W),
    ''' with the mass spread evenly and the nodes FrmStruttOpa and FrmClassMassa leave it.
    ''' </summary>
    Private Shared Function Parete(ByVal descr As String, ByVal orient As Integer) As ClsPareteIcaro
        Dim par As New ClsPareteIcaro(Prog.climaOra) With {.Descr = descr, .Orient = orient}
        par.materiali.Add(New ClsMateriale With {.Descr = "Lana minerale", .Spess = 0.1, .Lambda = 0.04, .Rho = 40, .C = 1030})
        par.materiali.Add(New ClsMateriale With {.Descr = "Calcestruzzo", .Spess = 0.2, .Lambda = 2.3, .Rho = 2300, .C = 1000})
        par.CalcTot()
        par.ClassMassa = 4
        par.Bint = 0
        Return par
    End Function

    ''' <summary>
    ''' The main window, with Milan's climate.
    ''' </summary>
    Private Shared Function Milano() As FrmMainIcaro
        Dim main = Principale()
        Prog.climaOra.Sigla = "MI"
        Return main
    End Function

    ''' <summary>
    ''' Milan's climate and the zones named, each of 50 m²: walls of 20 m² to the south and to the
    ''' north, two windows of 1.2 × 1.25 m to the south, 300 W of internal gains, 0.0125 m³/s of
    ''' outdoor air; a dwelling (20 °C for heating, 26 °C for cooling) with 5 kW of each.
    ''' </summary>
    Private Shared Function Progetto(ParamArray nomi() As String) As FrmMainIcaro
        Dim main = Milano()
        Zone(nomi)
        For Each zo In Prog.edif.zone
            zo.AreaN = 50
            zo.DestUso = 1
            Dim par = Parete("Muro", 1)
            par.AreeOrient(1) = 20
            par.AreeOrient(5) = 20
            zo.struttEst.pareti.Add(par)
            Dim fin As New ClsFinestra(Prog.climaOra) With {.Descr = "Finestra", .U = 1.8, .Lw = 1.2, .Hw = 1.25}
            fin.Trasp.Ggln = 0.6
            fin.Nr(1) = 2
            zo.struttEst.finestre.Add(fin)
            zo.AppInt.ValDef = 300
            zo.Ventilazione.Add(New ClsVent With {.ValDef = 0.0125})
            zo.PhiPnH.ValDef = 5000
            zo.PhiPnC.ValDef = -5000
        Next
        main.CaricaProg()
        Return main
    End Function

    ''' <summary>
    ''' The project of Progetto, calculated as "Calcola edificio" does.
    ''' </summary>
    Private Shared Function Calcolato(ParamArray nomi() As String) As FrmMainIcaro
        Dim main = Progetto(nomi)
        Prog.edif.Calcola(0, 8760)
        Return main
    End Function

    Private Shared Function Ore(ByVal v() As Double, ByVal test As Func(Of Double, Boolean)) As IEnumerable(Of Double)
        Return v.Skip(1).Take(8760).Where(test)
    End Function

    <Fact>
    Sub SiCalcolaUnaZona()
        SuFinestre(Sub()
                       Dim main = Progetto("Giorno")
                       Dim titolo = Rispondi(DialogResult.Yes)
                       Dim f = Apri(Of FrmCalc)(main, "ndCalc")
                       Assert.Equal({"Calcola"}, titolo)
                       Dim zo = Prog.edif.zone(0)
                       Dim riga = Function(r As Integer) Enumerable.Range(0, 5).Select(Function(k) CDbl(f.GrdRis.Rows(r).Cells(k).Value)).ToArray
                       ' Heating: the largest hourly power [kW], the energy [kWh] as the sum of the
                       ' hourly powers, the lowest operative temperature, hours and days in use.
                       Dim h = Ore(zo.PhiDel, Function(p) p > 0)
                       Assert.Equal({h.Max / 1000, h.Sum / 1000, zo.ThetaOp.Min, h.Count}, riga(0).Take(4))
                       Dim c = Ore(zo.PhiDel, Function(p) p < 0)
                       Assert.Equal({-c.Min / 1000, -c.Sum / 1000, zo.ThetaOp.Max, c.Count}, riga(1).Take(4))
                       Assert.InRange(riga(0)(4), h.Count / 24, 365)
                       ' The chart: outdoor air, and each hour's operative temperature in the series
                       ' of its service.
                       Dim punti = Function(s As String) f.ChrTop.Series(s).Points.Where(Function(p) Not Double.IsNaN(p.YValues(0))).Count
                       Assert.Equal({8760, h.Count, c.Count, 8760 - h.Count - c.Count}, {punti("serieTeOra"), punti("seriePhiH"), punti("seriePhiC"), punti("seriePhi")})
                   End Sub)
    End Sub

    <Fact>
    Sub UnaZonaSulTerrenoDisperdeAncheVersoIlTerreno()
        SuFinestre(Sub()
                       Calcolato("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       Dim senza = zo.QHnd
                       zo.terr.Terra = New ClsMateriale With {.Lambda = 2, .Rho = 2000, .C = 1000}
                       zo.terr.Pavimento.FromPar(Parete("Pavimento", 0))
                       zo.terr.Pavimento.Area = 50
                       zo.terr.P = 30
                       zo.terr.CalcLs()
                       Prog.edif.Calcola(0, 8760)
                       Assert.True(zo.QHnd > senza)
                       ' Split under STARIA3D, the floor's four links in series make up the ground's
                       ' and the floor's resistances.
                       Prog.edif.Buni = byMODODISCRBETA.STARIA3D
                       Dim pav As New ClsPareteIcaro(Prog.climaOra, zo.terr.Pavimento)
                       Assert.Equal(zo.terr.Pavimento.Rg + zo.terr.Pavimento.Rc, Enumerable.Range(0, 4).Sum(Function(i) 1 / pav(i)), 9)
                   End Sub)
    End Sub

    <Fact>
    Sub SiCalcolaLEdificioConIRaggruppamenti()
        SuFinestre(Sub()
                       Dim main = Progetto("Giorno", "Notte")
                       Rispondi(DialogResult.Yes)
                       Dim f = Apri(Of FrmCalcEdif)(main, "ndCalcEdif")
                       Dim zone = Prog.edif.zone
                       Assert.Equal({"Giorno", "Notte"}, f.GrdZone.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
                       Assert.Equal(zone(1).QHnd / 1000, f.GrdZone.Rows(1).Cells(3).Value)
                       ' The available powers are typed in kW, a comma taken as the decimal point and
                       ' what is not a number as 0.
                       f.GrdZone.Rows(1).Cells(1).Value = "3,5"
                       Evento(f.GrdZone, "OnCellEndEdit", New DataGridViewCellEventArgs(1, 1))
                       f.GrdZone.Rows(1).Cells(6).Value = "x"
                       Evento(f.GrdZone, "OnCellEndEdit", New DataGridViewCellEventArgs(6, 1))
                       Assert.Equal({3.5, 0.0}, {f.GrdZone.Rows(1).Cells(1).Value, f.GrdZone.Rows(1).Cells(6).Value})
                       Assert.Equal({3500.0, 0.0}, {zone(1).PhiPnH.ValDef, zone(1).PhiPnC.ValDef})
                       ' Two groups: both zones, then the night zone alone; a group of no zone is
                       ' refused.
                       f.TabControl1.SelectedIndex = 1
                       Dim rifiuti As Integer
                       For Each g In {({0, 1}, "Tutte"), ({1}, "Notte")}
                           AllaProssimaFinestra(Of FrmGruppo)(Sub(d)
                                                                  Dim messaggi = Rispondi(DialogResult.OK)
                                                                  d.BtnOK.PerformClick()
                                                                  rifiuti += messaggi.Count
                                                                  d.TxtDescr.Text = g.Item2
                                                                  For Each i In g.Item1
                                                                      d.LstZone.SetItemChecked(i, True)
                                                                  Next
                                                                  d.BtnOK.PerformClick()
                                                              End Sub)
                           f.BtnGruppi.PerformClick()
                       Next
                       Assert.Equal(2, rifiuti)
                       Assert.Equal({1, 2}, Prog.edif.gruppi(0).zone)
                       Dim tutte = f.GrdGruppi.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(x) x.Value).ToArray
                       Assert.Equal({"Tutte", 8.5, (zone(0).PhiHndMax + zone(1).PhiHndMax) / 1000, (zone(0).QHnd + zone(1).QHnd) / 1000,
                                     Math.Min(zone(0).TopMin, zone(1).TopMin)}, tutte.Take(5))
                       ' Sorted by description, the night group comes first; deleting that row deletes
                       ' that group.
                       f.GrdGruppi.Sort(f.GrdGruppi.Columns(1), ComponentModel.ListSortDirection.Ascending)
                       Dim titolo = Rispondi(DialogResult.Yes)
                       Evento(f.GrdGruppi, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                       Assert.Equal({"Elimina"}, titolo)
                       Assert.Equal("Tutte", Prog.edif.gruppi.Single.Descr)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Paints the control as the screen does.
    ''' </summary>
    Private Shared Sub Disegna(ByVal ctl As Control)
        Using bmp As New Bitmap(ctl.Width, ctl.Height), g = Graphics.FromImage(bmp)
            Evento(ctl, "OnPaint", New PaintEventArgs(g, ctl.ClientRectangle))
        End Using
    End Sub

    Private Shared Function Valori(ByVal s As DataVisualization.Charting.Series) As IEnumerable(Of Double)
        Return s.Points.Select(Function(p) p.YValues(0))
    End Function

    <Fact>
    Sub AndamentiOrari()
        SuFinestre(Sub()
                       Dim main = Progetto("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       ' A partition of 10 m² inside the zone, as FrmDiv adds it.
                       Dim div = Parete("Tramezzo", 1)
                       div.Area = 10
                       zo.divInt.pareti.Add(div.CloneDiv(0))
                       Prog.edif.Calcola(0, 8760)
                       Dim f = Apri(Of FrmOra)(main, "ndOra")
                       ' Each of the zone's curves is drawn in the style the legend names it by.
                       Dim zona = f.TrvRisTemp.Nodes(1)
                       For Each nodo As TreeNode In zona.Nodes
                           nodo.Checked = True
                           Dim s = f.ChrTemp.Series.Skip(4).First
                           Dim chiave = f.ChrTemp.Series.Take(4).Single(Function(k) k.BorderDashStyle = s.BorderDashStyle AndAlso k.BorderWidth = s.BorderWidth)
                           Assert.Equal(nodo.Text, chiave.LegendText)
                           nodo.Checked = False
                       Next
                       zona.Nodes(0).Checked = True
                       Assert.Equal(zo.ThetaOp.Skip(1), Valori(f.ChrTemp.Series("serieTop0")))
                       ' One node per inner surface, in the order of the zone's surfaces: walls to
                       ' the south and north, the partition, the windows.
                       Dim sup = zona.Nodes(3).Nodes
                       Assert.Equal(zo.Nsup, sup.Count)
                       sup(3).Checked = True
                       Assert.Equal(zo.ThetaSupI(3).Skip(1), Valori(f.ChrTemp.Series("serieTsup03")))
                       Assert.StartsWith("Finestra", sup(3).Text)
                       ' Loads: the power delivered; radiation: on the south.
                       f.TrvRisPhi.Nodes(0).Nodes(5).Checked = True
                       Assert.Equal(zo.PhiDel.Skip(1), Valori(f.ChrPhi.Series("seriePhipn0")))
                       ' A load unchecked again leaves the zone's temperatures drawn.
                       f.TrvRisPhi.Nodes(0).Nodes(5).Checked = False
                       f.TrvRisTemp.Nodes(0).Nodes(0).Checked = True
                       Assert.Equal(zo.ThetaOp.Skip(1), Valori(f.ChrTemp.Series("serieTop0")))
                       f.TrvRisRad.Nodes(0).Nodes(1).Checked = True
                       Assert.Equal(Prog.climaOra.RadOraOrient(1).Skip(1).Take(8760), Valori(f.ChrRad.Series("serieRadTot1")))
                   End Sub)
    End Sub

    ''' <summary>
    ''' FrmOra's export tab: its question answered Yes, the file dialog given the file and its type
    ''' (0 workbook, 1 text) and saved, then the message boxes that follow answered in turn.
    ''' </summary>
    Private Shared Function Esporta(ByVal f As FrmOra, ByVal file As String, ByVal tipo As Integer, ParamArray risposte() As DialogResult) As List(Of String)
        Dim titoli As List(Of String) = Nothing
        AllaProssimaFinestra(Of Form)(Sub(m)
                                          AllaProssimaFinestra(Of Form)(Sub(dlg)
                                                                            titoli = Rispondi(risposte)
                                                                            Dim tutti As Func(Of Control, IEnumerable(Of Control)) = Nothing
                                                                            tutti = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(tutti(x)))
                                                                            tutti(dlg).OfType(Of ComboBox).First(Function(c) c.Text = "File Excel").SelectedIndex = tipo
                                                                            tutti(dlg).OfType(Of ComboBox).First(Function(c) c.Text = "").Text = file
                                                                            tutti(dlg).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                                                        End Sub)
                                          m.DialogResult = DialogResult.Yes
                                      End Sub)
        f.TabOra.SelectedIndex = 3
        f.TabOra.SelectedIndex = 0
        Return titoli
    End Function

    <Fact>
    Sub SiEsportanoIRisultatiOrari()
        SuFinestre(Sub()
                       Dim main = Calcolato("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       Dim f = Apri(Of FrmOra)(main, "ndOra")
                       ' The outdoor temperature, the zone's operative temperature and power, on the
                       ' first two days.
                       f.TrvRisTemp.Nodes(0).Nodes(0).Checked = True
                       f.TrvRisTemp.Nodes(1).Nodes(0).Checked = True
                       f.TrvRisPhi.Nodes(0).Nodes(5).Checked = True
                       For Each dtp In {f.DtpFinTemp, f.DtpFinPhi, f.DtpFinRad}
                           dtp.Value = #1/2/2015#
                       Next
                       Dim dir = IO.Path.Combine(IO.Path.GetTempPath, "esporta")
                       IO.Directory.CreateDirectory(dir)
                       Dim xlsx = IO.Path.Combine(dir, "orari.xlsx"), txt = IO.Path.Combine(dir, "orari.txt")
                       IO.File.Delete(xlsx)
                       Esporta(f, xlsx, 0)
                       Dim wb As Excel.Workbook = New Excel.Application().Workbooks.Open(xlsx)
                       Assert.Equal({"Dati climatici", "Zona 1"}, {wb.Worksheets(1).Name, wb.Worksheets(2).Name})
                       Dim clima As Object(,) = wb.Worksheets(1).Range("A1").Resize(50, 4).Value
                       Assert.Equal({"Mese", "Giorno", "Ora", "Temperatura [°C]"}, {clima(1, 1), clima(1, 2), clima(1, 3), clima(1, 4)})
                       Assert.Equal({1.0, 2.0, 24.0}, {clima(49, 1), clima(49, 2), clima(49, 3)})
                       Assert.Equal(Prog.climaOra.TeOra(48), clima(49, 4), 12)
                       Assert.Null(clima(50, 1))
                       Dim zona As Object(,) = wb.Worksheets(2).Range("I2").Resize(1, 3).Value
                       Assert.Equal(zo.PhiDel(1), zona(1, 1), 10)
                       Assert.Equal(zo.ThetaOp(1), zona(1, 2), 12)
                       Assert.Null(zona(1, 3))
                       wb.Close()
                       ' Text: an existing file kept when the overwrite is refused, replaced when
                       ' it is accepted.
                       IO.File.WriteAllText(txt, "")
                       Esporta(f, txt, 1, DialogResult.Yes, DialogResult.No)
                       Assert.Equal("", IO.File.ReadAllText(txt))
                       ' The file is then handed to the shell, which has nothing to open it with here
                       ' and says so.
                       Dim titoli = Esporta(f, txt, 1, DialogResult.Yes, DialogResult.Yes, DialogResult.OK)
                       Assert.Equal({"Save", "Esporta"}, titoli.Take(2))
                       Dim righe = IO.File.ReadAllLines(txt)
                       Assert.Equal({"", "DATI CLIMATICI", "", "DATI GIORNO"}, {righe(0), righe(1), righe(51), righe(52)})
                       Assert.Equal(102, righe.Length)
                       Assert.StartsWith($"1; 1; 1; {Prog.climaOra.TeOra(1)}; ; ", righe(3))
                       Assert.StartsWith($"1; 2; 24; ; ; ; ; ; {zo.PhiDel(48)}; {zo.ThetaOp(48)}; ; ; ", righe(101))
                   End Sub)
    End Sub

    <Fact>
    Sub MappeAnnuali()
        SuFinestre(Sub()
                       Dim main = Calcolato("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       Dim f = Apri(Of FrmMappa)(main, "ndMappa")
                       f.CboZona.SelectedIndex = 0
                       f.CboDato.SelectedIndex = 6
                       ' The operative temperature, one cell an hour, from purple at its lowest to
                       ' red at its highest, with a legend of 25 steps.
                       Dim punti = f.ChrMappa.Series(0).Points
                       Assert.Equal(zo.ThetaOp.Skip(1), punti.Select(Function(p) CDbl(p.Tag)))
                       Assert.Equal({20.0.ToString("0.0"), 26.0.ToString("0.0")}, {f.TxtMin.Text, f.TxtMax.Text})
                       Dim colore = Function(v As Double) punti.First(Function(p) CDbl(p.Tag) = v).Color
                       Assert.Equal({Color.FromArgb(127, 0, 127), Color.FromArgb(255, 0, 0)}, {colore(zo.TopMin), colore(zo.TopMax)})
                       Assert.Equal(25, f.ChrMappa.Legends(0).CustomItems.Count)
                       ' The climate: the irradiance on the south. Until a climate series is
                       ' chosen, a change of dates draws nothing.
                       f.CboZona.SelectedIndex = 1
                       f.DtpIni.Value = f.DtpIni.Value.AddDays(1)
                       f.DtpIni.Value = f.DtpIni.Value.AddDays(-1)
                       f.CboClima.SelectedIndex = 2
                       Assert.Equal(Prog.climaOra.RadOraOrient(1).Skip(1).Take(8760), f.ChrMappa.Series(0).Points.Select(Function(p) CDbl(p.Tag)))
                   End Sub)
    End Sub

    <Fact>
    Sub ComfortAdattivo()
        SuFinestre(Sub()
                       ' The zone without plant, as the adaptive model is meant for.
                       Dim main = Progetto("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       zo.PhiPnH.ValDef = 0
                       zo.PhiPnC.ValDef = 0
                       Prog.edif.Calcola(0, 8760)
                       Dim f = Apri(Of FrmComfort)(main, "ndComfort")
                       f.CboCat.SelectedIndex = 1
                       f.GrdComfort.Rows(0).Cells(0).Value = True
                       ' Category II: from 4 K below to 3 K above 0.33·θrm + 18.8.
                       Dim te = Prog.climaOra.TeRm, top = zo.ThetaOp
                       Dim freddo = Enumerable.Range(1, 8760).Where(Function(i) top(i) < 0.33 * te(i) + 18.8 - 4)
                       Dim caldo = Enumerable.Range(1, 8760).Where(Function(i) top(i) > 0.33 * te(i) + 18.8 + 3)
                       Dim quota = Function(n As Integer) $"{n}/8760 ({(100 * n / 8760).ToString("0.0")}%)"
                       Dim riga = f.GrdComfort.Rows(0).Cells
                       Assert.Equal({quota(8760 - freddo.Count - caldo.Count), quota(freddo.Count), quota(caldo.Count)}, {riga(2).Value, riga(3).Value, riga(5).Value})
                       Assert.Equal(freddo.Average(Function(i) 0.33 * te(i) + 14.8 - top(i)), riga(4).Value, 9)
                       Assert.Equal(caldo.Average(Function(i) top(i) - 0.33 * te(i) - 21.8), riga(6).Value, 9)
                       Assert.True(freddo.Count > 100 AndAlso caldo.Count > 100)
                       ' The chart: the comfort line with its band, and a point for each hour.
                       Assert.Equal({22.1, 25.1, 18.1}, {"serieTeOra", "serieTeOraP", "serieTeOraM"}.Select(Function(s) Math.Round(f.ChrComfort.Series(s).Points(1).YValues(0), 6)))
                       Dim p0 = f.ChrComfort.Series(3).Points(0)
                       Assert.Equal({te(1), top(1)}, {p0.XValue, p0.YValues(0)})
                       Disegna(f.ChrComfort)
                   End Sub)
    End Sub

    <Fact>
    Sub FirmaEnergetica()
        SuFinestre(Sub()
                       Dim main = Calcolato("Giorno")
                       Dim f = Apri(Of FrmFirma)(main, "ndFirma")
                       f.TrvZone.Nodes(0).Checked = True
                       ' The hours in use, and their least-squares line across the whole axis.
                       Dim punti = f.ChrFirma.Series(2).Points
                       Dim x = punti.Select(Function(p) p.XValue).ToArray, y = punti.Select(Function(p) p.YValues(0)).ToArray
                       Dim m = Enumerable.Range(0, x.Length).Sum(Function(i) (x(i) - x.Average) * (y(i) - y.Average)) / x.Sum(Function(v) (v - x.Average) ^ 2)
                       Dim retta = f.ChrFirma.Series(3).Points
                       Dim asse = f.ChrFirma.ChartAreas(0).AxisX
                       Assert.Equal({asse.Minimum, asse.Maximum}, retta.Select(Function(p) p.XValue))
                       Assert.Equal(y.Average + m * (asse.Maximum - x.Average), retta(1).YValues(0), 6)
                       Assert.True(m < 0)
                       Disegna(f.ChrFirma)
                   End Sub)
    End Sub

    <Fact>
    Sub AnalisiDellePotenze()
        SuFinestre(Sub()
                       ' A plant of 500 W for heating and 1 kW for cooling, so that it runs at
                       ' every share of its power.
                       Dim main = Progetto("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       zo.PhiPnH.ValDef = 500
                       zo.PhiPnC.ValDef = -1000
                       Prog.edif.Calcola(0, 8760)
                       Dim f = Apri(Of FrmPhi)(main, "ndPhi")
                       f.CboZona.SelectedIndex = 0
                       ' Hours in each band of 5% of the power: the heating ones, the cooling ones.
                       Dim banda = Function(pn As Double, n As Integer) Enumerable.Range(0, n).Select(Function(k) Ore(zo.PhiDel, Function(p) p / pn > 0).Count(Function(p) Math.Min(Fix(n * p / pn), n - 1) = k))
                       Dim colonne = Function(s As String) Valori(f.ChrOreFreqPhi.Series(s)).Select(Function(v) CInt(v))
                       Assert.Equal(banda(500, 20), colonne("serieH"))
                       Assert.Equal(banda(-1000, 20), colonne("serieC"))
                       ' Each month's hours in the four quarters of the power, heating up and cooling
                       ' down; the axis holds the tallest column.
                       Dim mese = Function(s As String) Valori(f.ChrOrexMeseFreqPhi.Series(s))
                       Dim quarti = {"0_25", "25_50", "50_75", "75_100"}
                       Assert.Equal(banda(500, 4), quarti.Select(Function(q) CInt(mese(q & "_H").Sum)))
                       Dim asse = f.ChrOrexMeseFreqPhi.ChartAreas(0).AxisY
                       Assert.InRange(Enumerable.Range(0, 12).Max(Function(i) quarti.Sum(Function(q) mese(q & "_H")(i))), 1, asse.Maximum)
                       Assert.InRange(Enumerable.Range(0, 12).Min(Function(i) quarti.Sum(Function(q) mese(q & "_C")(i))), asse.Minimum, -1)
                       ' Each hour's power as a share of the largest.
                       Assert.Equal(zo.PhiDel.Skip(1).Select(Function(p) p / 500 * 100), Valori(f.ChrPercPhi.Series(0)))
                       ' Across the year end the months run on, October to April; days that end
                       ' before they start still hold their last month.
                       Dim mesi = Function() f.ChrOrexMeseFreqPhi.Series("0_25_H").Points.Select(Function(p) p.XValue)
                       f.DtpIni.Value = #10/15/2014#
                       f.DtpFin.Value = #4/15/2015#
                       Dim asseX = f.ChrOrexMeseFreqPhi.ChartAreas(0).AxisX
                       Assert.Equal({9.0, 17.0}, {asseX.Minimum, asseX.Maximum})
                       Assert.Equal(Enumerable.Range(10, 7).Select(Function(m) CDbl(m)), mesi())
                       f.DtpIni.Value = #1/20/2015#
                       f.DtpFin.Value = #2/5/2015#
                       Assert.Equal({1.0, 2.0}, mesi())
                   End Sub)
    End Sub

    <Fact>
    Sub FabbisognoMensile()
        SuFinestre(Sub()
                       Dim main = Calcolato("Giorno")
                       Dim zo = Prog.edif.zone(0)
                       Dim f = Apri(Of FrmQmese)(main, "ndQmese")
                       f.TrvZone.Nodes(0).Checked = True
                       ' The energy delivered month by month adds up to the year's [kWh].
                       Assert.Equal(zo.QHnd / 1000, Valori(f.ChrQmeseH.Series("serieQdel")).Sum, 6)
                       Assert.Equal(-zo.QCnd / 1000, Valori(f.ChrQmeseC.Series("serieQdel")).Sum, 6)
                       ' Each month the flows stacked in a column add up to the need.
                       Dim pila = {"serieQtr", "serieQtrNeg", "serieQve", "serieQveNeg", "serieQsolW", "serieQint"}
                       For Each grafico In {f.ChrQmeseH, f.ChrQmeseC}
                           Dim serie = grafico.Series
                           For m = 0 To 11
                               Dim i = m
                               Assert.Equal(serie("serieQnd").Points(i).YValues(0), pila.Sum(Function(s) serie(s).Points(i).YValues(0)), 6)
                           Next
                       Next
                   End Sub)
    End Sub

    ''' <summary>
    ''' A zone of 50 m² whose envelope is a floor of 50 m² over open air (neither sky nor
    ''' sun reach it; its absorptance is 0) and 0.02 m³/s of outdoor air; no gains, no windows.
    ''' The floor's layers and outer film give G·A = 50 / (0.1/0.04 + 0.2/2.3 + 1/24.14) = 19.02
    ''' W/K, the air Hv = 0.02 · 1006 · ρ.
    ''' </summary>
    Private Shared Function SuPilotis(ByVal nome As String) As ClsZonaDina
        Zone(nome)
        Dim zo = Prog.edif.zone.Last
        zo.AreaN = 50
        zo.DestUso = 1
        Dim pav = Parete("Solaio", -1)
        pav.Area = 50
        pav.SupEst.Alpha = 0
        zo.struttEst.pareti.Add(pav)
        zo.Ventilazione.Add(New ClsVent With {.ValDef = 0.02})
        Return zo
    End Function

    Private Shared ReadOnly GA As Double = 50 / (0.1 / 0.04 + 0.2 / 2.3 + 1 / 24.14)

    Private Shared Function Hv() As Double
        Return 0.02 * 1006 * Prog.climaOra.RhoA
    End Function

    ''' <summary>
    ''' Holds a SuPilotis zone at 40 °C all year, its plant giving the air the share of its power
    ''' that the air loses, Hv / (Hv + G·A): air and floor then stay together, and the power needed
    ''' is (Hv + G·A) · (40 °C - θe).
    ''' </summary>
    Private Shared Sub A40Gradi(ByVal zo As ClsZonaDina)
        zo.ThetaSetH.ValDef = 40
        zo.ThetaSetC.ValDef = 60
        zo.PhiPnH.ValDef = 1000000
        zo.FcH = Hv() / (Hv() + GA)
    End Sub

    ''' <summary>
    ''' The mean outdoor temperature of the hours from ora on.
    ''' </summary>
    Private Shared Function Te(ByVal ora As Integer) As Double
        Return Prog.climaOra.TeOra.Skip(ora).Take(8761 - ora).Average
    End Function

    <Fact>
    Sub UnaZonaSenzaApportiSiBilanciaConLEsterno()
        SuFinestre(Sub()
                       Milano()
                       Dim zo = SuPilotis("Zona")
                       ' Without plant, over the year the zone is as warm as the air outside.
                       Prog.edif.InitCalc(1, 0)
                       zo.Calcola(0, 8760)
                       Assert.Equal(Te(1), zo.ThetaOp.Skip(1).Average, 0.01)
                       Assert.All(zo.PhiDel, Sub(p) Assert.Equal(0, p))
                       ' Held at 40 °C, as in a steady state.
                       A40Gradi(zo)
                       Prog.edif.InitCalc(1, 0)
                       zo.Calcola(0, 8760)
                       Assert.Equal((Hv() + GA) * (40 - Te(1)), zo.PhiDel.Skip(1).Average, 6)
                   End Sub)
    End Sub

    <Fact>
    Sub DueZoneAccoppiate()
        SuFinestre(Sub()
                       ' A zone held at 40 °C and, behind 20 m² of its wall, one with no plant and
                       ' no other envelope than 0.02 m³/s of outdoor air.
                       Milano()
                       Dim a = SuPilotis("A")
                       A40Gradi(a)
                       Zone("B")
                       Dim b = Prog.edif.zone(1)
                       b.AreaN = 50
                       b.Ventilazione.Add(New ClsVent With {.ValDef = 0.02})
                       Dim par = Parete("Parete", 1)
                       par.Area = 20
                       a.struttInt(1).pareti.Add(par)
                       b.struttInt(0).pareti.Add(par.Clone(1))
                       Prog.edif.Calcola(0, 8760)
                       ' The heat from 40 °C to the air outside crosses in turn the wall with the
                       ' films on its far side (hci 2.5 + hri 5.13), the convection on B's side and
                       ' B's air change; B's operative temperature is the mean of its air and of its
                       ' only surface. The building calculation starts on 1 January from its first
                       ' guess: January is left out.
                       Dim q = (40 - Te(745)) / ((0.1 / 0.04 + 0.2 / 2.3 + 1 / 7.63) / 20 + 1 / (2.5 * 20) + 1 / Hv())
                       Dim aria = Te(745) + q / Hv()
                       Assert.Equal(aria + q / (2.5 * 20) / 2, b.ThetaOp.Skip(745).Average, 0.01)
                   End Sub)
    End Sub

    <Fact>
    Sub IlCieloVistoDaUnVetroDipendeDallaSuaGiacitura()
        SuFinestre(Sub()
                       ' The same panes, one horizontal and one to the south, as one window type
                       ' in a zone and as two in another: the same results.
                       Progetto("A", "B")
                       Dim fin = Prog.edif.zone(0).struttEst.finestre(0)
                       fin.Nr(0) = 1
                       fin.Nr(1) = 1
                       Dim fin2 = Prog.edif.zone(1).struttEst.finestre(0)
                       fin2.Nr(1) = 1
                       Dim orizz = fin2.Clone
                       orizz.Nr(0) = 1
                       orizz.Nr(1) = 0
                       Prog.edif.zone(1).struttEst.finestre.Insert(0, orizz)
                       Prog.edif.Calcola(0, 8760)
                       Assert.Equal(Prog.edif.zone(1).ThetaOp.Skip(1).Select(Function(t) Math.Round(t, 9)), Prog.edif.zone(0).ThetaOp.Skip(1).Select(Function(t) Math.Round(t, 9)))
                   End Sub)
    End Sub

    <Fact>
    Sub UnVetroTraDueZoneUgualmenteCaldeNonDisperde()
        SuFinestre(Sub()
                       ' Two zones held at 40 °C and a window of 1.5 m² from the first to the
                       ' second: the second needs what a zone alone needs, the first only the
                       ' little more that the glass takes of the plant's radiant share and passes
                       ' on.
                       Milano()
                       Dim zone = {SuPilotis("A"), SuPilotis("B")}
                       A40Gradi(zone(0))
                       A40Gradi(zone(1))
                       Dim fin As New ClsFinestra(Prog.climaOra) With {.Descr = "Finestra", .U = 1.8, .Lw = 1.2, .Hw = 1.25}
                       fin.Nr(0) = 1
                       zone(0).struttInt(1).finestre.Add(fin)
                       Prog.edif.Calcola(0, 8760)
                       Dim phi = zone.Select(Function(zo) zo.PhiDel.Skip(745).Average).ToArray
                       Assert.Equal((Hv() + GA) * (40 - Te(745)), phi(1), 1)
                       Assert.InRange(phi(0), phi(1), phi(1) * 1.005)
                   End Sub)
    End Sub

End Class
