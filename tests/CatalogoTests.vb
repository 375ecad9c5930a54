''' <summary>
''' The catalogue of envelope elements (FrmArch): walls and their layers, windows, thermal
''' bridges, their use in the zones, and the import from another project file.
''' </summary>
Public Class CatalogoTests

    ''' <summary>
    ''' FrmArch, opened from the main window's tree as a user opens it.
    ''' </summary>
    Private Shared Function ApriArch() As FrmArch
        Dim main = Principale()
        ' Find searches the whole tree because of True, and (0) takes the first match, so the node
        ' must exist or the indexing throws; selecting it is what brings up FrmArch before its
        ' default instance is returned.
        main.TrvProg.SelectedNode = main.TrvProg.Nodes.Find("ndDisp", True)(0)
        Return Forms.FrmArch
    End Function

    ''' <summary>
    ''' Brings forward the tab that holds c, as a user does before clicking on it.
    ''' </summary>
    Private Shared Sub Scheda(ByVal c As Control)
        ' Every TabPage on the way up to the top gets selected in its TabControl, so a control
        ' inside nested tabs ends up visible at every level; the loop stops when Parent becomes
        ' Nothing.
        Do Until c Is Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        Loop
    End Sub

    Private Shared Sub Clicca(ByVal grd As DataGridView, ByVal riga As Integer)
        ' The click is always on column 0 of row riga, which is enough to make that row the
        ' current element for the Modify and Delete buttons.
        Evento(grd, "OnCellClick", New DataGridViewCellEventArgs(0, riga))
    End Sub

    ''' <summary>
    ''' Answers the next message boxes, one after the other, with the given buttons.
    ''' </summary>
    Private Shared Sub Rispondi(ParamArray risposte() As DialogResult)
        ' An empty list ends the recursion, so exactly one handler is registered for each answer.
        If risposte.Length = 0 Then Exit Sub
        AllaProssimaFinestra(Of Form)(Sub(f)
                                          ' Each handler registers the next answer before closing
                                          ' its own box, so it is already waiting when the next
                                          ' box opens: with Yes, OK, Yes the first box gets Yes
                                          ' and leaves OK, Yes; the second gets OK and leaves Yes;
                                          ' the third gets Yes and leaves nothing.
                                          Rispondi(risposte.Skip(1).ToArray)
                                          f.DialogResult = risposte(0)
                                      End Sub)
    End Sub

    ''' <summary>
    ''' Changes the first element of the catalogue in its dialog T, answering: overwrite; the
    ''' project will change; change it everywhere.
    ''' </summary>
    Private Shared Sub Modifica(Of T As Form)(ByVal grd As DataGridView, ByVal btnMod As Button, ByVal cambia As Action(Of T))
        ' Row 0 is clicked first so the Modify button acts on the first element.
        Clicca(grd, 0)
        ' The handler must be registered before btnMod is clicked, since the dialog opens modally
        ' and PerformClick returns only after it closes.
        AllaProssimaFinestra(Of T)(Sub(f)
                                       cambia(f)
                                       ' The three answers are queued before OK is clicked because
                                       ' the OK click is what opens the message boxes.
                                       Rispondi(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
                                       CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                   End Sub)
        btnMod.PerformClick()
    End Sub

    ''' <summary>
    ''' Deletes the first element of the catalogue: refused while the zone's list usi holds it,
    ''' done after both confirmations once it does not.
    ''' </summary>
    Private Shared Sub Elimina(ByVal grd As DataGridView, ByVal btnElim As Button, ByVal catalogo As ICollection, ByVal usi As IList)
        ' The catalogue must hold exactly one element, the one whose copy is in usi, or the first
        ' assertion fails.
        Clicca(grd, 0)
        ' A single OK answers the refusal, after which the element is still in the catalogue.
        Rispondi(DialogResult.OK)
        btnElim.PerformClick()
        Assert.Single(catalogo)
        usi.Clear()
        ' With usi emptied the element is no longer in use, so deletion asks twice and both
        ' answers are Yes.
        Rispondi(DialogResult.Yes, DialogResult.Yes)
        btnElim.PerformClick()
        Assert.Empty(catalogo)
    End Sub

    ''' <summary>
    ''' Outer 0.10 m of mineral wool (λ 0.04, ρ 40, c 1030), inner 0.20 m of concrete (λ 2.3,
    ''' ρ 2300, c 1000), vertical.
    ''' </summary>
    Friend Shared Function Muro(ByVal descr As String) As ClsPareteIcaro
        Dim par As New ClsPareteIcaro(Prog.climaOra) With {.Descr = descr, .Orient = 1}
        ' Layers go in from the outside in, so materiali(0) is the wool; other tests change the
        ' thickness through that index or through row 0 of the layer grid.
        par.materiali.Add(New ClsMateriale With {.Descr = "Lana minerale", .Spess = 0.1, .Lambda = 0.04, .Rho = 40, .C = 1030})
        par.materiali.Add(New ClsMateriale With {.Descr = "Calcestruzzo", .Spess = 0.2, .Lambda = 2.3, .Rho = 2300, .C = 1000})
        ' U, Chi, ChiInt, ChiEst and Yie are read only after CalcTot, which works them out from
        ' the layers and the orientation.
        par.CalcTot()
        Return par
    End Function

    <Fact>
    Sub UnMuroADueStratiSecondoLeNorme()
        SuFinestre(Sub()
                       ' R = 0.13 + 0.10/0.04 + 0.20/2.3 + 0.04 = 2.7570 m²K/W, U = 0.3627 W/m²K;
                       ' κ = (40·1030·0.10 + 2300·1000·0.20)/1000 = 464.12 kJ/m²K. EN ISO 13786 over 24 h,
                       ' worked apart with Z11 = cosh((1+i)ξ), Z12 = -δ/2λ·(1-i)·sinh((1+i)ξ),
                       ' Z21 = -λ/δ·(1+i)·sinh((1+i)ξ): κ inner 85.57, κ outer 6.22 kJ/m²K, Yie 0.0683 W/m²K.
                       Dim par = Muro("Muro")
                       ' The third argument rounds both values to that many decimals before
                       ' comparing them.
                       Assert.Equal(0.3627, par.U, 4)
                       Assert.Equal(464.12, par.Chi, 2)
                       Assert.Equal(85.57, par.ChiInt, 2)
                       Assert.Equal(6.22, par.ChiEst, 2)
                       Assert.Equal(0.0683, par.Yie, 4)
                       ' Floor, heat flowing down (Rsi 0.17): R 2.7970; ceiling, up (Rsi 0.10): R 2.7270.
                       par.Orient = -1
                       ' Changing Orient alone is followed by a new CalcTot before U is read;
                       ' 1/2.7970 gives 0.3575.
                       par.CalcTot()
                       Assert.Equal(0.3575, par.U, 4)
                       par.Orient = 0
                       par.CalcTot()
                       ' 1/2.7270 gives 0.3667, higher than the vertical wall's U because the
                       ' surface resistance is lower.
                       Assert.Equal(0.3667, par.U, 4)
                       ' Buni 1: slices no thicker than √(a·3600 s): wool 0.0591 m, 2 slices; concrete
                       ' 0.06 m, 4 slices; 8 nodes, the concrete ones with 2300·1000·0.05 J/m²K each.
                       par.Bint = 0
                       Assert.Equal(8, par.Nd)
                       ' Node 3 is a concrete node, so it holds 2300·1000·0.05 = 115000 J/m²K.
                       Assert.Equal(115000, par.Cpl(3), 6)
                       ' The eight node capacities add up to the wall's whole κ, 464.12 kJ/m²K =
                       ' 464120 J/m²K, so the slicing loses no heat capacity.
                       Assert.Equal(464120, Enumerable.Range(0, 8).Sum(Function(i) par.Cpl(i)), 6)
                   End Sub)
    End Sub

    <Fact>
    Sub SiAggiungeUnMuroATreStrati()
        SuFinestre(Sub()
                       Dim arch = ApriArch()
                       Dim uModOpa As String = ""
                       ' The handler is registered here but runs only when btnAggOpa is clicked at
                       ' the end; the nested FrmParete handler likewise waits for btnStrat.
                       AllaProssimaFinestra(Of FrmModOpa)(
                           Sub(f)
                               ' Activated is raised by hand so the form's activation code has run
                               ' before the fields are filled in.
                               Evento(f, "OnActivated", EventArgs.Empty)
                               f.txtDescrOpa.Text = "Muro"
                               f.rbtOrientVert.Checked = True
                               AllaProssimaFinestra(Of FrmParete)(
                                   Sub(p)
                                       ' The layers are given from the outside in; a name missing
                                       ' from the list would give index -1 and leave no material
                                       ' selected.
                                       For Each s In {("Polistirene espanso (EPS)", "0.08"), ("Mattone pieno", "0.25"), ("Intonaco di calce e cemento", "0.015")}
                                           p.cboMat.SelectedIndex = p.cboMat.Items.IndexOf(s.Item1)
                                           p.btnAgg.PerformClick()
                                           ' The thickness goes into column 1 of the row just
                                           ' added, which is the last one.
                                           p.grdStrati.Rows(p.grdStrati.Rows.Count - 1).Cells(1).Value = s.Item2
                                       Next
                                       p.btnOK.PerformClick()
                                   End Sub)
                               f.btnStrat.PerformClick()
                               ' The label is read before OK closes the dialog, while it still
                               ' shows the U worked out from the layers.
                               uModOpa = f.LblU.Text
                               f.btnOK.PerformClick()
                           End Sub)
                       arch.btnAggOpa.PerformClick()
                       ' R = 0.13 + 0.08/0.035 + 0.25/0.72 + 0.015/0.9 + 0.04 = 2.8196, U 0.3547;
                       ' κ = (20·1450·0.08 + 1800·840·0.25 + 1800·1000·0.015)/1000 = 407.3; Yie 0.041.
                       Assert.Equal("0.355", uModOpa.Replace(",", "."))
                       Dim r = arch.GrdOpa.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString.Replace(",", "."))
                       ' Only the first four cells are compared, giving description, U, κ and Yie,
                       ' where Yie 0.041 shows as 0.04.
                       Assert.Equal({"Muro", "0.35", "407.3", "0.04"}, r.Take(4))
                   End Sub)
    End Sub

    <Fact>
    Sub ModificareUnMuroAggiornaLeCopieNelleZone()
        SuFinestre(Sub()
                       Dim arch = ApriArch()
                       Zone("A", "B")
                       Prog.edif.ParProg.Add(Muro("Muro"))
                       Dim copie = {Prog.edif.ParProg(0).Clone, Prog.edif.ParProg(0).Clone}
                       ' Each copy gets an area of its own, one through the per-orientation areas
                       ' and one directly, so the update can be seen to keep them.
                       copie(0).AreeOrient(1) = 10
                       copie(1).Area = 5
                       Prog.edif.zone(0).struttEst.pareti.Add(copie(0))
                       Prog.edif.zone(1).struttEst.pareti.Add(copie(1))
                       ' The catalogue was filled directly, so the grid is rebuilt before row 0 is
                       ' clicked.
                       arch.AggOpa()
                       Clicca(arch.GrdOpa, 0)
                       AllaProssimaFinestra(Of FrmModOpa)(
                           Sub(f)
                               AllaProssimaFinestra(Of FrmParete)(Sub(p)
                                                                      p.grdStrati.Rows(0).Cells(1).Value = "0.2"
                                                                      p.btnOK.PerformClick()
                                                                  End Sub)
                               f.btnStrat.PerformClick()
                               ' Overwrite; the project will change; change it everywhere; done.
                               Rispondi(DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
                               f.btnOK.PerformClick()
                           End Sub)
                       arch.btnModOpa.PerformClick()
                       ' With the wool now 0.2 m, R = 0.13 + 5 + 0.0870 + 0.04 = 5.2570 and U =
                       ' 0.1902 W/m²K.
                       Dim u As Double = 1 / (0.13 + 0.2 / 0.04 + 0.2 / 2.3 + 0.04)
                       Assert.Equal(u, Prog.edif.ParProg(0).U, 6)
                       For Each c In copie
                           Assert.Equal(u, c.U, 6)
                           ' Both the new U and the new thickness of layer 0 reach each zone copy,
                           ' not only the catalogue wall.
                           Assert.Equal(0.2, c.materiali(0).Spess)
                       Next
                       ' The areas set before the change stay 10 and 5, so the update replaces the
                       ' layers but not where the wall is used.
                       Assert.Equal({10.0, 5.0}, copie.Select(Function(c) c.Area))
                   End Sub)
    End Sub

    <Fact>
    Sub UnMuroSiEliminaSoloSeNonUsato()
        SuFinestre(Sub()
                       Dim arch = ApriArch()
                       Zone("A")
                       Prog.edif.ParProg.Add(Muro("Muro"))
                       Prog.edif.ParProg.Add(Muro("Muro nord"))
                       ' Only the first wall is placed in zone A; the second is used nowhere.
                       Prog.edif.zone(0).struttEst.pareti.Add(Prog.edif.ParProg(0).Clone)
                       arch.AggOpa()
                       ' The wall used in zone A is refused; the other goes after both confirmations.
                       Clicca(arch.GrdOpa, 0)
                       Rispondi(DialogResult.OK)
                       arch.btnElimOpa.PerformClick()
                       ' Rows follow the catalogue order, so row 1 is the unused wall.
                       Clicca(arch.GrdOpa, 1)
                       Rispondi(DialogResult.Yes, DialogResult.Yes)
                       arch.btnElimOpa.PerformClick()
                       Assert.Equal({"Muro"}, Prog.edif.ParProg.Select(Function(p) p.Descr))
                   End Sub)
    End Sub

    <Fact>
    Sub LUsoSiCercaInOgniParteDelleZone()
        SuFinestre(Sub()
                       Zone("A", "B")
                       Dim par = Muro("Muro"), fin As New ClsFinestra(Prog.climaOra) With {.Descr = "F"}, pon As New ClsGiunto With {.Descr = "P"}
                       With Prog.edif
                           ' Nothing is placed yet, so all three checks are False; OrElse makes
                           ' the assertion fail if any one of them finds a use.
                           Assert.False(.VerParProg(par, False) OrElse .VerFinProg(fin, False, 0) OrElse .VerPonProg(pon, False))
                           ' The wall, the window and the bridge go into three different parts of
                           ' the zones, an inner partition, an inner structure and vesp, across
                           ' both zones.
                           .zone(1).divInt.pareti.Add(par.CloneDiv(0))
                           .zone(1).struttInt(0).finestre.Add(fin.Clone)
                           .zone(0).vesp.ponti.Add(pon.Clone)
                           Assert.True(.VerParProg(par, False) AndAlso .VerFinProg(fin, False, 0) AndAlso .VerPonProg(pon, True))
                           ' A bridge that differs only in its description is not reported as
                           ' used.
                           Assert.False(.VerPonProg(New ClsGiunto With {.Descr = "Q"}, False))
                       End With
                   End Sub)
    End Sub

    <Fact>
    Sub SiAggiungeModificaEdEliminaUnaFinestra()
        SuFinestre(Sub()
                       Dim arch = ApriArch()
                       Zone("A")
                       AllaProssimaFinestra(Of FrmTrasp)(
                           Sub(f)
                               f.lblDescr.Text = "Finestra"
                               f.lblU.Text = "1.8"
                               f.lblG.Text = "0.6"
                               f.lblArea.Text = "1.5"
                               AllaProssimaFinestra(Of FrmAreaFin)(
                                   Sub(a)
                                       a.TxtLw.Text = "1.2"
                                       ' The private KeyUp handler is called by reflection with
                                       ' the width box as sender, and it sets the height from the
                                       ' area: 1.5 / 1.2 = 1.25.
                                       a.GetType.GetMethod("TxLwW_KeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(a, {a.TxtLw, New KeyEventArgs(Keys.D2)})
                                       a.BtnOK.PerformClick()
                                   End Sub)
                               f.btnOK.PerformClick()
                           End Sub)
                       ' The add button sits on another tab, which must be brought forward first.
                       Scheda(arch.btnAggFin)
                       arch.btnAggFin.PerformClick()
                       Dim fin = Prog.edif.FinProg.Single
                       Assert.Equal({"Finestra", "1.50", "1.80"}, {0, 1, 2}.Select(Function(i) arch.grdFin.Rows(0).Cells(i).Value.ToString.Replace(",", ".")))
                       ' The height 1.25 and the g value 0.6 show that the area dialog and the
                       ' window dialog both wrote into the catalogue window.
                       Assert.Equal({1.2, 1.25, 0.6}, {fin.Lw, fin.Hw, fin.Trasp.Ggln})
                       ' Placed three times to the south, then changed in the catalogue.
                       Dim copia = fin.Clone
                       ' Three windows facing south, each 1.5 m², make the 4.5 m² total checked
                       ' after the change.
                       copia.Nr(1) = 3
                       Prog.edif.zone(0).struttEst.finestre.Add(copia)
                       Modifica(Of FrmTrasp)(arch.grdFin, arch.btnModFin, Sub(f) f.lblU.Text = "1.4")
                       ' The copy takes the new U of 1.4 while its count, and so its total area,
                       ' stays as set.
                       Assert.Equal({1.4, 4.5}, {copia.U, copia.AreaTot})
                       ' Elimina needs this window to be the only one in the catalogue and finds
                       ' it in use through the zone's window list.
                       Elimina(arch.grdFin, arch.btnElimFin, Prog.edif.FinProg, Prog.edif.zone(0).struttEst.finestre)
                   End Sub)
    End Sub

    <Fact>
    Sub SiAggiungeModificaEdEliminaUnPonteTermico()
        SuFinestre(Sub()
                       Dim arch = ApriArch()
                       Zone("A")
                       AllaProssimaFinestra(Of FrmPonti)(Sub(f)
                                                             f.lblDescr.Text = "Balcone"
                                                             f.lblPsi.Text = "0.3"
                                                             ' A length has to be given for the dialog, although
                                                             ' only Psi is checked afterwards.
                                                             f.txtLungh.Text = "1"
                                                             f.btnOK.PerformClick()
                                                         End Sub)
                       Scheda(arch.btnAggPon)
                       arch.btnAggPon.PerformClick()
                       ' Psi is shown with three decimals.
                       Assert.Equal("0.300", arch.grdPon.Rows(0).Cells(1).Value.ToString.Replace(",", "."))
                       Dim copia = Prog.edif.PonProg(0).Clone
                       ' The zone copy gets its own length of 8 m, which the catalogue change must
                       ' leave as it is.
                       copia.LunghTot = 8
                       Prog.edif.zone(0).struttEst.ponti.Add(copia)
                       Modifica(Of FrmPonti)(arch.grdPon, arch.btnModPon, Sub(f) f.lblPsi.Text = "0.25")
                       Assert.Equal({0.25, 8}, {copia.Psi, copia.LunghTot})
                       Elimina(arch.grdPon, arch.btnElimPon, Prog.edif.PonProg, Prog.edif.zone(0).struttEst.ponti)
                   End Sub)
    End Sub

    <Fact>
    Sub SiImportanoElementiDaUnAltroProgetto()
        SuFinestre(Sub()
                       ' Another project file, with a wall, a window and a bridge saved in it.
                       Dim file = IO.Path.Combine(IO.Path.GetTempPath, "altro.icaro")
                       ' A copy of the program's project database is written over any earlier one,
                       ' so the test starts from the same file each time.
                       IO.File.Copy(IO.Path.Combine(it.zenvozo.base.ZenvozoIO.percorsoAppl, "PROG", "progIcaro.mdb"), file, True)
                       Dim orig = Muro("Muro")
                       Dim fin As New ClsFinestra(Prog.climaOra) With {.Descr = "Finestra", .U = 1.4, .Lw = 1.2, .Hw = 1.25}
                       fin.Trasp.Ggln = 0.6
                       ' The program's OleDb connection (the stand-in the tests cannot name).
                       Dim cnn As Object = Activator.CreateInstance(GetType(FrmSplash).Assembly.GetType("System.Data.OleDb.OleDbConnection"),
                                                                    "Data Source=" & file)
                       cnn.Open()
                       orig.Salva(cnn, "pareti", "paretiMat", 0, 1)
                       fin.Salva(cnn, 1)
                       Call New ClsGiunto With {.Descr = "Balcone", .Psi = 0.3}.Salva(cnn, 1, 0, "ponti")
                       cnn.Close()
                       Principale()
                       ' A wall named Muro already in the catalogue makes the imported one come in
                       ' as Muro (2).
                       Prog.edif.ParProg.Add(Muro("Muro"))
                       ' One import per type from 1 to 3; the checks below find one wall, one
                       ' window and one bridge after all three passes.
                       For tipo As Byte = 1 To 3
                           Forms.FrmImporta.tipoImp = tipo
                           Forms.FrmImporta.sFile = file
                           ' The handler is registered before ShowDialog, which does not return
                           ' until it has ticked the first row and clicked import.
                           AllaProssimaFinestra(Of FrmImporta)(Sub(f)
                                                                   f.grdImp.Rows(0).Cells(0).Value = True
                                                                   f.btnImporta.PerformClick()
                                                               End Sub)
                           Forms.FrmImporta.ShowDialog()
                       Next
                       ' Index 1 because the wall added above sits at index 0.
                       Dim par = Prog.edif.ParProg(1)
                       Assert.Equal("Muro (2)", par.Descr)
                       ' Layer 1 is the concrete, so its 0.2 m shows the layer order survives the
                       ' round trip through the file.
                       Assert.Equal({orig.U, orig.ChiInt, 0.2}, {par.U, par.ChiInt, par.materiali(1).Spess})
                       Dim f2 = Prog.edif.FinProg.Single
                       ' The area 1.5 = 1.2 × 1.25 comes from the saved sizes; all values are
                       ' written in the invariant culture so the strings do not depend on the
                       ' system culture.
                       Assert.Equal({"Finestra", "1.5", "1.4", "0.6"}, {f2.Descr, f2.Area.ToString(Globalization.CultureInfo.InvariantCulture), f2.U.ToString(Globalization.CultureInfo.InvariantCulture), f2.Trasp.Ggln.ToString(Globalization.CultureInfo.InvariantCulture)})
                       Assert.Equal(0.3, Prog.edif.PonProg.Single.Psi)
                   End Sub)
    End Sub

End Class
