' Writes a whole project (Anagr, climaOra, the building, its zones, groups, walls, windows,
' thermal bridges, terr and vesp elements and plant data) to a database connection and reads it
' back into climaOra and edif. Salva and the two Apri overloads take the main window, then run the
' Salva or Apri steps in a fixed order on a worker task, moving one shared progress bar both by
' fixed milestones and by one tick per item. Rows refer to each other by 1-based numbers: a zone's
' position in edif.zone, a library entry's position in ParProg, FinProg or PonProg, and an
' IDstrutt code where 0 is exterior, a positive value is a neighbouring zone, the zone count plus
' one is the internal partitions and negative values are terr or vesp parts. Zones must be read
' before walls, windows and bridges, because those rows are placed through edif.zone and each
' zone's struttInt slots. Most Apri steps exist as an OleDb and an SQLite overload with the same
' body.
Imports It.Anit.Base

Public Class ClsProgIcaro
    Inherits ClsProg
    ''' <summary>
    ''' Climate data, saved and read by its own Salva and Apri, and handed to every wall and window
    ''' built in this class.
    ''' </summary>
    Public climaOra As New ClsClimaOra
    ''' <summary>
    ''' Holds everything the other steps fill: the zone list, the groups, and the ParProg, FinProg
    ''' and PonProg libraries whose 1-based positions are the IDprog values written and read here.
    ''' </summary>
    Public edif As New ClsEdificio
    ''' <summary>
    ''' The main window of the thread that starts Salva or Apri. Their steps run on a worker, where
    ''' the default instance would be another, hidden window, so the bar is reached through this.
    ''' </summary>
    Private fMain As FrmMainIcaro
    ''' <summary>
    ''' Writes each zone under its 1-based position in edif.zone. The Apri steps turn IDzona back
    ''' into a list index by subtracting one, so these numbers hold only as long as the list keeps
    ''' its order.
    ''' </summary>
    Private Sub SalvaZone(cnn As OleDb.OleDbConnection)
        Dim iZh As Integer
        For Each zona As ClsZonaDina In edif.zone
            iZh = edif.zone.IndexOf(zona) + 1
            zona.SalvaHU(cnn, iZh)
            Try
                ' One tick per saved item. Setting Value above prgSalva.Maximum throws inside the
                ' delegate, and Invoke passes that exception back to this Catch, so a project with
                ' many items only leaves the bar full and does not stop the save.
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Writes each group under its 1-based list position; ApriGruppi reads them back in IDgr order,
    ''' so on reopening that position becomes the group number again.
    ''' </summary>
    Private Sub SalvaGruppi(cnn As OleDb.OleDbConnection)
        For Each gr As ClsGruppo In edif.gruppi
            gr.Salva(cnn, edif.gruppi.IndexOf(gr) + 1)
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Writes the wall library first, then every placed wall of every zone in this order: exterior,
    ''' toward each zone, partitions, terr parts and vesp parts. iPar is shared by all zones and
    ''' kinds, so placed walls are numbered 1, 2, 3 and onward across the whole building, and
    ''' ApriPareti reads that number back as IDpar when it loads orientation and shading.
    ''' </summary>
    Private Sub SalvaPareti(cnn As OleDb.OleDbConnection)
        Dim iZh, iStrutt, iPar, iProg As Integer
        ' The library wall a ground element was made from, by description, as for the walls below.
        Dim IDprog = Function(p As ClsPareteIcaro) edif.ParProg.ToList.FindIndex(Function(x) x.Descr.Equals(p.Descr)) + 1
        For Each par As ClsPareteIcaro In edif.ParProg
            ' Library walls go to pareti and paretiMat with zone 0 and their 1-based ParProg
            ' position. That position is the value each placed wall stores as IDprog.
            par.Salva(cnn, "pareti", "paretiMat", 0, edif.ParProg.IndexOf(par) + 1)
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
        For Each zona As ClsZonaDina In edif.zone
            iZh = edif.zone.IndexOf(zona) + 1
            For Each parete As ClsPareteIcaro In zona.struttEst.pareti
                ' The counter is raised before the write, so the first placed wall gets number 1.
                iPar += 1
                ' When two library walls share a description, every placement points at the first
                ' of them, because FindIndex stops at its first match.
                iProg = edif.ParProg.ToList.FindIndex(Function(p) p.Descr.Equals(parete.Descr)) + 1
                parete.Salva(cnn, iZh, 0, iPar, iProg)
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Next
            For Each znInt As ClsZonaDina In edif.zone
                ' zona.struttInt is indexed by the neighbour's position, so it needs at least as
                ' many slots as there are zones; ApriZone creates exactly that many. For example,
                ' zone 2's walls toward zone 3 are written with IDzona 2 and IDstrutt 3. The outer
                ' loop visits every zone, so both directions of a pair are written.
                For Each parete As ClsPareteIcaro In zona.struttInt(edif.zone.IndexOf(znInt)).pareti
                    iStrutt = edif.zone.IndexOf(znInt) + 1
                    iPar += 1
                    iProg = edif.ParProg.ToList.FindIndex(Function(p) p.Descr.Equals(parete.Descr)) + 1
                    parete.Salva(cnn, iZh, iStrutt, iPar, iProg)
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                Next
            Next
            For Each parete As ClsPareteIcaro In zona.divInt.pareti
                ' A wall with bDivInt 1 that matches the previous partition in description and
                ' area is the second half of a pair, so only its number is used up. For example,
                ' with partitions A and then an equal A' that has bDivInt 1, A is written as
                ' number k and A' only moves iPar to k+1. ApriPareti rebuilds the second half from
                ' A's row through CloneDiv(1), but only when that row's bDivInt is 1.
                If parete.bDivInt = 1 AndAlso zona.divInt.pareti.IndexOf(parete) > 0 AndAlso (parete.Descr.Equals(zona.divInt.pareti(zona.divInt.pareti.IndexOf(parete) - 1).Descr) And parete.Area = zona.divInt.pareti(zona.divInt.pareti.IndexOf(parete) - 1).Area) Then
                    iPar += 1
                Else
                    ' Partitions are written with the code struttInt.Count + 1, which is 4 with
                    ' three zones. ApriPareti recognises the same code as edif.zone.Count + 1 -
                    ' nZh when nZh is 0.
                    iStrutt = zona.struttInt.Count + 1
                    iPar += 1
                    iProg = edif.ParProg.ToList.FindIndex(Function(p) p.Descr.Equals(parete.Descr)) + 1
                    parete.Salva(cnn, iZh, iStrutt, iPar, iProg)
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
            Next
            ' terr parts are written only when Ls is positive, and each part only when its size
            ' times U is positive, so a part with zero area or zero U leaves no row. Codes -1 and
            ' -2 match the Case -1 and Case -2 branches of ApriPareti.
            If zona.terr.Ls > 0 Then
                ' Wraps the floor as a wall, so it goes through the same Salva and the same IDprog
                ' lookup by description as any placed wall.
                Dim ParPav As New ClsPareteIcaro(climaOra, zona.terr.Pavimento)
                If ParPav.Area * ParPav.U > 0 Then
                    iPar += 1
                    ParPav.Salva(cnn, iZh, -1, iPar, IDprog(ParPav))
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
                ' Only Muri(0) is written; ApriPareti likewise fills Muri(0) alone.
                Dim ParMuro As New ClsPareteIcaro(climaOra, zona.terr.Muri(0))
                If zona.terr.P * ParMuro.U > 0 Then
                    iPar += 1
                    ParMuro.Salva(cnn, iZh, -2, iPar, IDprog(ParMuro))
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
            End If
            ' vesp parts use codes -3, -4 and -5 and are gated by the same Ls check as the terr
            ' parts.
            If zona.vesp.Ls > 0 Then
                Dim ParPav As New ClsPareteIcaro(climaOra, zona.vesp.Pavimento)
                If ParPav.Area * ParPav.U > 0 Then
                    iPar += 1
                    ParPav.Salva(cnn, iZh, -3, iPar, IDprog(ParPav))
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
                Dim ParMuro As New ClsPareteIcaro(climaOra, zona.vesp.Muri(0))
                ' The wall gate multiplies U by the perimeter P, not by an area.
                If ParMuro.U * zona.vesp.P > 0 Then
                    iPar += 1
                    ParMuro.Salva(cnn, iZh, -4, iPar, IDprog(ParMuro))
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
                ' PavSosp is gated on U alone, with no size factor.
                If zona.vesp.PavSosp.U > 0 Then
                    iPar += 1
                    Dim ParSosp As New ClsPareteIcaro(climaOra, zona.vesp.PavSosp)
                    ParSosp.Salva(cnn, iZh, -5, iPar, IDprog(ParSosp))
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Follows the SalvaPareti layout for windows, but windows only have exterior (0) and
    ''' zone-to-zone placements, with no partition or ground codes. iFin numbers windows 1, 2, 3 and
    ''' onward across the building; ApriFinestre uses that number for orientation and shading.
    ''' </summary>
    Private Sub SalvaFinestre(cnn As OleDb.OleDbConnection)
        Dim iZh, iStrutt, iFin, iProg As Integer
        For Each fin As ClsFinestra In edif.FinProg
            ' Library windows are written under their 1-based FinProg position, the IDprog that
            ' placements refer to. A placement whose description matches no library entry gets
            ' IDprog 0, because FindIndex returns -1.
            fin.Salva(cnn, edif.FinProg.IndexOf(fin) + 1)

            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
        For Each zona As ClsZonaDina In edif.zone
            iZh = edif.zone.IndexOf(zona) + 1
            For Each fin As ClsFinestra In zona.struttEst.finestre
                iFin += 1
                iProg = edif.FinProg.ToList.FindIndex(Function(f) f.Descr.Equals(fin.Descr)) + 1
                fin.Salva(cnn, iZh, 0, iFin, iProg)

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Next
            For Each znInt As ClsZonaDina In edif.zone
                ' Both directions of each zone pair are written, as for walls. ApriFinestre with
                ' nZh 0 fills each zone's own slots from these rows and adds no copy to the
                ' neighbour.
                For Each fin As ClsFinestra In zona.struttInt(edif.zone.IndexOf(znInt)).finestre
                    iStrutt = edif.zone.IndexOf(znInt) + 1
                    iFin += 1
                    iProg = edif.FinProg.ToList.FindIndex(Function(f) f.Descr.Equals(fin.Descr)) + 1
                    fin.Salva(cnn, iZh, iStrutt, iFin, iProg)
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Writes the bridge library into ponti under its 1-based PonProg positions, then every placed
    ''' bridge: exterior (0), toward each zone (the neighbour's number), terr (-1) and vesp (-2),
    ''' numbered by iPon across the building. The -1 and -2 here are bridge codes read by ApriPonti,
    ''' and they do not mean what -1 and -2 mean for walls.
    ''' </summary>
    Private Sub SalvaPonti(cnn As OleDb.OleDbConnection)
        Dim iZh, iStrutt, iPon, iProg As Integer
        For Each pon As ClsGiunto In edif.PonProg
            pon.Salva(cnn, edif.PonProg.IndexOf(pon) + 1, 0, "ponti")
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
        For Each zona As ClsZonaDina In edif.zone
            iZh = edif.zone.IndexOf(zona) + 1
            For Each pon As ClsGiunto In zona.struttEst.ponti
                iPon += 1
                iProg = edif.PonProg.ToList.FindIndex(Function(p) p.Descr.Equals(pon.Descr)) + 1
                pon.Salva(cnn, iZh, 0, iPon, iProg)
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Next
            For Each znInt As ClsZonaDina In edif.zone
                For Each pon As ClsGiunto In zona.struttInt(edif.zone.IndexOf(znInt)).ponti
                    iStrutt = edif.zone.IndexOf(znInt) + 1
                    iPon += 1
                    iProg = edif.PonProg.ToList.FindIndex(Function(p) p.Descr.Equals(pon.Descr)) + 1
                    pon.Salva(cnn, iZh, iStrutt, iPon, iProg)
                    Try
                        fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                    Catch
                        'Niente da fare
                    End Try
                Next
            Next
            For Each pon As ClsGiunto In zona.terr.ponti
                iPon += 1
                iProg = edif.PonProg.ToList.FindIndex(Function(p) p.Descr.Equals(pon.Descr)) + 1
                pon.Salva(cnn, iZh, -1, iPon, iProg)
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Next
            For Each pon As ClsGiunto In zona.vesp.ponti
                iPon += 1
                iProg = edif.PonProg.ToList.FindIndex(Function(p) p.Descr.Equals(pon.Descr)) + 1
                pon.Salva(cnn, iZh, -2, iPon, iProg)
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Next
        Next
    End Sub
    ''' <summary>
    ''' Writes each zone's terr element with 1 and its vesp element with 2, one tick after each;
    ''' both calls are made for every zone whatever Ls holds.
    ''' </summary>
    Private Sub SalvaControterra(cnn As OleDb.OleDbConnection)
        Dim iZh As Integer
        For Each zona As ClsZonaDina In edif.zone
            iZh = edif.zone.IndexOf(zona) + 1
            zona.terr.Salva(cnn, iZh, 1)
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
            zona.vesp.Salva(cnn, iZh, 2)
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Writes each zone's plant data under its 1-based number. No ticks follow, because the bar was
    ''' already set to 1000 before this step.
    ''' </summary>
    Private Sub SalvaImpianti(cnn As OleDb.OleDbConnection)
        For Each zona As ClsZonaDina In edif.zone
            zona.SalvaImp(cnn, edif.zone.IndexOf(zona) + 1)

        Next
    End Sub
    ''' <summary>
    ''' Reads zones in ID order and appends them to edif.zone, so it expects the list to start
    ''' empty; each zone's position plus one is then its number in every other table. Once all rows
    ''' are in, it gives each zone one empty struttInt slot per zone. With three zones, each zone
    ''' gets three slots, and slot j holds what faces zone j+1. The returned value is passed on as
    ''' nZh to ApriPareti, ApriFinestre and ApriPonti.
    ''' </summary>
    Private Function ApriZone(cnn As OleDb.OleDbConnection, bLeto As Boolean) As Integer
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM zoneHU ORDER BY ID", cnn)
        Dim rec As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim iCont, iZh As Integer
        iCont = 0
        iZh = 0
        If rec IsNot Nothing Then
            Do While rec.Read
                Dim z As New ClsZonaDina

                iCont += 1
                ' iZh starts at 0 and is handed to every zone's Apri; whatever it holds after the
                ' last row is the value returned.
                z.Apri(rec, bLeto, iZh)
                edif.zone.Add(z)

                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)

            Loop
            rec.Close()
        End If
        ' Slots are added only after the reader loop, because the number each zone needs equals
        ' the zone count, which is known only then.
        For Each zona As ClsZonaDina In edif.zone
            For i As Integer = 0 To edif.zone.Count - 1
                Dim st As New ClsStrutt
                zona.struttInt.Add(st)

            Next
        Next
        'gruppi
        ApriGruppi(cnn.cn, bLeto)
        ' Returns 0 when zoneHU has no rows.
        Return iZh


    End Function
    ''' <summary>
    ''' Same as the OleDb overload.
    ''' </summary>
    Private Function ApriZone(cnn As SQLite.SQLiteConnection, bLeto As Boolean) As Integer
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM zoneHU ORDER BY ID", cnn)
        Dim rec As SQLite.SQLiteDataReader = cmd.ExecuteReader
        Dim iCont, iZh As Integer
        iCont = 0
        iZh = 0
        If rec IsNot Nothing Then
            Do While rec.Read
                Dim z As New ClsZonaDina

                iCont += 1
                z.Apri(rec, bLeto, iZh)
                edif.zone.Add(z)

                ' Zones tick the bar upward from the 200 milestone; the next milestone sets 400
                ' outright, so the number of zones does not shift the later steps.
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)

            Loop
            rec.Close()
        End If
        For Each zona As ClsZonaDina In edif.zone
            For i As Integer = 0 To edif.zone.Count - 1
                Dim st As New ClsStrutt
                zona.struttInt.Add(st)

            Next
        Next
        ' Project files saved through the OleDb stand-in are SQLite files and come this way, so
        ' their groups are read here too.
        ApriGruppi(cnn, bLeto)
        Return iZh


    End Function
    ''' <summary>
    ''' Groups are read only when bLeto is False. Each IDgr found in gruppi is handed to
    ''' ClsGruppo.Apri, which reads the group itself. Any failure, such as a file without a gruppi
    ''' table, ends the loop quietly and keeps the groups already added.
    ''' </summary>
    Private Sub ApriGruppi(cnn As SQLite.SQLiteConnection, bLeto As Boolean)
        Try
            If bLeto = False Then
                Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM gruppi ORDER BY IDgr", cnn)
                Dim rec As SQLite.SQLiteDataReader = cmd.ExecuteReader
                Do While rec.Read
                    Dim gr As New ClsGruppo
                    gr.Apri(cnn, CInt(rec("IDgr")))
                    edif.gruppi.Add(gr)
                Loop
                rec.Close()
            End If
        Catch
            'Niente da fare
        End Try
    End Sub

    ''' <summary>
    ''' Works in two passes. The first builds the ParProg library from pareti; the second places
    ''' each wall row into its zone by IDzona and IDstrutt. The placing needs edif.zone and every
    ''' struttInt slot from ApriZone. nZh, the value ApriZone returned, shifts both the neighbour
    ''' index and the partition code.
    ''' </summary>
    Private Sub ApriPareti(cnn As OleDb.OleDbConnection, nZh As Integer)
        Dim par As ClsPareteIcaro, iPar As Integer
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM pareti ORDER BY IDpar", cnn)
        Dim rec As OleDb.OleDbDataReader = cmd.ExecuteReader
        If rec IsNot Nothing Then
            Do While rec.Read
                par = New ClsPareteIcaro(climaOra)

                par.Apri(cnn, "pareti", "paretiMat", 0, CInt(rec("IDpar")), "")
                ' A row whose description is already in ParProg is read but not added, so
                ' placements clone the first library wall with each description.
                If Not edif.ParProg.Any(Function(x) x.Descr.Equals(par.Descr)) Then
                    edif.ParProg.Add(par)
                End If

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        ' Placement rows come from parProg. In a file without that table, ExecuteReader throws and
        ' the pareti table is read a second time as placement rows.
        cmd.CommandText = "SELECT * FROM parProg ORDER BY IDpar"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM pareti ORDER BY IDpar"
            rec = cmd.ExecuteReader
        End Try
        If rec IsNot Nothing Then
            Do While rec.Read
                ' IDpar keys the orientation and shading rows read below, whichever branch builds
                ' the wall.
                iPar = rec("IDpar")
                Try
                    ' IDprog is 1-based. A 0 written for a wall with no library match, or any
                    ' other out-of-range value, throws here, and the wall is then read from pareti
                    ' using its own IDpar. A later zone's wall toward an earlier one is the mirror
                    ' that FrmStrutt made of the earlier zone's wall.
                    par = edif.ParProg(CInt(rec("IDprog")) - 1).Clone(If(nZh = 0 AndAlso 0 < rec("IDstrutt") AndAlso rec("IDstrutt") < rec("IDzona"), 1, 0))
                Catch
                    par = New ClsPareteIcaro(climaOra)
                    par.Apri(cnn, "pareti", "paretiMat", 0, iPar, "")
                End Try
                Try
                    ' bDivInt decides below whether a partition row gives one wall or two; a table
                    ' without that column gives 0.
                    par.bDivInt = rec("bDivInt")
                Catch
                    par.bDivInt = 0
                End Try
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try

                'orientazione
                par.ApriOrient(cnn, iPar)

                ' Nine shading entries, indices 0 to 8, are read for each wall with 1 as the kind;
                ' any entry that fails to read is left as it was.
                For i As Integer = 0 To 8
                    Try
                        par.ombreOra(i).Apri(cnn, 1, iPar, i)
                    Catch
                        'Niente da fare
                    End Try
                Next
                ' IDzona is 1-based. s and p start as throwaway ClsStrutt objects, and only the
                ' branches below that select a list replace them.
                Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), s As ClsStrutt = New ClsStrutt, p As New ClsStrutt, iStrutt As Integer = rec("IDstrutt")

                ' With three zones and nZh 0: code 0 is exterior, 1 to 3 select struttInt(0) to
                ' struttInt(2), 4 is the partitions, and -1 to -5 are the terr and vesp parts
                ' SalvaPareti wrote. With nZh 1, the partition code drops to 3 and code k selects
                ' struttInt(k).
                Select Case iStrutt
                    Case 0
                        s = z.struttEst
                    ' Partitions are added here as CloneDiv copies. The range check below excludes
                    ' this code, so the wall itself is not added a second time.
                    Case edif.zone.Count + 1 - nZh
                        s = z.divInt
                        s.pareti.Add(par.CloneDiv(0))
                        If par.bDivInt = 1 Then
                            s.pareti.Add(par.CloneDiv(1))
                        End If
                    Case -1
                        ' terr and vesp parts copy their data from the wall through FromPar rather
                        ' than being put in a list; the range check below skips these negative
                        ' codes.
                        z.terr.Pavimento.FromPar(par)
                    Case -2
                        z.terr.Muri(0).FromPar(par)
                    Case -3
                        z.vesp.Pavimento.FromPar(par)
                    Case -4
                        z.vesp.Muri(0).FromPar(par)
                    Case -5
                        z.vesp.PavSosp.FromPar(par)
                    Case Else
                        s = z.struttInt(nZh + iStrutt - 1)
                End Select
                ' Only exterior and neighbour codes reach a list: 0 ≤ IDstrutt < zone count + 1 −
                ' nZh.
                If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                    s.pareti.Add(par)
                    ' With nZh 0 the file already holds both directions, so nothing is added to
                    ' the neighbour. With a positive nZh, each row also fills the neighbour's
                    ' slot. For example, with nZh 1, IDzona 1 and IDstrutt 1, the wall goes to the
                    ' first zone's struttInt(1) and its copy to the second zone's struttInt(0).
                    If nZh > 0 And iStrutt > 0 Then
                        ' The neighbour's slot that points back to this zone gets the mirrored
                        ' wall (layers reversed, ClassMassa 1 and 2 swapped, floor and ceiling).
                        p = edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1)
                        p.pareti.Add(par.Clone(1))
                    End If
                End If
            Loop
            rec.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same two passes as the OleDb overload; only the connection, command and reader types differ.
    ''' </summary>
    Private Sub ApriPareti(cnn As SQLite.SQLiteConnection, nZh As Integer)
        Dim par As ClsPareteIcaro, iPar As Integer
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM pareti ORDER BY IDpar", cnn)
        Dim rec As SQLite.SQLiteDataReader = cmd.ExecuteReader
        If rec IsNot Nothing Then
            Do While rec.Read
                par = New ClsPareteIcaro(climaOra)

                par.Apri(cnn, "pareti", "paretiMat", 0, CInt(rec("IDpar")), "")
                If Not edif.ParProg.Any(Function(x) x.Descr.Equals(par.Descr)) Then
                    edif.ParProg.Add(par)
                End If

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        cmd.CommandText = "SELECT * FROM parProg ORDER BY IDpar"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM pareti ORDER BY IDpar"
            rec = cmd.ExecuteReader
        End Try
        If rec IsNot Nothing Then
            Do While rec.Read
                iPar = rec("IDpar")
                Try
                    ' For example, with nZh 0, a row with IDzona 3 and IDstrutt 1 is built with
                    ' Clone(1), while a row with IDzona 2 and IDstrutt 3 is built with Clone(0).
                    par = edif.ParProg(CInt(rec("IDprog")) - 1).Clone(If(nZh = 0 AndAlso 0 < rec("IDstrutt") AndAlso rec("IDstrutt") < rec("IDzona"), 1, 0))
                Catch
                    par = New ClsPareteIcaro(climaOra)
                    ' When the IDprog lookup fails, including when the rows being read have no
                    ' IDprog column, the wall is read from pareti under the row's own IDpar.
                    par.Apri(cnn, "pareti", "paretiMat", 0, CInt(rec("IDpar")), "")
                End Try
                Try
                    par.bDivInt = rec("bDivInt")
                Catch
                    par.bDivInt = 0
                End Try
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try

                'orientazione
                par.ApriOrient(cnn, iPar)

                For i As Integer = 0 To 8
                    Try
                        par.ombreOra(i).Apri(cnn, 1, iPar, i)
                    Catch
                        'Niente da fare
                    End Try
                Next
                Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), s As ClsStrutt = New ClsStrutt, p As New ClsStrutt, iStrutt As Integer = rec("IDstrutt")

                Select Case iStrutt
                    Case 0
                        s = z.struttEst
                    Case edif.zone.Count + 1 - nZh
                        s = z.divInt
                        s.pareti.Add(par.CloneDiv(0))
                        If par.bDivInt = 1 Then
                            s.pareti.Add(par.CloneDiv(1))
                        End If
                    Case -1
                        z.terr.Pavimento.FromPar(par)
                    Case -2
                        z.terr.Muri(0).FromPar(par)
                    Case -3
                        z.vesp.Pavimento.FromPar(par)
                    Case -4
                        z.vesp.Muri(0).FromPar(par)
                    Case -5
                        z.vesp.PavSosp.FromPar(par)
                    Case Else
                        s = z.struttInt(nZh + iStrutt - 1)
                End Select
                ' Partition and negative codes fail this check, so they add nothing to s or to a
                ' neighbour.
                If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                    s.pareti.Add(par)
                    If nZh > 0 And iStrutt > 0 Then
                        p = edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1)
                        p.pareti.Add(par.Clone(1))
                    End If
                End If
            Loop
            rec.Close()
        End If

    End Sub
    ''' <summary>
    ''' Runs the same two passes as ApriPareti for windows. The first pass reads finestre ordered by
    ''' ID, or by IDfin when that column is the one present, and keeps the first window of each
    ''' description in FinProg. The second pass places rows from finProg, or from finestre when that
    ''' table is missing.
    ''' </summary>
    Private Sub ApriFinestre(cnn As OleDb.OleDbConnection, nZh As Integer)
        Dim fin As ClsFinestra, iFin As Integer
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM finestre ORDER BY ID", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            ' Replace turns the sort into ORDER BY IDfin; the sort column is the only "ID" in the
            ' text.
            cmd.CommandText = cmd.CommandText.Replace("ID", "IDfin")
            rec = cmd.ExecuteReader
        End Try
        If rec IsNot Nothing Then
            Do While rec.Read
                fin = New ClsFinestra(climaOra)
                Try
                    ' Reads the ID column, or IDfin when the row has no ID column.
                    fin.Apri(cnn, CInt(rec("ID")))
                Catch
                    fin.Apri(cnn, CInt(rec("IDfin")))
                End Try
                If Not edif.FinProg.Any(Function(x) x.Descr.Equals(fin.Descr)) Then
                    edif.FinProg.Add(fin)

                End If
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        cmd.CommandText = "SELECT * FROM finProg ORDER BY IDfin"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM finestre ORDER BY IDfin"
            rec = cmd.ExecuteReader
        End Try

        If rec IsNot Nothing Then
            Do While rec.Read
                iFin = rec("IDfin")
                Try
                    ' Clone takes no mirror flag here, so both sides of a zone pair get the same
                    ' window data.
                    fin = edif.FinProg(CInt(rec("IDprog")) - 1).Clone
                Catch
                    fin = New ClsFinestra(climaOra)
                    ' Without a library entry, the window is opened by its IDprog value rather
                    ' than by its own IDfin.
                    fin.Apri(cnn, CInt(rec("IDprog")))
                End Try

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
                'orientazione
                fin.ApriOrient(cnn, iFin)

                For i As Integer = 0 To 8
                    Try
                        ' Window shading is read with 0 as the kind, where ApriPareti passes 1,
                        ' and with the placement number IDfin.
                        fin.OmbreOra(i).Apri(cnn, 0, iFin, i)
                    Catch
                        'Niente da fare
                    End Try
                Next
                Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), iStrutt As Integer = rec("IDstrutt"), s As ClsStrutt
                ' Any code other than 0 is taken as a neighbour. With nZh 0 and three zones,
                ' IDstrutt 2 selects struttInt(1).
                If iStrutt = 0 Then
                    s = z.struttEst
                Else
                    s = z.struttInt(nZh + iStrutt - 1)
                End If

                If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                    s.finestre.Add(fin)
                    If nZh > 0 And iStrutt > 0 Then
                        ' With a positive nZh, the neighbour's slot that points back gets the same
                        ' ClsFinestra object, not a copy, so a change made through either zone
                        ' shows in both.
                        edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1).finestre.Add(fin)
                    End If
                End If
            Loop
            rec.Close()
        End If
    End Sub
    Private Sub ApriFinestre(cnn As SQLite.SQLiteConnection, nZh As Integer)
        Dim fin As ClsFinestra, iFin As Integer
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM finestre ORDER BY ID", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            ' Same fallback sort as the OleDb overload.
            cmd.CommandText = cmd.CommandText.Replace("ID", "IDfin")
            rec = cmd.ExecuteReader
        End Try
        If rec IsNot Nothing Then
            Do While rec.Read
                fin = New ClsFinestra(climaOra)
                Try
                    fin.Apri(cnn, CInt(rec("ID")))
                Catch
                    fin.Apri(cnn, CInt(rec("IDfin")))
                End Try
                If Not edif.FinProg.Any(Function(x) x.Descr.Equals(fin.Descr)) Then
                    edif.FinProg.Add(fin)

                End If
                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        cmd.CommandText = "SELECT * FROM finProg ORDER BY IDfin"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM finestre ORDER BY IDfin"
            rec = cmd.ExecuteReader
        End Try

        If rec IsNot Nothing Then
            Do While rec.Read
                iFin = rec("IDfin")
                Try
                    fin = edif.FinProg(CInt(rec("IDprog")) - 1).Clone
                Catch
                    fin = New ClsFinestra(climaOra)
                    ' As in the OleDb overload, the fallback opens the window record numbered by
                    ' IDprog.
                    fin.Apri(cnn, CInt(rec("IDprog")))
                End Try

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
                'orientazione
                fin.ApriOrient(cnn, iFin)

                For i As Integer = 0 To 8
                    Try
                        fin.OmbreOra(i).Apri(cnn, 0, iFin, i)
                    Catch
                        'Niente da fare
                    End Try
                Next
                Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), iStrutt As Integer = rec("IDstrutt"), s As ClsStrutt
                If iStrutt = 0 Then
                    s = z.struttEst
                Else
                    s = z.struttInt(nZh + iStrutt - 1)
                End If

                If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                    s.finestre.Add(fin)
                    If nZh > 0 And iStrutt > 0 Then
                        edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1).finestre.Add(fin)
                    End If
                End If
            Loop
            rec.Close()
        End If
    End Sub
    ''' <summary>
    ''' The bridge library is read from ponti, with the sort column tried as ID, then IDpon, then
    ''' nr. Unlike walls and windows, every row is added with no description check, so PonProg
    ''' positions follow the table rows one to one. Placement rows come from ponProg, or from ponti
    ''' ordered by nr when that table is missing.
    ''' </summary>
    Private Sub ApriPonti(cnn As OleDb.OleDbConnection, nZh As Integer)
        Dim pon As ClsGiunto

        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM ponti ORDER BY ID", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Try
                ' The first Replace gives ORDER BY IDpon; if that also fails, the second turns
                ' IDpon into nr.
                cmd.CommandText = cmd.CommandText.Replace("ID", "IDpon")
                rec = cmd.ExecuteReader
            Catch
                cmd.CommandText = cmd.CommandText.Replace("IDpon", "nr")
                rec = cmd.ExecuteReader
            End Try
        End Try

        If rec IsNot Nothing Then
            Do While rec.Read
                ' Only the description and psi are taken from a library row; the length belongs to
                ' each placement.
                pon = New ClsGiunto With {
                    .Descr = rec("descr").ToString,
                    .Psi = rec("psi")
                    }
                edif.PonProg.Add(pon)

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        cmd.CommandText = "SELECT * FROM ponProg ORDER BY IDpon"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM ponti ORDER BY nr"
            rec = cmd.ExecuteReader
        End Try
        ' Each row becomes a clone of its library entry. Failing that, it becomes a bridge built
        ' from the row's own descr and psi, and failing that, an empty ClsGiunto, so every row
        ' still yields a bridge.
        Do While rec.Read
            Try
                pon = edif.PonProg(CInt(rec("IDprog")) - 1).Clone
            Catch
                Try
                    pon = New ClsGiunto() With {
    .Descr = rec("descr").ToString,
    .Psi = rec("psi")
    }
                Catch
                    pon = New ClsGiunto
                End Try

            End Try
            Try
                ' The length comes from lungh, or is 0 when the column is absent.
                pon.LunghTot = rec("lungh")
            Catch
                pon.LunghTot = 0
            End Try
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
            Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), s As New ClsStrutt, p As New ClsStrutt, iStrutt As Integer = rec("IDstrutt")

            ' Bridge codes: 0 is exterior, -1 the zone's terr list, -2 its vesp list, and anything
            ' else a neighbour slot at struttInt(nZh + IDstrutt - 1).
            Select Case iStrutt
                Case 0
                    s = z.struttEst
                Case -1
                    z.terr.ponti.Add(pon)
                Case -2
                    z.vesp.ponti.Add(pon)
                Case Else

                    s = z.struttInt(nZh + iStrutt - 1)

            End Select
            If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                s.ponti.Add(pon)
                If nZh > 0 And iStrutt > 0 Then
                    p = edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1)
                    ' As for windows, the neighbour gets the same ClsGiunto object, so its length
                    ' and psi are shared by both zones.
                    p.ponti.Add(pon)
                End If
            End If
        Loop
        rec.Close()
    End Sub
    ''' <summary>
    ''' Same logic as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriPonti(cnn As SQLite.SQLiteConnection, nZh As Integer)
        Dim pon As ClsGiunto

        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM ponti ORDER BY ID", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Try
                cmd.CommandText = cmd.CommandText.Replace("ID", "IDpon")
                rec = cmd.ExecuteReader
            Catch
                cmd.CommandText = cmd.CommandText.Replace("IDpon", "nr")
                rec = cmd.ExecuteReader
            End Try
        End Try

        If rec IsNot Nothing Then
            Do While rec.Read
                pon = New ClsGiunto With {
                    .Descr = rec("descr").ToString,
                    .Psi = rec("psi")
                    }
                edif.PonProg.Add(pon)

                Try
                    fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
                Catch
                    'Niente da fare
                End Try
            Loop
            rec.Close()
        End If
        cmd.CommandText = "SELECT * FROM ponProg ORDER BY IDpon"
        Try
            rec = cmd.ExecuteReader
        Catch
            cmd.CommandText = "SELECT * FROM ponti ORDER BY nr"
            rec = cmd.ExecuteReader
        End Try
        Do While rec.Read
            Try
                pon = edif.PonProg(CInt(rec("IDprog")) - 1).Clone
            Catch
                Try
                    pon = New ClsGiunto() With {
    .Descr = rec("descr").ToString,
    .Psi = rec("psi")
    }
                Catch
                    pon = New ClsGiunto
                End Try

            End Try
            Try
                pon.LunghTot = rec("lungh")
            Catch
                pon.LunghTot = 0
            End Try
            Try
                fMain.Invoke(Sub() fMain.prgSalva.Value += 1)
            Catch
                'Niente da fare
            End Try
            Dim z As ClsZonaDina = edif.zone(CInt(rec("IDzona")) - 1), s As New ClsStrutt, p As New ClsStrutt, iStrutt As Integer = rec("IDstrutt")

            Select Case iStrutt
                Case 0
                    s = z.struttEst
                Case -1
                    z.terr.ponti.Add(pon)
                Case -2
                    z.vesp.ponti.Add(pon)
                Case Else

                    s = z.struttInt(nZh + iStrutt - 1)

            End Select
            If iStrutt >= 0 And iStrutt < edif.zone.Count + 1 - nZh Then
                s.ponti.Add(pon)
                If nZh > 0 And iStrutt > 0 Then
                    p = edif.zone(nZh + iStrutt - 1).struttInt(CInt(rec("IDzona")) - 1)
                    p.ponti.Add(pon)
                End If
            End If
        Loop
        rec.Close()
    End Sub
    ''' <summary>
    ''' Reads terra rows with IDterr 1, where ID is the 1-based zone number. A Bvesp of 1 sends the
    ''' row to the zone's vesp element, otherwise it goes to terr; both are read with 1. Any error,
    ''' including a missing table, stops reading quietly and keeps what was already read.
    ''' </summary>
    Private Sub ApriControterra(cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM terra WHERE IDterr=1 ORDER BY ID", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
            Do While rec.Read
                Dim iZh As Integer = rec("ID")
                Dim z As ClsZonaDina = edif.zone(iZh - 1)
                If CByte(rec("Bvesp")) = 1 Then
                    z.vesp.Apri(cnn, iZh, 1)
                Else
                    z.terr.Apri(cnn, iZh, 1)
                End If
            Loop
        Catch
            'Niente da fare
        End Try
    End Sub
    ''' <summary>
    ''' Same as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriControterra(cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM terra WHERE IDterr=1 ORDER BY ID", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
            Do While rec.Read
                Dim iZh As Integer = rec("ID")
                Dim z As ClsZonaDina = edif.zone(iZh - 1)
                If CByte(rec("Bvesp")) = 1 Then
                    z.vesp.Apri(cnn, iZh, 1)
                Else
                    z.terr.Apri(cnn, iZh, 1)
                End If
            Loop
        Catch
            'Niente da fare
        End Try
    End Sub
    ''' <summary>
    ''' Reads each zone's plant row from impianti, then profiles of type 5 into PhiPnH and type 6
    ''' into PhiPnC, then has every zone's PhiPnH and PhiPnC compute their values. A failure in
    ''' impianti is swallowed and profile reading goes on. A failed profiliOrari query exits before
    ''' any CalcVal runs.
    ''' </summary>
    Private Sub ApriPhiPn(cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM impianti ORDER BY IDzona", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader

            Do While rec.Read
                ' The open reader itself is handed to the zone, which reads the columns of the
                ' current row.
                edif.zone(CInt(rec("IDzona")) - 1).Apri(rec)
            Loop
            rec.Close()
        Catch
            'Niente da fare
        End Try
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=5 ORDER BY IDzo"
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            ' IDzo selects the zone and ID the profile. ClsProfiloOrario.Apri reads every profile
            ' kind, and the last argument tells them apart.
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 5)
            edif.zone(iZh - 1).PhiPnH.Profili.Add(pr)
        Loop
        rec.Close()
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=6 ORDER BY IDzo"
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 6)
            edif.zone(iZh - 1).PhiPnC.Profili.Add(pr)
        Loop
        rec.Close()

        ' CalcVal runs only after both profile kinds are in, so each zone's values are computed
        ' from its full profile lists.
        For Each zon As ClsZonaDina In edif.zone
            zon.PhiPnH.CalcVal()
            zon.PhiPnC.CalcVal()

        Next

    End Sub
    ''' <summary>
    ''' Same as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriPhiPn(cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM impianti ORDER BY IDzona", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader

            Do While rec.Read
                edif.zone(CInt(rec("IDzona")) - 1).Apri(rec)
            Loop
            rec.Close()
        Catch
            'Niente da fare
        End Try
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=5 ORDER BY IDzo"
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 5)
            edif.zone(iZh - 1).PhiPnH.Profili.Add(pr)
        Loop
        rec.Close()
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=6 ORDER BY IDzo"
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 6)
            edif.zone(iZh - 1).PhiPnC.Profili.Add(pr)
        Loop
        rec.Close()
        For Each zon As ClsZonaDina In edif.zone
            zon.PhiPnH.CalcVal()
            zon.PhiPnC.CalcVal()

        Next

    End Sub
    ''' <summary>
    ''' Profiles of type 1 go to each zone's AppInt list. CalcVal runs for every zone only after all
    ''' rows are read, and a failed query skips it.
    ''' </summary>
    Private Sub ApriAppInt(cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM profiliOrari WHERE tipo=1 ORDER BY IDzo", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 1)
            edif.zone(iZh - 1).AppInt.Profili.Add(pr)
        Loop
        rec.Close()
        For Each z As ClsZonaDina In edif.zone
            z.AppInt.CalcVal()

        Next
    End Sub
    ''' <summary>
    ''' Same as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriAppInt(cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM profiliOrari WHERE tipo=1 ORDER BY IDzo", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 1)
            edif.zone(iZh - 1).AppInt.Profili.Add(pr)
        Loop
        rec.Close()
        For Each z As ClsZonaDina In edif.zone
            z.AppInt.CalcVal()

        Next
    End Sub
    ''' <summary>
    ''' Type 3 profiles fill ThetaSetH and type 4 fill ThetaSetC. If the second query fails, the
    ''' type 3 profiles stay loaded but CalcVal runs for neither.
    ''' </summary>
    Private Sub ApriThetaSet(cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM profiliOrari WHERE tipo=3 ORDER BY IDzo", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
        Catch ex As Exception
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 3)
            edif.zone(iZh - 1).ThetaSetH.Profili.Add(pr)
        Loop
        rec.Close()
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=4 ORDER BY IDzo"

        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 4)
            edif.zone(iZh - 1).ThetaSetC.Profili.Add(pr)
        Loop
        rec.Close()

        For Each zon As ClsZonaDina In edif.zone
            zon.ThetaSetH.CalcVal()
            zon.ThetaSetC.CalcVal()

        Next
    End Sub
    ''' <summary>
    ''' Same as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriThetaSet(cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM profiliOrari WHERE tipo=3 ORDER BY IDzo", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
        Catch ex As Exception
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 3)
            edif.zone(iZh - 1).ThetaSetH.Profili.Add(pr)
        Loop
        rec.Close()
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE tipo=4 ORDER BY IDzo"

        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("ID")
            Dim pr As New ClsProfiloOrario
            pr.Apri(cnn, iZh, 0, iVal, 4)
            edif.zone(iZh - 1).ThetaSetC.Profili.Add(pr)
        Loop
        rec.Close()

        For Each zon As ClsZonaDina In edif.zone
            zon.ThetaSetH.CalcVal()
            zon.ThetaSetC.CalcVal()

        Next
    End Sub
    ''' <summary>
    ''' Reads vent rows sorted by zone and then IDimp, so each zone's Ventilazione list ends up in
    ''' IDimp order. Each ClsVent is created with Nothing and reads its own data from the zone
    ''' number and IDimp; CalcVal runs for every one after all are loaded.
    ''' </summary>
    Private Sub ApriVent(cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM vent ORDER BY IDzo,IDimp", cnn)
        Dim rec As OleDb.OleDbDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("IDimp")
            Dim v As New ClsVent(Nothing)
            v.Apri(cnn, iZh, iVal)
            edif.zone(iZh - 1).Ventilazione.Add(v)
        Loop
        rec.Close()
        For Each zon As ClsZonaDina In edif.zone
            For Each v As ClsVent In zon.Ventilazione
                v.CalcVal()
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same as the OleDb overload, with SQLite types.
    ''' </summary>
    Private Sub ApriVent(cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM vent ORDER BY IDzo,IDimp", cnn)
        Dim rec As SQLite.SQLiteDataReader
        Try
            rec = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try

        Do While rec.Read
            Dim iZh As Integer = rec("IDzo"), iVal As Integer = rec("IDimp")
            Dim v As New ClsVent(Nothing)
            v.Apri(cnn, iZh, iVal)
            edif.zone(iZh - 1).Ventilazione.Add(v)
        Loop
        rec.Close()
        For Each zon As ClsZonaDina In edif.zone
            For Each v As ClsVent In zon.Ventilazione
                v.CalcVal()
            Next
        Next
    End Sub
    ''' <summary>
    ''' Opens the connection, prepares the bar on the calling thread, then runs every Salva step on
    ''' a pool thread in a fixed order. The open call sits outside the Try, so a failure to open
    ''' reaches the caller with the UI untouched. Any later failure is shown in a message box and
    ''' not rethrown, and the connection is closed and the time panel hidden either way.
    ''' </summary>
    Public Async Function Salva(conn As OleDb.OleDbConnection) As Task
        ' Apri la connessione
        conn.Open()

        ' Read on the calling thread, before Task.Run, and kept in the field for every Salva
        ' helper; the Apri overloads set the same field.
        fMain = Icaro.FrmMainIcaro

        Try
            ' Aggiorna la UI per prepararsi al salvataggio
            fMain.prgSalva.Value = 0
            ' All milestones below are on a scale of 0 to 1000.
            fMain.prgSalva.Maximum = 1000
            fMain.pnlTempo.Visible = True
            fMain.inizioSalv = Now
            fMain.Timer1.Start()

            ' Definisci il progesso come funzione che accetta un messaggio e un valore
            Dim progress As Action(Of String, Integer) = Sub(stStep As String, valore As Integer)
                                                             ' Each call runs on the window's thread and waits
                                                             ' until it is done there, because the worker cannot
                                                             ' touch the label or the bar directly.
                                                             fMain.Invoke(Sub()
                                                                              fMain.lblStep.Text = stStep
                                                                              fMain.prgSalva.Value = valore
                                                                          End Sub)
                                                         End Sub

            ' Esegui il salvataggio in background e attendi il risultato
            Await Task.Run(Sub()
                               ' Salvataggio dei dati
                               Anagr.Salva(conn)
                               ' Milestones set Value outright, so the ticks of one step never
                               ' carry over into the next.
                               progress.Invoke("Salva dati climatici", 50)
                               climaOra.Salva(conn)
                               progress.Invoke("Salva edificio", 100)
                               edif.Salva(conn)
                               progress.Invoke("Salva zone termiche", 200)
                               ' Zones are written before walls, windows and bridges, which refer
                               ' to a zone only by its 1-based position.
                               SalvaZone(conn)
                               SalvaGruppi(conn)
                               progress.Invoke("Salva strutture opache", 500)
                               SalvaPareti(conn)
                               progress.Invoke("Salva serramenti", 600)
                               SalvaFinestre(conn)
                               progress.Invoke("Salva ponti termici", 800)
                               SalvaPonti(conn)
                               progress.Invoke("Salva controterra", 900)
                               SalvaControterra(conn)
                               progress.Invoke("Salva impianti", 1000)
                               SalvaImpianti(conn)
                           End Sub).ConfigureAwait(False)

        Catch ex As Exception
            ' Mostra una finestra di errore in caso di problemi durante il salvataggio
            MessageBox.Show($"Errore durante il salvataggio: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Chiudi la connessione e ripristina l'UI solo dopo che il salvataggio è completato
            conn.Close()
            ' After ConfigureAwait(False) this code may resume on a pool thread, so the timer and
            ' panel are reached through Invoke.
            fMain.Invoke(Sub()
                             fMain.Timer1.Stop()
                             fMain.pnlTempo.Visible = False
                         End Sub)
        End Try
    End Function
    ''' <summary>
    ''' Follows Salva for reading. Climate, building and zones come first, because ApriPareti,
    ''' ApriFinestre and ApriPonti place rows into zones and their struttInt slots by number, and
    ''' all three need nZh from ApriZone. With bLeto True, the groups and the AppInt, Vent, ThetaSet
    ''' and PhiPn steps are skipped. Returns Me even after an error, so the caller gets whatever was
    ''' read before the failure.
    ''' </summary>
    Public Async Function Apri(conn As OleDb.OleDbConnection, bLeto As Boolean) As Task(Of ClsProgIcaro)
        ' Apri la connessione
        Await conn.OpenAsync()

        ' Taken after an await that has no ConfigureAwait, so this runs back in the calling
        ' context before any work is moved to the worker.
        fMain = Icaro.FrmMainIcaro

        Try
            ' Aggiorna la UI per prepararsi alla lettura
            fMain.prgSalva.Value = 0
            fMain.prgSalva.Maximum = 1000
            fMain.pnlTempo.Visible = True
            fMain.inizioSalv = Now
            fMain.Timer1.Start()

            ' Definisci il progesso come funzione che accetta un messaggio e un valore
            Dim progress As Action(Of String, Integer) = Sub(stStep As String, valore As Integer)
                                                             fMain.Invoke(Sub()
                                                                              fMain.lblStep.Text = stStep
                                                                              fMain.prgSalva.Value = valore
                                                                          End Sub)
                                                         End Sub

            ' Esegui la lettura in background e attendi il risultato
            Await Task.Run(Sub()
                               ' Lettura dei dati
                               Anagr.Apri(conn)
                               progress.Invoke("Apri dati climatici", 50)
                               climaOra.Apri(conn, bLeto)
                               progress.Invoke("Apri edificio", 100)
                               edif.Apri(conn)
                               progress.Invoke("Apri zone termiche", 200)
                               ' nZh is read once here and passed unchanged to the three placing
                               ' steps.
                               Dim nZh As Integer = ApriZone(conn, bLeto)
                               progress.Invoke("Apri strutture opache", 400)
                               ApriPareti(conn, nZh)
                               progress.Invoke("Apri serramenti", 500)
                               ApriFinestre(conn, nZh)
                               progress.Invoke("Apri ponti termici", 800)
                               ApriPonti(conn, nZh)
                               progress.Invoke("Apri controterra", 900)
                               ' ApriControterra uses no nZh offset; it finds each zone by the
                               ' 1-based ID of its terra row.
                               ApriControterra(conn)
                               ' The same flag already skipped the groups inside ApriZone.
                               If bLeto = False Then
                                   progress.Invoke("Apri impianti", 1000)
                                   ApriAppInt(conn)
                                   ApriVent(conn)
                                   ApriThetaSet(conn)
                                   ApriPhiPn(conn)
                               End If
                           End Sub).ConfigureAwait(False)

        Catch ex As Exception
            ' Mostra una finestra di errore in caso di problemi durante la lettura
            MessageBox.Show($"Errore durante l'apertura: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Chiudi la connessione e ripristina l'UI solo dopo che la lettura è completata
            conn.Close()
            ' Runs only after the worker task has ended, whether it succeeded or failed, so the
            ' panel is not hidden in the middle of a read.
            fMain.Invoke(Sub()
                             fMain.Timer1.Stop()
                             fMain.pnlTempo.Visible = False
                         End Sub)
        End Try

        ' Restituisce l'oggetto corrente
        Return Me
    End Function
    ''' <summary>
    ''' Same sequence as the OleDb overload. The connection type selects the SQLite overload of
    ''' every step, and ApriZone passes this connection straight to ApriGruppi.
    ''' </summary>
    Public Async Function Apri(conn As SQLite.SQLiteConnection, bLeto As Boolean) As Task(Of ClsProgIcaro)
        ' Apri la connessione
        Await conn.OpenAsync()

        fMain = Icaro.FrmMainIcaro

        Try
            ' Aggiorna la UI per prepararsi alla lettura
            fMain.prgSalva.Value = 0
            fMain.prgSalva.Maximum = 1000
            fMain.pnlTempo.Visible = True
            fMain.inizioSalv = Now
            fMain.Timer1.Start()

            ' Definisci il progesso come funzione che accetta un messaggio e un valore
            Dim progress As Action(Of String, Integer) = Sub(stStep As String, valore As Integer)
                                                             fMain.Invoke(Sub()
                                                                              fMain.lblStep.Text = stStep
                                                                              fMain.prgSalva.Value = valore
                                                                          End Sub)
                                                         End Sub

            ' Esegui la lettura in background e attendi il risultato
            Await Task.Run(Sub()
                               ' Lettura dei dati
                               Anagr.Apri(conn)
                               progress.Invoke("Apri dati climatici", 50)
                               climaOra.Apri(conn, bLeto)
                               progress.Invoke("Apri edificio", 100)
                               edif.Apri(conn)
                               progress.Invoke("Apri zone termiche", 200)
                               ' From here on, every step gets an SQLite connection, so each call
                               ' resolves to its SQLite overload.
                               Dim nZh As Integer = ApriZone(conn, bLeto)
                               progress.Invoke("Apri strutture opache", 400)
                               ApriPareti(conn, nZh)
                               progress.Invoke("Apri serramenti", 500)
                               ApriFinestre(conn, nZh)
                               progress.Invoke("Apri ponti termici", 800)
                               ApriPonti(conn, nZh)
                               progress.Invoke("Apri controterra", 900)
                               ApriControterra(conn)
                               If bLeto = False Then
                                   progress.Invoke("Apri impianti", 1000)
                                   ApriAppInt(conn)
                                   ApriVent(conn)
                                   ApriThetaSet(conn)
                                   ApriPhiPn(conn)
                               End If
                           End Sub).ConfigureAwait(False)


        Catch ex As Exception
            ' Mostra una finestra di errore in caso di problemi durante la lettura
            MessageBox.Show($"Errore durante l'apertura: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Chiudi la connessione e ripristina l'UI solo dopo che la lettura è completata
            conn.Close()
            ' The timer is stopped and the panel hidden here even when the message box above was
            ' shown.
            fMain.Invoke(Sub()
                             fMain.Timer1.Stop()
                             fMain.pnlTempo.Visible = False
                         End Sub)
        End Try

        ' Restituisce l'oggetto corrente
        Return Me
    End Function

End Class
