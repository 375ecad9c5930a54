Imports System.Reflection

''' <summary>
''' The zones and each zone's envelope: FrmZone, FrmStrutt toward the outside and toward another
''' zone with their dialogs, FrmDiv and FrmTerreno, opened from the main window's tree.
''' </summary>
Public Class InvolucroTests

    ''' <summary>
    ''' Selects the tree node named nodo (of zone iz, when given), as a user does.
    ''' </summary>
    Private Shared Sub Apri(ByVal main As FrmMainIcaro, ByVal nodo As String, Optional ByVal iz As Integer = -1, Optional ByVal k As Integer = 0)
        Dim nd = If(iz < 0, main.TrvProg.Nodes.Find(nodo, True),
                    main.TrvProg.Nodes.Find("ndZoneH", True)(0).Nodes(iz).Nodes.Find(nodo, True))
        main.TrvProg.SelectedNode = nd(k)
    End Sub

    Private Shared Sub Clicca(ByVal grd As DataGridView, ByVal col As Integer, ByVal riga As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grd, {New DataGridViewCellEventArgs(col, riga)})
    End Sub

    ''' <summary>
    ''' Answers the next message box with risposta, and gives its text to testo.
    ''' </summary>
    Private Shared Sub Rispondi(ByVal risposta As DialogResult, Optional ByVal testo As List(Of String) = Nothing)
        AllaProssimaFinestra(Of Form)(Sub(f)
                                          testo?.Add(String.Concat(f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                          f.DialogResult = risposta
                                      End Sub)
    End Sub

    <Fact>
    Sub LeZoneSiAggiungonoRinominanoDuplicanoEdEliminano()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Apri(Forms.FrmMainIcaro, "ndZone")
                       Dim f = Forms.FrmZone
                       For i = 1 To 3
                           f.btnAddH.PerformClick()
                       Next
                       f.GrdZone.Rows(1).Cells(0).Value = "Notte"
                       GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.GrdZone, {New DataGridViewCellEventArgs(0, 1)})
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
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    Private Shared Sub Invoca(ByVal f As Form, ByVal gestore As String, ByVal c As Control)
        f.GetType.GetMethod(gestore, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {c, New KeyEventArgs(Keys.D0)})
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
                                                  If area IsNot Nothing Then
                                                      d.txtArea.Text = area
                                                      Invoca(d, "TxtArea_KeyUp", d.txtArea)
                                                  End If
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
        Invoca(f, gestore, c)
    End Sub

    ''' <summary>
    ''' A catalogue with the two-layer wall (vertical), the same as a floor, and a bridge of
    ''' ψ 0.3 W/mK; zone A in the tree.
    ''' </summary>
    Private Shared Function Catalogo() As FrmMainIcaro
        Dim main = Principale()
        Zone("A")
        main.CaricaProg()
        Prog.edif.ParProg.Add(CatalogoTests.Muro("Muro"))
        Dim sol = CatalogoTests.Muro("Solaio")
        sol.Orient = -1
        sol.CalcTot()
        Prog.edif.ParProg.Add(sol)
        Prog.edif.PonProg.Add(New ClsGiunto With {.Descr = "Balcone", .Psi = 0.3})
        Return main
    End Function

    <Fact>
    Sub IDivisoriInterniSiAggiungonoModificanoDuplicanoEdEliminano()
        SuFinestre(Sub()
                       Apri(Catalogo(), "ndDivInt", 0)
                       Dim f = Forms.FrmDiv
                       ScegliParete(True, "12", , Sub(d) d.rbtDivInt.Checked = True)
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
    ''' FrmTerreno from the tree node nodo of zone A: sand or gravel, the floor (and the suspended
    ''' floor of a crawl space) and the wall from the catalogue, area area, perimeter 40 m.
    ''' </summary>
    Private Shared Function Terreno(ByVal nodo As String, ByVal area As String) As FrmTerreno
        Apri(Catalogo(), nodo, 0)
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
                       Dim f = Terreno("ndTerra", "200")
                       With Prog.climaOra
                           .Tint = 20
                           .TintE = 20
                           .Tme = 14
                           .Te(12) = 5
                       End With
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
                       ' 2(1-e^(-z/δ))ln(1+δ/dw)) = 18.41 W/K; January: 54.88·(20-14) + 18.41·(14-5) = 494.96 W.
                       Assert.Equal({"0.189", "0.285", "54.88", "66.88"}, {f.lblUbf, f.lblUbw, f.lblLs, f.lblHg}.Select(Function(l) l.Text.Replace(",", ".")))
                       Assert.Equal(494.96, CDbl(f.GrdThetaV.Rows(0).Cells(0).Value), 2)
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
