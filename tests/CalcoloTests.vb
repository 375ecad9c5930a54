Imports System.Reflection
Imports Microsoft.Office.Interop

''' <summary>
''' The hourly calculation of a zone and of the building, and the screens that show and export
''' its results, opened from the main window's tree.
''' </summary>
Public Class CalcoloTests

    ''' <summary>
    ''' Raises a protected event method of a control (OnActivated, OnCellEndEdit...) as the user's
    ''' action does; here no window manager activates the windows.
    ''' </summary>
    Private Shared Sub Evento(ByVal ctl As Control, ByVal metodo As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button and hands back its caption.
    ''' </summary>
    Private Shared Function Rispondi(ByVal risposta As DialogResult) As Func(Of String)
        Dim titolo As String = Nothing
        AllaProssimaFinestra(Of Form)(Sub(f)
                                          titolo = f.Text
                                          f.DialogResult = risposta
                                      End Sub)
        Return Function() titolo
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
    ''' Milan's climate and the zones named, each of 50 m²: walls of 20 m² to the south and to the
    ''' north, two windows of 1.2 × 1.25 m to the south, 300 W of internal gains, 0.0125 m³/s of
    ''' outdoor air; a dwelling (20 °C for heating, 26 °C for cooling) with 5 kW of each.
    ''' </summary>
    Private Shared Function Progetto(ParamArray nomi() As String) As FrmMainIcaro
        Dim main = Principale()
        Prog.climaOra.Sigla = "MI"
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
                       Assert.Equal("Calcola", titolo())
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
                       ' Two groups: both zones, then the night zone alone.
                       f.TabControl1.SelectedIndex = 1
                       For Each g In {({0, 1}, "Tutte"), ({1}, "Notte")}
                           AllaProssimaFinestra(Of FrmGruppo)(Sub(d)
                                                                  d.TxtDescr.Text = g.Item2
                                                                  For Each i In g.Item1
                                                                      d.LstZone.SetItemChecked(i, True)
                                                                  Next
                                                                  d.BtnOK.PerformClick()
                                                              End Sub)
                           f.BtnGruppi.PerformClick()
                       Next
                       Assert.Equal({1, 2}, Prog.edif.gruppi(0).zone)
                       Dim tutte = f.GrdGruppi.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(x) x.Value).ToArray
                       Assert.Equal({"Tutte", 8.5, (zone(0).PhiHndMax + zone(1).PhiHndMax) / 1000, (zone(0).QHnd + zone(1).QHnd) / 1000,
                                     Math.Min(zone(0).TopMin, zone(1).TopMin)}, tutte.Take(5))
                       ' Sorted by description, the night group comes first; deleting that row deletes
                       ' that group.
                       f.GrdGruppi.Sort(f.GrdGruppi.Columns(1), ComponentModel.ListSortDirection.Ascending)
                       Dim titolo = Rispondi(DialogResult.Yes)
                       Evento(f.GrdGruppi, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                       Assert.Equal("Elimina", titolo())
                       Assert.Equal("Tutte", Prog.edif.gruppi.Single.Descr)
                   End Sub)
    End Sub

End Class
