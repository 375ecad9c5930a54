' Holds a building's catalogues of walls, windows and thermal bridges beside its zones, keeps
' those catalogues in step with the copies used inside zones, runs the hourly simulation and
' stores the building-level fields. The constructor wires each catalogue's CollectionChanged event
' to a handler. That handler renames duplicate descriptions, attaches a PropertyChanged handler to
' each added or replaced item, and on removal asks the user before deleting zone copies or putting
' the item back. The PropertyChanged handlers find zone copies by the item's previous description
' and, once the user confirms, copy the catalogue item's properties onto them. Calcola must run
' after the zones are filled, since it initialises every zone through InitCalc and CalcBtr before
' stepping hour by hour.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports it.anit.base
Imports System.Data.SQLite
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class ClsEdificio
    ''' <summary>
    ''' Apri reads these four fields from the edificio table and Salva writes them back; descr, Buni
    ''' and BfWuni keep their current values when their columns cannot be read.
    ''' </summary>
    Public descr As String = ""
    Public bMisInt As Byte = 0
    Public Buni As Byte = 1
    Public BfWuni As Byte = 0
    ''' <summary>
    ''' Zone structures hold their own item objects, tied to these catalogues only by equal Descr,
    ''' so every handler below matches by description and never by reference.
    ''' </summary>
    Public WithEvents ParProg As New ObservableCollection(Of ClsPareteIcaro)
    Public WithEvents FinProg As New ObservableCollection(Of ClsFinestra)
    Public WithEvents PonProg As New ObservableCollection(Of ClsGiunto)
    ''' <summary>
    ''' Each zone's struttInt list is indexed by zone position: struttInt(i) is the link toward zone
    ''' i, so every zone needs at least zone.Count entries there for CalcBtr and DefTempStruttInt.
    ''' </summary>
    Public zone As New List(Of ClsZonaDina)
    Public gruppi As New List(Of ClsGruppo)
    Public Sub New()
        ' The handlers are attached here rather than through Handles clauses, so they are active
        ' for every item added after construction.
        AddHandler ParProg.CollectionChanged, AddressOf ParProg_CollectionChanged
        AddHandler FinProg.CollectionChanged, AddressOf FinProg_CollectionChanged
        AddHandler PonProg.CollectionChanged, AddressOf PonProg_CollectionChanged
    End Sub
    'inizio gestione ParProg
    Public Sub ParProg_CollectionChanged(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
        ' Only the first item of NewItems is handled on every branch. Move and Reset actions fall
        ' through with no effect.
        If e.Action = NotifyCollectionChangedAction.Add Then
            ' The new item is already in the collection, so one match is itself. For example,
            ' adding a second "P1" gives a count of 2, and the new item is renamed through
            ' NomeDupl.
            If ParProg.Where(Function(par) par.Descr.Equals(e.NewItems(0).Descr)).Count > 1 Then
                'utilizzato lateBinding per evitare refuso da eliminare successivamente
                e.NewItems(0).Descr = AnitStringhe.NomeDupl(e.NewItems(0).Descr, ParProg)
            End If
            AddHandler DirectCast(e.NewItems(0), ClsPareteIcaro).PropertyChanged, AddressOf Par_PropertyChanged
        ElseIf e.Action = NotifyCollectionChangedAction.Replace Then
            ' On Replace the old item's description is stored as the new item's previous value.
            ' Calling Par_PropertyChanged then finds zone copies named after the old item and
            ' offers to overwrite them with the new one.
            e.NewItems(0).SetPreviousValue("Descr", e.OldItems(0).Descr)
            AddHandler DirectCast(e.NewItems(0), ClsPareteIcaro).PropertyChanged, AddressOf Par_PropertyChanged
            Par_PropertyChanged(e.NewItems(0), New PropertyChangedEventArgs("Descr"))
        ElseIf e.Action = NotifyCollectionChangedAction.Remove Then
            Dim pa As ClsPareteIcaro = e.OldItems(0)
            With pa
                ' A wall is "used" if any zone's external structure, any of its internal links or
                ' its internal partitions holds a wall with the same Descr.
                If zone.SelectMany(Function(zo) zo.struttEst.pareti.Union(zo.struttInt.SelectMany(Function(stru) stru.pareti)).Union(zo.divInt.pareti)).Any(Function(x) x.Descr.Equals(.Descr)) Then
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, eliminarlo ovunque?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        ' Declining puts the item back at its old index. That raises a new Add
                        ' event, which passes the duplicate check because the name is unique
                        ' again.
                        ParProg.Insert(e.OldStartingIndex, pa)
                    Else
                        ' The handler is detached so the removed wall no longer pushes edits to
                        ' zones. Every copy with its description is then dropped from all three
                        ' wall lists of each zone.
                        RemoveHandler .PropertyChanged, AddressOf Par_PropertyChanged
                        For Each zo In zone
                            'rimuovi tutte le strutture che compongono la zona
                            zo.struttEst.pareti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            For Each stru In zo.struttInt
                                stru.pareti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            Next
                            zo.divInt.pareti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                        Next
                    End If
                Else
                    ' An unused wall still needs confirmation, and declining restores it the same
                    ' way as above.
                    If MessageBox.Show(String.Format("Eliminare l'elemento '{0}'?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        ParProg.Insert(e.OldStartingIndex, pa)
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Runs for any property change, since e is not read: it first keeps catalogue names unique,
    ''' then spreads the wall's values to zone copies that still carry the previous description.
    ''' </summary>
    Private Sub Par_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        'verifica duplicazione primo livello
        With DirectCast(sender, ClsPareteIcaro)
            Dim oldval As String = .GetPreviousValue("Descr")
            If ParProg.Where(Function(par) par.Descr.Equals(.Descr)).Count > 1 Then
                ' The handler is detached during the rename so that setting Descr does not call
                ' this method again.
                RemoveHandler .PropertyChanged, AddressOf Par_PropertyChanged
                .Descr = AnitStringhe.NomeDupl(.Descr, ParProg)
                AddHandler .PropertyChanged, AddressOf Par_PropertyChanged
            End If
            Try
                ' el is a lazy query and is evaluated again by Any and by For Each. Setting Descr
                ' on a copy does not change the lists being walked.
                Dim el = zone.SelectMany(Function(zo) zo.struttEst.pareti.Union(zo.struttInt.SelectMany(Function(stru) stru.pareti)).Union(zo.divInt.pareti)).Where(Function(x) x.Descr.Equals(oldval))
                If el.Any Then
                    ' Answering No leaves every zone copy unchanged while the catalogue keeps its
                    ' edit.
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, modificarlo ovunque?", oldval), "Modifica", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                    For Each x In el
                        ' The materials field is set through reflection with a new list built from
                        ' each material's Clone, so a zone copy does not share material objects
                        ' with the catalogue wall.
                        Dim ff = GetType(ClsPareteTermica).GetField("materiali", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
                        ff.SetValue(x, DirectCast(sender, ClsPareteTermica).materiali.Select(Function(m) m.Clone).ToList)
                        ' Copies every public writable, non-indexed property declared for
                        ' ClsPareteTermica except Area, so each copy keeps its own area.
                        ' Properties found only on ClsPareteIcaro are not copied.
                        For Each prop In GetType(ClsPareteTermica).GetProperties.Where(Function(p) p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso Not p.Name.Equals("Area"))
                            prop.SetValue(x, prop.GetValue(sender))
                        Next
                    Next
                End If
            Catch
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same flow as ParProg_CollectionChanged, applied to windows.
    ''' </summary>
    Public Sub FinProg_CollectionChanged(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
        If e.Action = NotifyCollectionChangedAction.Add Then
            If FinProg.Where(Function(fin) fin.Descr.Equals(e.NewItems(0).Descr)).Count > 1 Then
                'utilizzato lateBinding per evitare refuso da eliminare successivamente
                e.NewItems(0).Descr = AnitStringhe.NomeDupl(e.NewItems(0).Descr, FinProg)
            End If
            AddHandler DirectCast(e.NewItems(0), ClsFinestra).PropertyChanged, AddressOf Fin_PropertyChanged
        ElseIf e.Action = NotifyCollectionChangedAction.Replace Then
            e.NewItems(0).SetPreviousValue("Descr", e.OldItems(0).Descr)
            AddHandler DirectCast(e.NewItems(0), ClsFinestra).PropertyChanged, AddressOf Fin_PropertyChanged
            Fin_PropertyChanged(e.NewItems(0), New PropertyChangedEventArgs("Descr"))
        ElseIf e.Action = NotifyCollectionChangedAction.Remove Then
            Dim fin As ClsFinestra = e.OldItems(0)
            With fin
                ' Window copies are looked for only in the external structure and the internal
                ' links of each zone; internal partitions hold no window list here.
                If zone.SelectMany(Function(zo) zo.struttEst.finestre.Union(zo.struttInt.SelectMany(Function(stru) stru.finestre))).Any(Function(x) x.Descr.Equals(.Descr)) Then
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, eliminarlo ovunque?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        FinProg.Insert(e.OldStartingIndex, fin)
                    Else
                        RemoveHandler .PropertyChanged, AddressOf Fin_PropertyChanged
                        For Each zo In zone
                            'rimuovi tutte le strutture che compongono la zona
                            zo.struttEst.finestre.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            For Each stru In zo.struttInt
                                stru.finestre.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            Next
                        Next
                    End If
                Else
                    If MessageBox.Show(String.Format("Eliminare l'elemento '{0}'?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        FinProg.Insert(e.OldStartingIndex, fin)
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Par_PropertyChanged, but without a separate materials copy.
    ''' </summary>
    Private Sub Fin_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        'verifica duplicazione primo livello
        With DirectCast(sender, ClsFinestra)
            Dim oldval As String = .GetPreviousValue("Descr")
            If FinProg.Where(Function(fin) fin.Descr.Equals(.Descr)).Count > 1 Then
                RemoveHandler .PropertyChanged, AddressOf Fin_PropertyChanged
                .Descr = AnitStringhe.NomeDupl(.Descr, FinProg)
                AddHandler .PropertyChanged, AddressOf Fin_PropertyChanged
            End If
            Try
                Dim el = zone.SelectMany(Function(zo) zo.struttEst.finestre.Union(zo.struttInt.SelectMany(Function(stru) stru.finestre))).Where(Function(x) x.Descr.Equals(oldval))
                If el.Any Then
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, modificarlo ovunque?", oldval), "Modifica", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                    For Each x In el
                        ' Every public writable, non-indexed property of ClsFinestra is copied,
                        ' Descr included, so each updated copy takes the catalogue window's new
                        ' description.
                        For Each prop In GetType(ClsFinestra).GetProperties.Where(Function(p) p.CanWrite AndAlso p.GetIndexParameters().Length = 0)
                            prop.SetValue(x, prop.GetValue(sender))
                        Next
                    Next
                End If
            Catch
            End Try
        End With
    End Sub
    'fine gestione finestre

    'inizio giunti
    Public Sub PonProg_CollectionChanged(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
        ' Same flow as for walls and windows, applied to thermal bridges.
        If e.Action = NotifyCollectionChangedAction.Add Then
            If PonProg.Where(Function(pon) pon.Descr.Equals(e.NewItems(0).Descr)).Count > 1 Then
                'utilizzato lateBinding per evitare refuso da eliminare successivamente
                e.NewItems(0).Descr = AnitStringhe.NomeDupl(e.NewItems(0).Descr, PonProg)
            End If
            AddHandler DirectCast(e.NewItems(0), ClsGiunto).PropertyChanged, AddressOf Pon_PropertyChanged
        ElseIf e.Action = NotifyCollectionChangedAction.Replace Then
            e.NewItems(0).SetPreviousValue("Descr", e.OldItems(0).Descr)
            AddHandler DirectCast(e.NewItems(0), ClsGiunto).PropertyChanged, AddressOf Pon_PropertyChanged
            Pon_PropertyChanged(e.NewItems(0), New PropertyChangedEventArgs("Descr"))
        ElseIf e.Action = NotifyCollectionChangedAction.Remove Then
            Dim pon As ClsGiunto = e.OldItems(0)
            With pon
                ' Bridge copies can sit in the external structure, any internal link, the ground
                ' element terr or the crawl-space element vesp.
                If zone.SelectMany(Function(zo) zo.struttEst.ponti.Union(zo.struttInt.SelectMany(Function(stru) stru.ponti)).Union(zo.terr.ponti).Union(zo.vesp.ponti)).Any(Function(x) x.Descr.Equals(.Descr)) Then
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, eliminarlo ovunque?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        PonProg.Insert(e.OldStartingIndex, pon)
                    Else
                        RemoveHandler .PropertyChanged, AddressOf Pon_PropertyChanged
                        For Each zo In zone
                            'rimuovi tutte le strutture che compongono la zona
                            zo.struttEst.ponti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            For Each stru In zo.struttInt
                                stru.ponti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            Next
                            zo.terr.ponti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                            zo.vesp.ponti.RemoveAll(Function(x) x.Descr.Equals(.Descr))
                        Next
                    End If
                Else
                    If MessageBox.Show(String.Format("Eliminare l'elemento '{0}'?", .Descr), "Elimina", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        PonProg.Insert(e.OldStartingIndex, pon)
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Par_PropertyChanged for bridges.
    ''' </summary>
    Private Sub Pon_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        'verifica duplicazione primo livello
        With DirectCast(sender, ClsGiunto)
            Dim oldval As String = .GetPreviousValue("Descr")
            If PonProg.Where(Function(pon) pon.Descr.Equals(.Descr)).Count > 1 Then
                RemoveHandler .PropertyChanged, AddressOf Pon_PropertyChanged
                .Descr = AnitStringhe.NomeDupl(.Descr, PonProg)
                AddHandler .PropertyChanged, AddressOf Pon_PropertyChanged
            End If
            Try
                Dim el = zone.SelectMany(Function(zo) zo.struttEst.ponti.Union(zo.struttInt.SelectMany(Function(stru) stru.ponti)).Union(zo.terr.ponti).Union(zo.vesp.ponti)).Where(Function(x) x.Descr.Equals(oldval))
                If el.Any Then
                    If MessageBox.Show(String.Format("Elemento '{0}' utilizzato nel progetto, modificarlo ovunque?", oldval), "Modifica", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                    For Each x In el
                        ' LunghTot is left out, so each copy keeps its own total length.
                        For Each prop In GetType(ClsGiunto).GetProperties.Where(Function(p) p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso Not p.Name.Equals("LunghTot"))
                            prop.SetValue(x, prop.GetValue(sender))
                        Next
                    Next
                End If
            Catch
            End Try
        End With
    End Sub

    ''' <summary>
    ''' An out-of-range IndZo does nothing. Every other zone whose link toward zone IndZo has
    ''' positive Ht receives values derived only from zone IndZo, so they all get identical hourly
    ''' arrays.
    ''' </summary>
    Public Sub CalcBtr(ByVal IndZo As Integer)
        'calcola i coefficienti di trasporto verso le zone esterne non climatizzate e verso lo
        'spazio a terreno, se previsto
        'questa routine dovrà essere messa nei metodi di apertura progetto e chiamata ogni volta che
        'viene cambiato l'edificio ( eliminazione o aggiunta di una EU)
        If IndZo < zone.Count Then
            Dim zo As ClsZonaDina = zone(IndZo)
            zo.CalcHue()
            '13/6/2019 correzione calcolo bilancio misto
            zo.Hiu = 0
            ' Hiu adds up the positive Ht that every zone, zone IndZo included, has toward zone
            ' IndZo.
            For Each z In zone
                If z.struttInt(IndZo).Ht > 0 Then
                    zo.Hiu += z.struttInt(IndZo).Ht
                End If
            Next
            For Each z In zone.Where(Function(x) x.struttInt(IndZo).Ht > 0)
                ' Hours 0 to 8760 are filled, so HuTot, BtrVe, PhiGn, Hve, AppInt and PhiSolTot
                ' need at least 8761 entries.
                For iht As Integer = 0 To 8760
                    '13/6/2019 correzione calcolo bilancio misto
                    z.struttInt(IndZo).HuTot(iht) = zo.Hiu + zo.Hue + zo.Hve(iht)
                    ' Example: Hiu 2, Hue 6, Hve 2 gives HuTot 10 and BtrVe (6+2)/10 = 0.8. When
                    ' all three are zero, BtrVe is forced to 1 instead of dividing by zero.
                    If z.struttInt(IndZo).HuTot(iht) = 0 Then
                        'giugno 2019: aggiunto if perchè la zona era non disperdente verso vespaio benchè fosse climatizzata,
                        'quindi la macchina generava un carico pari a 0 verso la zona
                        z.struttInt(IndZo).BtrVe(iht) = 1
                    Else
                        '13/6/2019 correzione calcolo bilancio misto
                        z.struttInt(IndZo).BtrVe(iht) = (zo.Hue + zo.Hve(iht)) / z.struttInt(IndZo).HuTot(iht)
                    End If
                    ' The gains seen through the link are zone IndZo's internal gains plus its
                    ' total solar gains for that hour.
                    z.struttInt(IndZo).PhiGn(iht) = zo.AppInt(iht) + zo.PhiSolTot(iht)
                Next
                ' With Hiu 2 and Hue 6, Btr is 6/8 = 0.75. When both are zero, Btr is 1.
                If zo.Hiu + zo.Hue = 0 Then
                    z.struttInt(IndZo).Btr = 1
                Else
                    z.struttInt(IndZo).Btr = zo.Hue / (zo.Hiu + zo.Hue)
                End If

                ' Convert.ToByte of a Boolean gives 1 for True and 0 for False, so Brisc and
                ' Braffr flag whether zone IndZo has a positive heating or cooling value.
                z.struttInt(IndZo).Brisc = Convert.ToByte(zo.PhiPnH.ValDef > 0)
                z.struttInt(IndZo).Braffr = Convert.ToByte(zo.PhiPnC.ValDef > 0)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The order is fixed: InitApporti runs on every zone, then CalcBtr on every zone, then each
    ''' zone's own InitCalc. CalcBtr for one zone writes into other zones' struttInt entries, so
    ''' every link is filled before any zone initialises its calculation.
    ''' </summary>
    Public Sub InitCalc(ByVal Bsing As Byte, ByVal oraIni As Integer)
        'Bsing verifica se l'inizializzazione è fatta per il calcolo singolo o per quello orario
        'oraini indica dalla quale ora sono forniti i risultati
        For Each zo In zone
            zo.InitApporti()
        Next
        For Indzo As Integer = 0 To zone.Count - 1
            CalcBtr(Indzo)
        Next

        For Each zo In zone
            zo.InitCalc(oraIni)
        Next
        ' Bsing is a Byte, so False compares as 0. Running sums are prepared only when Bsing is 0,
        ' as when Calcola passes False.
        If Bsing = False Then
            For Each zo In zone
                zo.InitSomme()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Hour oraIni is handled by InitCalc, and the loop steps from oraIni+1 to oraFin. If oraFin is
    ''' not above oraIni, no hour is stepped, but ChiudiCiclo and CalcBilancioMese still run.
    ''' </summary>
    Public Sub Calcola(ByVal oraIni As Integer, ByVal oraFin As Integer)
        Me.InitCalc(False, oraIni)
        For indOra As Integer = oraIni + 1 To oraFin
            For Each zo In zone
                '21/5/09: oggi ho optato per terminare il calcolo al tempo tf+dt senza duplicare l'nultimo scambio------------------
                'per fare un esempio, se devo calcolare tempi nel periodo 1-8 e scambi multiorari e trasmittanze tra 1 e 9
                'se calcolo 1-8, la seconda traccia tempi nel periodo 1-9 ma utilizzero scambi e trasmittanze nel periodo 2-9
                'in tal modo è coerente quanto esposto in 2.5.2.2 UNI EN 13790
                zo.CalcPasso(indOra)
                ' Each zone steps, adds to its sums and derives its internal surface temperatures
                ' for the hour before the next zone is processed.
                zo.CalcSomme(indOra)
                zo.CalcThetaSupI(indOra)
            Next
            ' This runs after all zones have stepped, so every zone's links see the hour's values
            ' of all zones, not a mix of old and new.
            DefTempStruttInt(indOra)     'inizializzo i tempi nelle zone int.local
        Next
        For Each z In zone
            z.ChiudiCiclo()
            z.CalcBilancioMese()
        Next
    End Sub
    ''' <summary>
    ''' For n zones this makes n×n assignments, including each zone's link to itself. Link i2 of
    ''' zone i1 gets the value that zone i2 returns for hour indT through its default indexer.
    ''' </summary>
    Private Sub DefTempStruttInt(ByVal indT As Integer)
        For i1 = 1 To zone.Count
            For i2 = 1 To zone.Count
                zone(i1 - 1).struttInt(i2 - 1).ThetaE = zone(i2 - 1)(indT)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Both connection overloads open a reader on the edificio table, move to its first row and
    ''' pass the reader to the IDataReader overload.
    ''' </summary>
    Public Sub Apri(ByVal cnn As OleDbConnection)
        Dim cmd As New OleDbCommand("SELECT * FROM edificio", cnn)
        Using DR As OleDbDataReader = cmd.ExecuteReader
            DR.Read()
            Apri(DR)
            DR.Close()
        End Using
    End Sub
    Public Sub Apri(ByVal cnn As SQLiteConnection)
        Dim cmd As New SQLiteCommand("SELECT * FROM edificio", cnn)
        Using DR As SQLiteDataReader = cmd.ExecuteReader

            DR.Read()
            Apri(DR)
            DR.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Overridable, so a derived class can read more columns from the same row.
    ''' </summary>
    Public Overridable Sub Apri(ByVal DR As IDataReader)
        Try
            descr = DR("descr").ToString
        Catch
        End Try
        ' Only bMisInt is read without a guard, so a missing or invalid bMisInt column raises an
        ' exception to the caller. If Buni reads but BfWuni fails, Buni keeps its newly read
        ' value.
        bMisInt = Convert.ToByte(DR("bMisInt"))
        Try
            Buni = Convert.ToByte(DR("Buni"))
            BfWuni = Convert.ToByte(DR("BfWuni"))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The UPDATE has no WHERE clause, so it writes these four values into every row of edificio.
    ''' </summary>
    Public Sub Salva(ByVal cnn As OleDbConnection)
        Dim cmd As New OleDbCommand("", cnn)
        cmd.CommandText = "UPDATE edificio SET descr=@descr, bMisInt=@bMisInt, Buni=@Buni, BfWuni=@BfWuni"

        ' OleDb binds parameters by position rather than by name, so the AddWithValue order must
        ' match the order of the placeholders in the SQL.
        With cmd.Parameters
            .AddWithValue("@descr", descr)
            .AddWithValue("@bMisInt", bMisInt)
            .AddWithValue("@Buni", Buni)
            .AddWithValue("@BfWuni", BfWuni)
        End With
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Whether a zone uses the catalogue wall par (by description). With bAggiorna True the edit
    ''' has already reached the zones' copies through ParProg's Replace event, which asked the user
    ''' once; so both calls only report the use. The same holds for VerFinProg and VerPonProg.
    ''' </summary>
    Public Function VerParProg(ByVal par As ClsPareteIcaro, ByVal bAggiorna As Boolean) As Boolean
        ' Matching is by Descr alone, over the same three wall lists that the Remove handler
        ' searches. bAggiorna does not change the result.
        Return zone.SelectMany(Function(zo) zo.struttEst.pareti.Union(zo.struttInt.SelectMany(Function(stru) stru.pareti)).Union(zo.divInt.pareti)).Any(Function(x) x.Descr.Equals(par.Descr))
    End Function
    Public Function VerFinProg(ByVal fin As ClsFinestra, ByVal bAggiorna As Boolean, ByVal x As Integer) As Boolean
        ' Searches only the external structure and internal links, as in
        ' FinProg_CollectionChanged. Neither bAggiorna nor x is read.
        Return zone.SelectMany(Function(zo) zo.struttEst.finestre.Union(zo.struttInt.SelectMany(Function(stru) stru.finestre))).Any(Function(f) f.Descr.Equals(fin.Descr))
    End Function
    Public Function VerPonProg(ByVal pon As ClsGiunto, ByVal bAggiorna As Boolean) As Boolean
        ' Searches the same four kinds of bridge list that PonProg_CollectionChanged checks before
        ' a removal.
        Return zone.SelectMany(Function(zo) zo.struttEst.ponti.Union(zo.struttInt.SelectMany(Function(stru) stru.ponti)).Union(zo.terr.ponti).Union(zo.vesp.ponti)).Any(Function(x) x.Descr.Equals(pon.Descr))
    End Function
End Class
