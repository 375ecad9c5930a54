''' <summary>
''' New, Save, Save as and Open of a project file, as the main window's menu runs them once its
''' file dialogs have given a name (under Xvfb they return Cancel at once), and "Dati del progetto".
''' </summary>
Public Class ProgettoTests

    Private Shared Sub Attendi(ByVal fatto As Func(Of Boolean))
        Dim t0 = Now
        Do Until fatto()
            If (Now - t0).TotalSeconds > 20 Then Throw New TimeoutException(String.Join("|", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType.Name & ":" & x.Text & ":" & TestoMsg(x))))
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Saves as the menu does once the dialog has named file; gives the message shown at the end.
    ''' </summary>
    Private Shared Function Salva(ByVal file As String) As String
        Dim msg As String = Nothing
        sFile = file
        AllaProssimaFinestra(Of Form)(Sub(f)
                                          msg = TestoMsg(f)
                                          f.Close()
                                      End Sub)
        Dim t = SalvaProgIcaro()
        Attendi(Function() t.IsCompleted)
        Return msg
    End Function

    ''' <summary>
    ''' Opens file as the menu does once the dialog has named it.
    ''' </summary>
    Private Shared Sub Apri(ByVal file As String, ByVal bLeto As Boolean)
        sFile = file
        Dim t = ApriProgIcaro(bLeto)
        Attendi(Function() t.IsCompleted)
        GetType(FrmMainIcaro).GetMethod("PulisciForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.FrmMainIcaro, Nothing)
        Forms.FrmMainIcaro.CaricaProg()
    End Sub

    Private Shared Function File(ByVal nome As String) As String
        Dim f = IO.Path.Combine(IO.Path.GetTempPath, nome)
        IO.File.Delete(f)
        Return f
    End Function

    ''' <summary>
    ''' Milano's climate at 300 m. Two zones A and B: walls of two layers outside, toward each other (mirrored in B) and as
    ''' a pair of dividers, a floor on the ground made from another wall, windows, bridges,
    ''' set-point, gains and power profiles, a ventilation with its rule, plants and a group, all
    ''' built as the program's screens build them.
    ''' </summary>
    Private Shared Sub Progetto()
        Zone("A", "B")
        Dim regola = Function(v As Double) New ClsProfiloOrario With {.descr = "Inverno", .DataInizio = New Date(2015, 1, 10), .DataFine = New Date(2015, 3, 20),
                                                                   .OraInizio = 8, .OraFine = 18, .BgiornoSett = {0, 1, 1, 1, 1, 1, 0}, .Valore = v}
        Prog.climaOra.Sigla = "MI"
        Prog.climaOra.Alt = 300
        With Prog.edif
            .descr = "Palazzina"
            For Each d In {"Muro", "Solaio"}
                Dim par As New ClsPareteIcaro(Prog.climaOra) With {.Descr = d, .Orient = If(d = "Muro", 1, -1)}
                par.materiali.Add(New ClsMateriale With {.Descr = "Lana minerale", .Spess = If(d = "Muro", 0.1, 0.06), .Lambda = 0.04, .Rho = 40, .C = 1030})
                par.materiali.Add(New ClsMateriale With {.Descr = "Calcestruzzo", .Spess = 0.2, .Lambda = 2.3, .Rho = 2300, .C = 1000})
                par.CalcTot()
                par.ClassMassa = 1
                .ParProg.Add(par)
            Next
            .FinProg.Add(New ClsFinestra(Prog.climaOra) With {.Descr = "Finestra", .U = 1.4, .Lw = 1.2, .Hw = 1.25})
            .PonProg.Add(New ClsGiunto With {.Descr = "Balcone", .Psi = 0.3})
            .gruppi.Add(New ClsGruppo With {.Descr = "Tutto", .zone = New List(Of Integer) From {1, 2}})
            Dim a = .zone(0), b = .zone(1)
            a.DestUso = 1
            a.AreaN = 100
            a.VolN = 270
            Dim est = .ParProg(0).Clone
            est.AreeOrient(1) = 10
            est.AreeOrient(3) = 5
            a.struttEst.pareti.Add(est)
            Dim verso = .ParProg(1).Clone
            verso.Area = 8
            a.struttInt(1).pareti.Add(verso)
            b.struttInt(0).pareti.Add(verso.Clone(1))
            Dim div = .ParProg(0).Clone
            div.Area = 20
            div.bDivInt = 1
            b.divInt.pareti.Add(div.CloneDiv(0))
            b.divInt.pareti.Add(div.CloneDiv(1))
            a.terr.Pavimento.FromPar(.ParProg(1).Clone)
            a.terr.Pavimento.Area = 100
            a.terr.P = 40
            a.terr.CalcLs()
            Dim fin = .FinProg(0).Clone
            fin.Nr(1) = 3
            a.struttEst.finestre.Add(fin)
            Dim pon = .PonProg(0).Clone
            pon.LunghTot = 8
            a.struttEst.ponti.Add(pon)
            a.terr.ponti.Add(.PonProg(0).Clone)
            a.ThetaSetH.Profili.Add(regola(18))
            a.ThetaSetH.CalcVal()
            a.AppInt.ValDef = 4
            a.AppInt.Profili.Add(regola(8))
            a.AppInt.CalcVal()
            a.PhiPnH.ValDef = 5000
            a.PhiPnH.Profili.Add(regola(0))
            a.PhiPnH.CalcVal()
            a.PhiPnC.ValDef = -3000
            a.TipoEmissH = 2
            Dim v As New ClsVent With {.Descr = "Naturale", .ValDef = 0.3, .TipoThetaSup = 2}
            v.Profili.Add(regola(0.5))
            v.CalcVal()
            a.Ventilazione.Add(v)
        End With
    End Sub

    ''' <summary>
    ''' What a project holds, one line per item, to compare two projects.
    ''' </summary>
    Private Shared Function Firma(ByVal p As ClsProgIcaro) As List(Of String)
        Dim r As New List(Of String)
        Dim muri = Sub(nome As String, ps As IEnumerable(Of ClsPareteIcaro))
                       For Each x In ps
                           r.Add($"{nome} {x.Descr} o {x.Orient} U {x.U:0.0000} cl {x.ClassMassa} bDiv {x.bDivInt} A {String.Join("/", x.AreeOrient)} " &
                                 String.Join("/", x.materiali.Select(Function(m) $"{m.Descr}:{m.Spess}")))
                       Next
                   End Sub
        Dim profilo = Function(pr As ClsProfilo) $"{pr.ValDef} {pr.Profili.Count} {pr.Valori.Sum:0.000}"
        With p.edif
            r.Add($"{.descr} {p.Anagr.Committente} {p.Anagr.Progettista} {p.Anagr.Indirizzo} {p.Anagr.Note}")
            r.Add($"{p.climaOra.Sigla} {p.climaOra.SiglaRif} {p.climaOra.IDcomune} {p.climaOra.Alt} {p.climaOra.GG} {p.climaOra.TeOra.Sum:0.0}")
            muri("catalogo", .ParProg)
            r.AddRange(.FinProg.Select(Function(f) $"{f.Descr} {f.U} {f.Area}"))
            r.AddRange(.PonProg.Select(Function(x) $"{x.Descr} {x.Psi}"))
            r.AddRange(.gruppi.Select(Function(g) $"{g.Descr} {String.Join(",", g.zone)}"))
            For Each z In .zone
                r.Add($"{z.Descr} {z.DestUso} {z.AreaN} {z.VolN} {z.TipoEmissH} {z.FcH} {z.BTipoAmbH}")
                r.AddRange({z.ThetaSetH, z.ThetaSetC, z.AppInt, z.PhiPnH, z.PhiPnC}.Select(profilo))
                r.AddRange(z.Ventilazione.Select(Function(v) $"{v.Descr} {v.TipoThetaSup} {v.ThetaSup} {profilo(v)}"))
                muri("est", z.struttEst.pareti)
                For k = 0 To z.struttInt.Count - 1
                    muri("int" & k, z.struttInt(k).pareti)
                    r.AddRange(z.struttInt(k).finestre.Select(Function(f) $"int{k} {f.Descr}"))
                Next
                muri("div", z.divInt.pareti)
                r.AddRange(z.struttEst.finestre.Select(Function(f) $"{f.Descr} {f.U} {String.Join("/", f.Nr)} {f.AreaTot}"))
                r.AddRange(z.struttEst.ponti.Concat(z.terr.ponti).Select(Function(x) $"{x.Descr} {x.Psi} {x.LunghTot}"))
                With z.terr
                    r.Add($"terra {.Pavimento.Descr} {.Pavimento.U:0.0000} {.Pavimento.Area} {.P} {.Ls:0.000} " &
                          String.Join("/", .Pavimento.materiali.Select(Function(m) $"{m.Descr}:{m.Spess}")))
                End With
            Next
        End With
        Return r
    End Function

    <Fact>
    Sub UnProgettoTornaUgualeDopoSalvaEApri()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Progetto()
                       Dim prima = Firma(Prog)
                       Dim f = File("giro.icaro")
                       Assert.Equal("Salvataggio effettuato", Salva(f))
                       ' The bar moves on at each zone, wall, window and bridge read, from each step's
                       ' mark: 2 zones; 7 walls (2 in the catalogue); 2 windows; 3 bridges.
                       Dim barra As New List(Of Integer)
                       AddHandler main.lblStep.TextChanged, Sub() barra.Add(main.prgSalva.Value)
                       Apri(f, False)
                       Assert.Equal(prima, Firma(Prog))
                       ' The floor of A toward B is B's ceiling, as FrmStrutt mirrors it.
                       Assert.Equal({-1, 0}, {Prog.edif.zone(0).struttInt(1).pareti(0).Orient, Prog.edif.zone(1).struttInt(0).pareti(0).Orient})
                       Assert.Equal({0, 50, 100, 202, 407, 502, 803, 900}, barra)
                       ' The same file through the OleDb overload, which ApriProgIcaro takes for files
                       ' that do not start "SQLite" (Access files; the stand-in reads the same file).
                       Prog = New ClsProgIcaro
                       Dim cnn As Object = Activator.CreateInstance(GetType(FrmSplash).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Data Source=" & f)
                       Dim t As Task = Prog.Apri(cnn, False)
                       Attendi(Function() t.IsCompleted)
                       Assert.Equal(prima, Firma(Prog))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs the statements on file through the program's OleDb connection (the stand-in, which
    ''' the tests cannot name).
    ''' </summary>
    Private Shared Sub Esegui(ByVal file As String, ParamArray sql() As String)
        Dim asm = GetType(FrmSplash).Assembly
        Dim cnn As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), "Data Source=" & file)
        cnn.Open()
        For Each q In sql
            Dim cmd As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"), q, cnn)
            cmd.ExecuteNonQuery()
        Next
        cnn.Close()
    End Sub

    <Fact>
    Sub SiSalvaColNomeDatoEAnnullareNonSalva()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Zone("A")
                       Dim f = File("salva.icaro")
                       Dim titolo = main.Text
                       ' The file dialog cancelled: no name, nothing saved.
                       sFile = ""
                       AllaProssimaFinestra(Of Form)(Sub(d) d.DialogResult = DialogResult.Cancel)
                       main.SaveMenuItem.PerformClick()
                       Assert.Equal("", sFile)
                       Assert.Equal(titolo, main.Text)
                       Assert.Equal("Salvataggio effettuato", Salva(f))
                       Assert.Equal("ICARO 1 - " & f, main.Text)
                       ' Save As cancelled keeps the project's file.
                       AllaProssimaFinestra(Of Form)(Sub(d) d.DialogResult = DialogResult.Cancel)
                       main.SaveAsMenuItem.PerformClick()
                       Assert.Equal(f, sFile)
                       Prog = New ClsProgIcaro
                       Apri(f, False)
                       Assert.Equal("A", Prog.edif.zone.Single.Descr)
                   End Sub)
    End Sub

    <Fact>
    Sub NuovoSalvaPrimaIlProgettoConZone()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Zone("A")
                       Dim f = File("nuovo.icaro")
                       sFile = f
                       Dim msg As New List(Of String)
                       AllaProssimaFinestra(Of Form)(Sub(m)
                                                         msg.Add(TestoMsg(m))
                                                         AllaProssimaFinestra(Of Form)(Sub(m2)
                                                                                           msg.Add(TestoMsg(m2))
                                                                                           m2.Close()
                                                                                       End Sub)
                                                         m.DialogResult = DialogResult.Yes
                                                     End Sub)
                       main.NewMenuItem.PerformClick()
                       Attendi(Function() Not Prog.edif.zone.Any)
                       Assert.Equal({"Salvare il progetto corrente?", "Salvataggio effettuato"}, msg)
                       Assert.True(IO.File.Exists(f))
                       Assert.Equal("ICARO 1 - ", main.Text)
                       Assert.Single(Application.OpenForms.OfType(Of FrmProg))
                   End Sub)
    End Sub

    <Fact>
    Sub IDatiDelProgettoTornanoDopoSalvaEApri()
        SuFinestre(Sub()
                       Dim main = Principale()
                       main.TrvProg.SelectedNode = main.TrvProg.Nodes.Find("ndProg", True)(0)
                       Dim valori = {"Palazzina", "Rossi", "Bianchi", "Via Roma 1", "Nota"}
                       Dim caselle = Function() {Forms.FrmProg.txtDescr, Forms.FrmProg.txtCommittente, Forms.FrmProg.txtProgettista, Forms.FrmProg.txtIndirizzo, Forms.FrmProg.txtNote}
                       For i = 0 To 4
                           caselle()(i).Text = valori(i)
                       Next
                       Dim f = File("dati.icaro")
                       Salva(f)
                       main.NewMenuItem.PerformClick()
                       Assert.All(caselle(), Sub(c) Assert.Equal("", c.Text))
                       Apri(f, False)
                       Assert.Equal(valori, caselle().Select(Function(c) c.Text))
                   End Sub)
    End Sub

    ''' <summary>
    ''' A .leto file: zones with their tipo, those of tipo 0 first; a wall toward a later zone is
    ''' stored once, numbered among the zones after those.
    ''' </summary>
    <Fact>
    Sub UnFileLetoSiApreSenzaImpiantiEDiventaIcaro()
        SuFinestre(Sub()
                       Principale()
                       Progetto()
                       Dim f = File("prova.leto")
                       Salva(f)
                       Esegui(f, "ALTER TABLE zoneHU ADD tipo INTEGER DEFAULT 1", "UPDATE zoneHU SET tipo=0 WHERE ID=1",
                              "DELETE FROM parProg WHERE IDzona=2 AND IDstrutt=1", "UPDATE parProg SET IDstrutt=IDstrutt-1 WHERE IDstrutt>1")
                       Apri(f, True)
                       Assert.Equal(IO.Path.ChangeExtension(f, ".icaro"), sFile)
                       Dim a = Prog.edif.zone(0), b = Prog.edif.zone(1)
                       Assert.Empty(Prog.edif.gruppi)
                       Assert.Empty(a.Ventilazione)
                       Assert.Empty({a.AppInt, a.ThetaSetH, a.PhiPnH}.SelectMany(Function(pr) pr.Profili))
                       Assert.Equal(0, a.PhiPnH.ValDef)
                       Assert.Equal(4, a.AppInt.ValDef)
                       ' The wall between A and B is read once and mirrored for B.
                       Dim pa = a.struttInt(1).pareti.Single, pb = b.struttInt(0).pareti.Single
                       Assert.Equal({"Lana minerale", "Calcestruzzo"}, pa.materiali.Select(Function(m) m.Descr))
                       Assert.Equal({"Calcestruzzo", "Lana minerale"}, pb.materiali.Select(Function(m) m.Descr))
                       Assert.Equal({1, 2}, {pa.ClassMassa, pb.ClassMassa})
                       Assert.Equal({-1, 0}, {pa.Orient, pb.Orient})
                       Assert.Equal(2, b.divInt.pareti.Count)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The main window opens the file named on its command line as it loads (a .leto file unless
    ''' the name ends ".icaro"). Under the runner the command line is the runner's own arguments,
    ''' so the file is made under that name.
    ''' </summary>
    <Fact>
    Sub SiApreIlFileDatoSullaRigaDiComando()
        Dim f = IO.Path.GetFullPath(Microsoft.VisualBasic.Interaction.Command().Replace("""", ""))
        Try
            SuFinestre(Sub()
                           IO.File.Copy(IO.Path.Combine(it.zenvozo.base.ZenvozoIO.percorsoAppl, "PROG", "progIcaro.mdb"), f, True)
                           Esegui(f, "ALTER TABLE zoneHU ADD tipo INTEGER", "INSERT INTO zoneHU (ID, descr, destUso, areaN, tipo) VALUES (1, 'Giorno', 1, 80, 1), (2, 'Notte', 1, 60, 1)",
                                  "UPDATE edificio SET descr='Palazzina'")
                           Dim main = Forms.FrmMainIcaro
                           main.Show()
                           Dim nodi = main.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes
                           Attendi(Function() nodi.Count = 2)
                           Assert.Equal({"Giorno", "Notte"}, nodi.Cast(Of TreeNode).Select(Function(n) n.Text))
                           Assert.Equal({80.0, 60.0}, Prog.edif.zone.Select(Function(z) z.AreaN))
                           Assert.Equal("Palazzina", Application.OpenForms.OfType(Of FrmProg).Single.txtDescr.Text)
                       End Sub)
        Finally
            IO.File.Delete(f)
        End Try
    End Sub

End Class
