''' <summary>
''' The zones and each zone's envelope: FrmZone, FrmStrutt toward the outside and toward another
''' zone with their dialogs, FrmDiv and FrmTerreno, opened from the main window's tree.
''' </summary>
Public Class InvolucroTests

    ''' <summary>
    ''' Selects the tree node named nodo (of zone iz, when given), as a user does.
    ''' </summary>
    Private Shared Sub Apri(ByVal main As FrmMainIcaro, ByVal nodo As String, Optional ByVal iz As Integer = -1)
        Dim nd = If(iz < 0, main.TrvProg.Nodes.Find(nodo, True),
                    main.TrvProg.Nodes.Find("ndZoneH", True)(0).Nodes(iz).Nodes.Find(nodo, True))
        main.TrvProg.SelectedNode = nd(0)
    End Sub

    Private Shared Sub Clicca(ByVal grd As DataGridView, ByVal col As Integer, ByVal riga As Integer)
        Evento(grd, "OnCellClick", New DataGridViewCellEventArgs(col, riga))
    End Sub

    ''' <summary>
    ''' Answers the next message box with risposta, and gives its text to testo.
    ''' </summary>
    Private Shared Sub Rispondi(ByVal risposta As DialogResult, Optional ByVal testo As List(Of String) = Nothing)
        AllaProssimaFinestra(Of Form)(Sub(f)
                                          testo?.Add(TestoMsg(f))
                                          f.DialogResult = risposta
                                      End Sub)
    End Sub

    <Fact>
    Sub LeZoneSiAggiungonoRinominanoDuplicanoEdEliminano()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Apri(main, "ndZone")
                       Dim f = Forms.FrmZone
                       For i = 1 To 3
                           f.btnAddH.PerformClick()
                       Next
                       Cella(f.GrdZone, 0, 1, "Notte")
                       Clicca(f.GrdZone, 4, 1)
                       Rispondi(DialogResult.Yes)
                       Clicca(f.GrdZone, 5, 2)
                       Dim nomi = {"Zona riscaldata", "Notte", "Notte (2)"}
                       Assert.Equal(nomi, Prog.edif.zone.Select(Function(z) z.Descr))
                       Dim nodi = main.TrvProg.Nodes.Find("ndZoneH", True)(0).Nodes.Cast(Of TreeNode)
                       Assert.Equal(nomi, nodi.Select(Function(n) n.Text))
                       Assert.Equal({"Verso l'esterno", "Verso Notte", "Verso Notte (2)", "Su terreno"},
                                    nodi(0).Nodes("ndDispH").Nodes.Cast(Of TreeNode).Take(4).Select(Function(n) n.Text))
                       ' Every zone keeps one list toward each zone, and the lists of the deleted one go.
                       Assert.All(Prog.edif.zone, Sub(z) Assert.Equal(3, z.struttInt.Count))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Raises Activated on a dialog, which Mono under Xvfb does not do when it opens one.
    ''' </summary>
    Private Shared Sub Attiva(ByVal f As Form)
        Evento(f, "OnActivated", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' In FrmStruttOpa: the vertical or horizontal walls, the first picked unless riga &lt; 0, the
    ''' area typed when given, then prima, then OK.
    ''' </summary>
    Private Shared Sub ScegliParete(ByVal vert As Boolean, Optional ByVal area As String = Nothing, Optional ByVal riga As Integer = 0, Optional ByVal prima As Action(Of FrmStruttOpa) = Nothing)
        AllaProssimaFinestra(Of FrmStruttOpa)(Sub(d)
                                                  Attiva(d)
                                                  If vert Then d.rbtOrientVert.Checked = True Else d.rbtOrientOrizz.Checked = True
                                                  If riga >= 0 Then Clicca(d.GrdPareti, 3, riga)
                                                  If area IsNot Nothing Then Scrivi(d, d.txtArea, area, "TxtArea_KeyUp")
                                                  prima?.Invoke(d)
                                                  d.btnOK.PerformClick()
                                              End Sub)
    End Sub

    ''' <summary>
    ''' In FrmStruttPon: the catalogue's first bridge, with length l.
    ''' </summary>
    Private Shared Sub ScegliPonte(ByVal l As String)
        AllaProssimaFinestra(Of FrmStruttPon)(Sub(d)
                                                  Attiva(d)
                                                  Clicca(d.grdPon, 2, 0)
                                                  d.txtLungh.Text = l
                                                  d.btnOK.PerformClick()
                                              End Sub)
    End Sub

    ''' <summary>
    ''' Types testo in the box c of f and lets its KeyUp handler gestore read it.
    ''' </summary>
    Private Shared Sub Scrivi(ByVal f As Form, ByVal c As TextBox, ByVal testo As String, ByVal gestore As String)
        c.Text = testo
        f.GetType.GetMethod(gestore, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {c, New KeyEventArgs(Keys.D0)})
    End Sub

    ''' <summary>
    ''' A catalogue with the two-layer wall (vertical), the same as a floor, a bridge of ψ 0.3
    ''' W/mK and a window 1.2 x 1.25 m (U 1.4, g 0.6); zone A, or the zones given, in the tree.
    ''' </summary>
    Private Shared Function Catalogo(ParamArray nomi() As String) As FrmMainIcaro
        Dim main = Principale()
        Zone(If(nomi.Any, nomi, {"A"}))
        main.CaricaProg()
        Prog.edif.ParProg.Add(CatalogoTests.Muro("Muro"))
        Dim sol = CatalogoTests.Muro("Solaio")
        sol.Orient = -1
        sol.CalcTot()
        Prog.edif.ParProg.Add(sol)
        Prog.edif.PonProg.Add(New ClsGiunto With {.Descr = "Balcone", .Psi = 0.3})
        Prog.edif.FinProg.Add(New ClsFinestra(Prog.climaOra) With {.Descr = "Finestra", .U = 1.4, .Lw = 1.2, .Hw = 1.25})
        Prog.edif.FinProg(0).Trasp.Ggln = 0.6
        Return main
    End Function

    <Fact>
    Sub IDivisoriInterniSiAggiungonoModificanoDuplicanoEdEliminano()
        SuFinestre(Sub()
                       Apri(Catalogo(), "ndDivInt", 0)
                       Dim f = Forms.FrmDiv
                       ' "Interno alla zona" ticked before the wall is picked.
                       ScegliParete(True, "12", -1, Sub(d)
                                                        d.rbtDivInt.Checked = True
                                                        Clicca(d.GrdPareti, 3, 0)
                                                    End Sub)
                       f.btnAggOpa.PerformClick()
                       ' Each face holds half of κ = 464.12 kJ/m²K: 0.1009 m of concrete on one side,
                       ' the wool and 0.0991 m of concrete on the other.
                       Dim div = Prog.edif.zone(0).divInt.pareti
                       Assert.Equal({232.06, 232.06}, div.Select(Function(p) Math.Round(p.Chi, 2)))
                       Assert.Equal({1, 1}, div.Select(Function(p) CInt(p.bDivInt)))
                       Assert.Equal(("Calcestruzzo", 0.0991), (div(1).materiali(0).Descr, Math.Round(div(1).materiali(0).Spess, 4)))
                       ScegliParete(True, "10", -1)
                       Clicca(f.GrdPareti, 5, 0)
                       Clicca(f.GrdPareti, 6, 0)
                       Rispondi(DialogResult.Yes)
                       Clicca(f.GrdPareti, 7, 1)
                       Assert.Equal({10.0, 10.0}, div.Select(Function(p) p.Area))
                       Assert.Equal({"10", "10"}, f.GrdPareti.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(4).Value.ToString))
                   End Sub)
    End Sub

    ''' <summary>
    ''' In the shading dialog T: the first box given its value, the box chk ticked, the other
    ''' boxes given theirs (pairs of name and value), then OK.
    ''' </summary>
    Private Shared Sub Ombra(Of T As Form)(ByVal chk As String, ParamArray valori() As String)
        AllaProssimaFinestra(Of T)(Sub(o)
                                       Attiva(o)
                                       For i = 0 To valori.Length - 1 Step 2
                                           Scrivi(o, CType(o.Controls.Find(valori(i), True)(0), TextBox), valori(i + 1), valori(i) & "_KeyUp")
                                           If i = 0 Then CType(o.Controls.Find(chk, True)(0), CheckBox).Checked = True
                                       Next
                                       CType(o.Controls.Find("BtnOk", True)(0), Button).PerformClick()
                                   End Sub)
    End Sub

    ''' <summary>
    ''' In FrmClassMassa, after prima: the distribution at position i, then OK.
    ''' </summary>
    Private Shared Sub ClasseMassa(ByVal i As Integer, Optional ByVal prima As Action(Of FrmClassMassa) = Nothing)
        AllaProssimaFinestra(Of FrmClassMassa)(Sub(d)
                                                   prima?.Invoke(d)
                                                   d.CboClassMassa.SelectedIndex = i
                                                   d.BtnOK.PerformClick()
                                               End Sub)
    End Sub

    ''' <summary>
    ''' The climate of Milano, chosen in FrmClima.
    ''' </summary>
    Private Shared Sub Milano(ByVal main As FrmMainIcaro)
        Apri(main, "ndClima")
        Forms.FrmClima.cboProv.SelectedItem = Forms.FrmClima.cboProv.Items.Cast(Of Object).First(Function(o) o.ToString.StartsWith("MI"))
    End Sub

    ''' <summary>
    ''' Types valore in a cell of grd, as a user ends the edit.
    ''' </summary>
    Private Shared Sub Cella(ByVal grd As DataGridView, ByVal col As Integer, ByVal riga As Integer, ByVal valore As String)
        grd.Rows(riga).Cells(col).Value = valore
        Evento(grd, "OnCellEndEdit", New DataGridViewCellEventArgs(col, riga))
    End Sub

    ''' <summary>
    ''' A zone's envelope toward the outside: a wall of 20 m² to the south behind a building, its
    ''' mass class; two windows to the south under an overhang; a bridge of 10 m; then the wall
    ''' made 30 m², the window type duplicated, the bridge deleted, and the monthly solar gains.
    ''' </summary>
    <Fact>
    Sub LInvolucroVersoLEsterno()
        SuFinestre(Sub()
                       Dim main = Catalogo()
                       Milano(main)
                       Apri(main, "ndEst", 0)
                       Dim f = Forms.FrmStrutt
                       Dim fOp, fOvh As New List(Of Double)
                       ScegliParete(True, , , Sub(d)
                                                  Cella(d.GrdAree, 0, 0, "20")
                                                  Ombra(Of FrmOmbreOp)("ChkObst", "TxtLw", "5", "TxtLobst", "10", "TxtHobst", "10", "TxtH0", "2")
                                                  Clicca(d.GrdAree, 1, 0)
                                                  fOp.AddRange({2, 15}.Select(Function(c) CDbl(d.GrdAree.Rows(0).Cells(c).Value)))
                                              End Sub)
                       ClasseMassa(0)
                       f.btnAggOpa.PerformClick()
                       AllaProssimaFinestra(Of FrmStruttFin)(Sub(d)
                                                                 Attiva(d)
                                                                 Clicca(d.grdFin, 4, 0)
                                                                 Cella(d.GrdAree, 0, 1, "2")
                                                                 Ombra(Of FrmOmbre)("ChkOvh", "TxtLw", "1.2", "TxtDovh", "1", "TxtLovh", "0.2")
                                                                 Clicca(d.GrdAree, 2, 1)
                                                                 fOvh.AddRange({4, 13, 19}.Select(Function(c) CDbl(d.GrdAree.Rows(1).Cells(c).Value)))
                                                                 d.btnOK.PerformClick()
                                                             End Sub)
                       f.btnAggFin.PerformClick()
                       ScegliPonte("10")
                       f.btnAggPon.PerformClick()
                       ' Obstruction 8 m above the wall's middle, 10 m away: 38.7°. Overhang 1 m deep, 0.2 m
                       ' above a window 1.25 m high: atan(1/0.825) = 50.5°; it shades the window in July
                       ' more than over the year.
                       Assert.Equal(38.66, fOp(0), 2)
                       Assert.InRange(fOp(1), 0.01, 0.99)
                       Assert.Equal(50.5, fOvh(0), 1)
                       Assert.InRange(fOvh(1), 0, fOvh(2) - 0.01)
                       Dim s = Prog.edif.zone(0).struttEst
                       Assert.Equal(1, s.pareti(0).ClassMassa)
                       ' H_T: 0.3627·20 = 7.25, 1.4·2·1.5 = 4.20, 0.3·10 = 3.00 W/K.
                       Assert.Equal({"7.25", "4.20", "3.00", "14.45"}, {f.lblHTopa, f.lblHTfin, f.lblHTpon, f.lblHT}.Select(Function(l) l.Text.Replace(",", ".")))
                       ScegliParete(True, , -1, Sub(d) Cella(d.GrdAree, 0, 0, "30"))
                       Clicca(f.GrdOpa, 14, 0)
                       Clicca(f.GrdFin, 15, 0)
                       Rispondi(DialogResult.Yes)
                       Clicca(f.GrdPon, 5, 0)
                       Assert.Equal({"10.88", "8.40", "0.00", "19.28"}, {f.lblHTopa, f.lblHTfin, f.lblHTpon, f.lblHT}.Select(Function(l) l.Text.Replace(",", ".")))
                       Assert.Equal(38.66, s.pareti(0).ombreOra(1).Ang(0), 2)
                       AllaProssimaFinestra(Of FrmPhiSol)(Sub(d)
                                                              Attiva(d)
                                                              fOp.Clear()
                                                              fOp.AddRange({0, 2}.Select(Function(c) CDbl(d.grdPhi.Rows(6).Cells(c).Value)))
                                                              d.Close()
                                                          End Sub)
                       f.btnPhiSol.PerformClick()
                       Assert.Equal({s.PhiSolW(7), s.PhiSolOp(7)}, fOp)
                       Assert.All(fOp, Sub(x) Assert.True(x > 0))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Between zones A and B, from A: a floor of 15 m² with its mass split on both faces, kept
    ''' mirrored in B as a ceiling; made 20 m², duplicated, deleted; a window and a bridge on A's
    ''' side only.
    ''' </summary>
    <Fact>
    Sub LInvolucroVersoUnAltraZonaSiRispecchia()
        SuFinestre(Sub()
                       Dim main = Catalogo("A", "B")
                       Apri(main, "ndZonaHU", 0)
                       Dim f = Forms.FrmStrutt
                       Dim a = Prog.edif.zone(0).struttInt(1), b = Prog.edif.zone(1).struttInt(0)
                       ' The area typed before the wall is picked is kept.
                       ScegliParete(False, , -1, Sub(d)
                                                     Scrivi(d, d.txtArea, "15", "TxtArea_KeyUp")
                                                     Clicca(d.GrdPareti, 3, 0)
                                                 End Sub)
                       ClasseMassa(2)
                       ' B's copy: the layers the other way round, the same mass split, a ceiling.
                       Dim copia = Sub(p As ClsPareteIcaro, area As Double)
                                       Assert.Equal({"Calcestruzzo", "Lana minerale"}, p.materiali.Select(Function(m) m.Descr))
                                       Assert.Equal((3, 0, area), (CInt(p.ClassMassa), p.Orient, p.Area))
                                   End Sub
                       f.btnAggOpa.PerformClick()
                       copia(b.pareti.Single, 15)
                       Assert.Equal(a.pareti(0).U, b.pareti(0).U)
                       ScegliParete(False, "20", -1)
                       Clicca(f.GrdOpa, 14, 0)
                       copia(b.pareti.Single, 20)
                       Clicca(f.GrdOpa, 15, 0)
                       copia(b.pareti(1), 20)
                       Rispondi(DialogResult.Yes)
                       Clicca(f.GrdOpa, 16, 1)
                       AllaProssimaFinestra(Of FrmStruttFin)(Sub(d)
                                                                 Attiva(d)
                                                                 Clicca(d.grdFin, 4, 0)
                                                                 d.TxtNr.Text = "2"
                                                                 d.btnOK.PerformClick()
                                                             End Sub)
                       f.btnAggFin.PerformClick()
                       ScegliPonte("10")
                       f.btnAggPon.PerformClick()
                       Assert.Equal({1, 1, 1}, {a.pareti.Count, a.finestre.Count, a.ponti.Count})
                       Assert.Equal({1, 0, 0}, {b.pareti.Count, b.finestre.Count, b.ponti.Count})
                       ' 0.3575·20 = 7.15, 1.4·2·1.5 = 4.20, 0.3·10 = 3.00 W/K.
                       Assert.Equal({"7.15", "4.20", "3.00"}, {f.lblHTopa, f.lblHTfin, f.lblHTpon}.Select(Function(l) l.Text.Replace(",", ".")))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Each dialog refuses a missing selection, area, count, size or length with its message.
    ''' </summary>
    <Fact>
    Sub IDialoghiChiedonoCioCheManca()
        Dim testi As New List(Of String)
        SuFinestre(Sub()
                       Dim main = Catalogo()
                       Prog.edif.ParProg.Add(New ClsPareteIcaro(Prog.climaOra) With {.Descr = "Senza massa", .Orient = 1, .U = 1})
                       Apri(main, "ndEst", 0)
                       Dim f = Forms.FrmStrutt
                       Dim ok = Sub(b As Button)
                                    Rispondi(DialogResult.OK, testi)
                                    b.PerformClick()
                                End Sub
                       ScegliParete(True, , -1, Sub(d)
                                                    ok(d.btnOK)
                                                    Clicca(d.GrdPareti, 3, 1)
                                                    ok(d.btnOK)
                                                    Clicca(d.GrdPareti, 3, 0)
                                                    ok(d.btnOK)
                                                    Rispondi(DialogResult.OK, testi)
                                                    Clicca(d.GrdAree, 1, 0)
                                                    Cella(d.GrdAree, 0, 0, "20")
                                                    AllaProssimaFinestra(Of FrmOmbreOp)(Sub(o)
                                                                                            Attiva(o)
                                                                                            Rispondi(DialogResult.OK, testi)
                                                                                            o.ChkObst.Checked = True
                                                                                            o.BtnOk.PerformClick()
                                                                                        End Sub)
                                                    Clicca(d.GrdAree, 1, 0)
                                                    ClasseMassa(0, Sub(c) ok(c.BtnOK))
                                                End Sub)
                       f.btnAggOpa.PerformClick()
                       ' The window and the bridge: OK with none picked, then with the first picked.
                       For Each d In {("grdFin", 4, f.btnAggFin), ("grdPon", 2, f.btnAggPon)}
                           AllaProssimaFinestra(Of Form)(Sub(x)
                                                             Attiva(x)
                                                             Dim bOK = CType(x.Controls.Find("btnOK", True)(0), Button)
                                                             ok(bOK)
                                                             Clicca(CType(x.Controls.Find(d.Item1, True)(0), DataGridView), d.Item2, 0)
                                                             ok(bOK)
                                                             CType(x.Controls.Find("btnAnnulla", True)(0), Button).PerformClick()
                                                         End Sub)
                           d.Item3.PerformClick()
                       Next
                       Assert.Equal({1, 0, 0}, {Prog.edif.zone(0).struttEst.pareti.Count, Prog.edif.zone(0).struttEst.finestre.Count, Prog.edif.zone(0).struttEst.ponti.Count})
                   End Sub)
        Assert.Equal({"Selezionare la struttura da inserire", "Selezionare un elemento con capacità termica maggiore di zero",
                      "Inserire l'area della struttura", "Inserire l'area della superficie", "Inserire le dimensioni della struttura",
                      "Selezionare la distribuzione della massa", "Selezionare il serramento da inserire",
                      "Inserire il numero di serramenti suddivisi per orientamento", "Selezionare il ponte termico da inserire",
                      "Inserire la lunghezza del ponte termico"}, testi)
    End Sub

    ''' <summary>
    ''' FrmTerreno from the tree node nodo of zone A: sand or gravel, the floor (and the suspended
    ''' floor of a crawl space) and the wall from the catalogue, area area, perimeter 40 m.
    ''' </summary>
    Private Shared Function Terreno(ByVal nodo As String, ByVal area As String, Optional ByVal clima As Boolean = False) As FrmTerreno
        Dim main = Catalogo()
        If clima Then Milano(main)
        Apri(main, nodo, 0)
        Dim f = Forms.FrmTerreno
        f.CboTerra.SelectedIndex = 1
        For Each b In {f.btnPav, f.btnPavSosp, f.btnMuro}
            If nodo = "ndVesp" Or b IsNot f.btnPavSosp Then
                ScegliParete(b Is f.btnMuro)
                b.PerformClick()
            End If
        Next
        Scrivi(f, f.txtAreaPav, area, "TxtAreaPav_KeyUp")
        Scrivi(f, f.txtP, "40", "TxtP_KeyUp")
        Return f
    End Function

    <Fact>
    Sub IlTerrenoDaPavimentoMuroEPontiTermici()
        SuFinestre(Sub()
                       Dim f = Terreno("ndTerra", "200", True)
                       Scrivi(f, f.txtZ, "1.5", "TxtZ_KeyUp")
                       ScegliPonte("40")
                       f.btnAggPon.PerformClick()
                       Clicca(f.GrdPon, 4, 0)
                       Rispondi(DialogResult.Yes)
                       Clicca(f.GrdPon, 5, 1)
                       ' EN ISO 13370, sand or gravel (λ 2.0, ρc 2·10⁶): B' = 200/20 = 10 m; dt = 2.0·2.7970 =
                       ' 5.594 m, dw = 2.0·2.7570 = 5.514 m; z = 1.5 m: Ubf = 2λ/(πB'+dt+z/2)·ln(πB'/(dt+z/2)+1)
                       ' = 0.18896, Ubw = 2λ/(πz)·(1+0.5dt/(dt+z))·ln(z/dw+1) = 0.28477; Ls = 200·Ubf + 1.5·40·Ubw
                       ' = 54.88 W/K, Hg = Ls + 0.3·40 = 66.88 W/K. δ = 3.168 m, Hpe = 0.37Pλ(e^(-z/δ)ln(1+δ/dt) +
                       ' 2(1-e^(-z/δ))ln(1+δ/dw)) = 18.41 W/K; January in Milano: Ls·((20+26)/2 - θme) + Hpe·(θme - θe,Dec).
                       Assert.Equal({"0.189", "0.285", "54.88", "66.88"}, {f.lblUbf, f.lblUbw, f.lblLs, f.lblHg}.Select(Function(l) l.Text.Replace(",", ".")))
                       Assert.Equal(54.878 * (23 - Prog.climaOra.Tme) + 18.41 * (Prog.climaOra.Tme - Prog.climaOra.Te(12)), CDbl(f.GrdThetaV.Rows(0).Cells(0).Value), 0)
                       ' Half the density: δ = √(8760·3600 s·2.0/(π·1000·1000)) = 4.481 m.
                       Scrivi(f, f.TxtRho, "1000", "TxtRho_KeyUp")
                       Assert.Equal("4.481", f.LblDelta.Text.Replace(",", "."))
                       ' A duplicate of the zone keeps its ground.
                       Apri(Forms.FrmMainIcaro, "ndZone")
                       Clicca(Forms.FrmZone.GrdZone, 4, 0)
                       Assert.Equal(66.88, Prog.edif.zone(1).terr.Hg, 2)
                   End Sub)
    End Sub

    <Fact>
    Sub IlVespaioAerato()
        SuFinestre(Sub()
                       Dim f = Terreno("ndVesp", "100")
                       Scrivi(f, f.txtH, "0.5", "TxtH_KeyUp")
                       f.rbtSchermMed.Checked = True
                       f.txtV.Text = "4"
                       f.txtEps.Text = "0.003"
                       ' fw 0.05: Hv = 1450·ε·v·fw·A/B' = 1450·0.003·4·0.05·20 = 17.40 W/K; B' = 5 m,
                       ' Ug = λ/(0.457B'+dg) = 0.25384, Ux = (2h·Uw + 1450·ε·v·fw)/B' = 0.24654,
                       ' Ls = A/(1/Uf + 1/(Ug+Ux)) = 100/(2.7970 + 1.9985) = 20.85 W/K.
                       Assert.Equal({"0.05", "17.40", "20.85"}, {f.txtFw, f.lblHv, f.lblLs}.Select(Function(l) l.Text.Replace(",", ".")))
                   End Sub)
    End Sub

End Class
