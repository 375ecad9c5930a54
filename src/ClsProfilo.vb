' Builds an hourly series of 8761 values from a default value and an ordered list of calendar
' rules, and stores both in SQLite. ClsProfilo owns the array and the rules. CalcVal resets every
' slot to the default, then lets each ClsProfiloOrario overwrite the hours it covers, so later
' rules win where rules overlap. Saving writes one profili row plus one profiliOrari row per rule,
' keyed by IDimp = profile ID and ID = 1-based position. Loading reads the rules back in ID order,
' which restores that overwrite order. ClsProfiloOrario can also render itself into a DataGridView
' row, and has OleDb variants of its load and save.
Imports System.Collections.ObjectModel
Imports it.zenvozo.base
Imports System.Data.SQLite

Public Class ClsProfilo
    Public Descr As String = ""
    Protected mTipo As Byte 'vedi cls_Costanti 
    Protected mValDef As Double
    ''' <summary>
    ''' Indices run 0 to 8760, giving 8761 slots. Rules write into them by hour index, and an index
    ''' outside this range throws.
    ''' </summary>
    Protected mValori(8760) As Double
    ''' <summary>
    ''' CalcVal applies the rules in collection order, and Salva stores each rule with ID equal to
    ''' its position + 1.
    ''' </summary>
    Public Profili As New Collection(Of ClsProfiloOrario)
    Public Sub New(ti As Byte)
        mTipo = ti
    End Sub
    ReadOnly Property Tipo() As Byte
        Get
            Return mTipo
        End Get
    End Property
    ''' <summary>
    ''' Rules are copied through their own Clone, so the copy shares no rule objects. The value
    ''' array is rebuilt with CalcVal rather than copied.
    ''' </summary>
    Public Function Clone() As ClsProfilo
        Clone = New ClsProfilo(mTipo)
        Clone.Descr = Descr
        Clone.mValDef = mValDef
        For Each p In Profili
            Clone.Profili.Add(p.Clone())
        Next
        Clone.CalcVal()
    End Function
    Public Sub CalcVal()
        ' Every slot is reset first, so hours that no rule covers fall back to the default and
        ' nothing from an earlier computation survives.
        For i = 0 To 8760
            mValori(i) = mValDef
        Next
        ' Where hours overlap, a rule later in the list overwrites an earlier one.
        For Each p In Profili
            p.Aggiorna(mValori)
        Next
    End Sub
    Property ValDef As Double
        Get
            Return mValDef
        End Get
        Set(value As Double)
            mValDef = value
            ' Setting the default recomputes all 8761 slots at once.
            CalcVal()
        End Set
    End Property
    ''' <summary>
    ''' Returns the internal array itself, so writes through it change the profile until the next
    ''' CalcVal replaces them.
    ''' </summary>
    ReadOnly Property Valori As Double()
        Get
            Return mValori
        End Get
    End Property
    ReadOnly Property Valori(Index As Integer) As Double
        Get
            Return mValori(Index)
        End Get
    End Property
    Default ReadOnly Property Item(Index As Integer) As Double
        Get
            Return mValori(Index)
        End Get
    End Property
    ''' <summary>
    ''' Creates both tables and ignores any error, such as a table that already exists. Dates are
    ''' stored as separate year, month, day and hour columns, the layout that ClsProfiloOrario.Salva
    ''' and Apri use.
    ''' </summary>
    Private Sub CreaTabella(ByRef cnn As SQLiteConnection)
        Dim sqlCrea As String
        sqlCrea = "CREATE TABLE 'profili' ("
        sqlCrea += "`ID` INTEGER DEFAULT 0,"
        sqlCrea += "`tipo` DOUBLE TINYINT DEFAULT 0,"
        sqlCrea += " `descr` TEXT,"
        sqlCrea += "`valDef` DOUBLE DEFAULT 0)"
        Dim comando As New SQLiteCommand(sqlCrea, cnn)
        Try
            comando.ExecuteNonQuery()
        Catch

        End Try

        sqlCrea = "CREATE TABLE 'profiliOrari' ("
        sqlCrea += "`IDzo` INTEGER DEFAULT 0,"
        sqlCrea += "`IDimp` INTEGER DEFAULT 0,"
        sqlCrea += "`ID` INTEGER DEFAULT 0,"
        sqlCrea += "`tipo` TINYINT DEFAULT 0,"
        sqlCrea += "`descr` TEXT,"
        sqlCrea += "`annoInizio` INTEGER DEFAULT 2015,"
        sqlCrea += "`meseInizio` INTEGER DEFAULT 1,"
        sqlCrea += "`giornoInizio` INTEGER DEFAULT 1,"
        sqlCrea += "`oraInizio` TINYINT DEFAULT 0,"
        sqlCrea += "`annoFine` INTEGER DEFAULT 2015,"
        sqlCrea += "`meseFine` INTEGER DEFAULT 12,"
        sqlCrea += "`giornoFine` INTEGER DEFAULT 31,"
        sqlCrea += "`oraFine` TINYINT DEFAULT 24,"
        sqlCrea += "`bGiornoSett0` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett1` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett2` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett3` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett4` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett5` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett6` TINYINT DEFAULT 1,"
        sqlCrea += "`valore` DOUBLE DEFAULT 0)"
        comando.CommandText = sqlCrea
        Try
            comando.ExecuteNonQuery()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Removes the profile row and all its rules, which belong to it through IDimp. Both statements
    ''' run on ZenvozoIO.connUte.
    ''' </summary>
    Public Sub Elimina(cnn As SQLiteConnection, ID As Integer)
        Dim comSQL As New SQLiteCommand(String.Format("DELETE FROM profili WHERE ID={0}", ID), ZenvozoIO.connUte)
        comSQL.ExecuteNonQuery()
        comSQL.CommandText = String.Format("DELETE FROM profiliOrari WHERE IDimp={0}", ID)
        comSQL.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Profiles are identified by description. An existing one keeps its ID and is deleted and
    ''' rewritten; a new one gets MAX(ID)+1.
    ''' </summary>
    Public Sub Salva()
        Dim comSQL As New SQLiteCommand(String.Format("SELECT * FROM profili WHERE descr='{0}'", ZenvozoUtil.Apo2(Descr)), ZenvozoIO.connUte)
        Dim dr As SQLiteDataReader
        Dim IDprof As Integer = 1
        Try
            dr = comSQL.ExecuteReader
            If dr.HasRows Then
                ' Answering No returns before anything is written.
                If MessageBox.Show(String.Format("Profilo '{0}' già presente, sovrascrivere?", Descr), "Salva", MessageBoxButtons.YesNo) = DialogResult.No Then dr.Close() : Exit Sub
                dr.Read()
                IDprof = CInt(dr("ID"))
                dr.Close()
                Try
                    ' Deleting the old rows first stops the rule inserts below from creating
                    ' duplicate keys, which the rules' UPDATE statements would otherwise also
                    ' match.
                    Elimina(ZenvozoIO.connUte, IDprof)
                Catch

                End Try
            Else
                dr.Close()
                comSQL.CommandText = "SELECT MAX (ID) FROM profili"
                Try
                    ' On an empty table MAX returns NULL, so the conversion throws and IDprof
                    ' stays 1.
                    IDprof = CInt(comSQL.ExecuteScalar()) + 1
                Catch

                End Try
            End If
        Catch ex As Exception
            ' If the table is missing, both tables are created, IDprof stays 1, and execution goes
            ' on to the insert.
            If ex.Message Like "*no such table*" Then
                CreaTabella(ZenvozoIO.connUte)
            End If
        End Try

        comSQL.CommandText = String.Format("INSERT INTO profili (ID,tipo,descr,valDef) VALUES ({0},{1},@descr,{2})", IDprof, mTipo, ZenvozoUtil.VirgPunto(mValDef.ToString()))
        ' Only descr goes in as a parameter; the numbers are formatted into the SQL text.
        comSQL.Parameters.AddWithValue("@descr", Descr)
        comSQL.ExecuteNonQuery()

        For Each po In Profili
            ' Each rule is stored with IDzo 0, IDimp = profile ID and ID = its 1-based position.
            ' For example, the third rule of profile 5 gets IDimp 5, ID 3.
            po.Salva(ZenvozoIO.connUte, 0, IDprof, Profili.IndexOf(po) + 1, mTipo)
        Next

        MessageBox.Show("Salvataggio effettuato")
    End Sub
    ''' <summary>
    ''' Assumes a profili row with this ID exists. With none, Read returns False and reading the
    ''' columns throws.
    ''' </summary>
    Public Sub Apri(IDprof As Integer)
        Dim comSQL As New SQLiteCommand(String.Format("SELECT * FROM profili WHERE ID={0}", IDprof), ZenvozoIO.connUte)
        Dim dr As SQLiteDataReader
        dr = comSQL.ExecuteReader()
        dr.Read()
        Descr = dr("descr").ToString()
        mTipo = CByte(dr("tipo"))
        ' The ValDef setter already runs CalcVal with the old rules; the final CalcVal below
        ' redoes it with the loaded ones.
        ValDef = CDbl(dr("valDef"))
        dr.Close()
        Profili.Clear()
        ' ORDER BY ID restores the saved list order, and with it which rule wins on overlap.
        comSQL.CommandText = String.Format("SELECT * FROM profiliOrari WHERE IDimp={0} ORDER BY ID", IDprof)
        dr = comSQL.ExecuteReader()
        While dr.Read()
            Dim PO As New ClsProfiloOrario()
            ' Each rule reads its own row, using the row's tipo so that all four keys match.
            PO.Apri(ZenvozoIO.connUte, 0, IDprof, CInt(dr("ID")), CByte(dr("tipo")))
            Profili.Add(PO)
        End While
        dr.Close()

        CalcVal()
    End Sub
    ''' <summary>
    ''' Element a profile belongs to, as stored in profiliOrari.tipo: 2 is a ventilation flow.
    ''' </summary>
    Public Enum byELEMPROFILO As Byte
        VENTILAZIONE = 2
    End Enum
End Class
''' <summary>
''' One rule is made of a date range, an hour range and a weekday mask, which together choose the
''' hourly slots set to Valore.
''' </summary>
Public Class ClsProfiloOrario
    Public descr As String
    Public DataInizio As New Date(2015, 1, 1)
    Public DataFine As New Date(2015, 12, 31)
    Public OraInizio As Integer = 0
    Public OraFine As Integer = 24
    ''' <summary>
    ''' Seven flags indexed by Date.DayOfWeek, so index 0 is Sunday, and 1 marks an active day. A
    ''' new rule starts with every flag at 0, so it writes nothing until days are set.
    ''' </summary>
    Public BgiornoSett(6) As Byte
    Public Valore As Double

    ''' <summary>
    ''' Writes Valore in place into every slot of Vett that the rule covers.
    ''' </summary>
    Public Sub Aggiorna(ByRef Vett() As Double)

        Dim da, a As Integer
        Dim d1, d2 As Date
        d1 = DataInizio
        ' When the start date is after the end, the range wraps over the year end. This pass runs
        ' from DataInizio to 31 December of DataFine's year, and the pass below runs from 1
        ' January of DataInizio's year to DataFine. For example, 1 November to 31 March covers
        ' November–December and January–March.
        d2 = If(DataInizio <= DataFine, DataFine, New Date(DataFine.Year, 12, 31))
        While d1 <= d2
            If BgiornoSett(d1.DayOfWeek) = 1 Then
                ' With H = DataToOra(d1), the day's slots run from H-24+OraInizio to H-24+OraFine,
                ' both ends included. For H = 48, hours 8 to 18 fill indices 32 to 42, which is
                ' eleven slots.
                da = ZenvozoUtil.DataToOra(d1) - 24 + OraInizio
                a = If(OraInizio <= OraFine, ZenvozoUtil.DataToOra(d1) - 24 + OraFine, ZenvozoUtil.DataToOra(d1))
                For j = da To a
                    Vett(j) = Valore
                Next
                ' When OraInizio > OraFine the interval crosses midnight. The loop above filled
                ' from H-24+OraInizio to H, and this adds H-23 to H-24+OraFine on the same day.
                ' For H = 48, hours 22 to 6 fill 46–48 and 25–30.
                If OraInizio > OraFine Then
                    da = ZenvozoUtil.DataToOra(d1) - 24 + 1
                    a = ZenvozoUtil.DataToOra(d1) - 24 + OraFine
                    For j = da To a
                        Vett(j) = Valore
                    Next
                End If
            End If
            d1 = d1.AddDays(1)
        End While
        ' Second pass of a wrapping range, using the same per-day hour logic as the first pass.
        If DataInizio > DataFine Then
            d1 = New Date(DataInizio.Year, 1, 1)
            d2 = DataFine
            While d1 <= d2
                If BgiornoSett(d1.DayOfWeek) = 1 Then
                    If OraInizio <= OraFine Then
                        da = ZenvozoUtil.DataToOra(d1) - 24 + OraInizio
                        a = ZenvozoUtil.DataToOra(d1) - 24 + OraFine
                    Else
                        da = ZenvozoUtil.DataToOra(d1) - 24 + OraInizio
                        a = ZenvozoUtil.DataToOra(d1)
                    End If
                    For j = da To a
                        Vett(j) = Valore
                    Next
                    If OraInizio > OraFine Then
                        da = ZenvozoUtil.DataToOra(d1) - 24 + 1
                        a = ZenvozoUtil.DataToOra(d1) - 24 + OraFine
                        For j = da To a
                            Vett(j) = Valore
                        Next
                    End If
                End If
                d1 = d1.AddDays(1)
            End While
        End If
    End Sub
    Public Function Clone() As ClsProfiloOrario
        Clone = New ClsProfiloOrario With {
            .descr = descr,
            .DataInizio = DataInizio,
            .DataFine = DataFine,
            .OraInizio = OraInizio,
            .OraFine = OraFine
        }
        ' The flags are copied one by one into the clone's own array, created by the field
        ' initializer, so the two rules never share one.
        For i = 0 To 6
            Clone.BgiornoSett(i) = BgiornoSett(i)
        Next
        Clone.Valore = Valore
    End Function
    ''' <summary>
    ''' Fills an existing grid row with the rule as text and makes that row's first cell current.
    ''' </summary>
    Public Sub ScriviRiga(ByRef grd As DataGridView, index As Integer, Optional tipo As Byte = 0)
        With grd.Rows(index)
            .Cells(0).Value = descr
            .Cells(1).Value = DataInizio.ToString("dd/MM/yyyy")
            .Cells(2).Value = DataFine.ToString("dd/MM/yyyy")

            Dim sGSett As String = ""
            For gSett = 0 To 6
                ' Active days become one comma-separated list of ZenvozoUtil.GiornoSett names, in
                ' index order.
                If BgiornoSett(gSett) = 1 Then sGSett += If(sGSett = "", ZenvozoUtil.GiornoSett(gSett), ", " + ZenvozoUtil.GiornoSett(gSett))
            Next
            .Cells(3).Value = sGSett
            .Cells(4).Value = String.Format("{0}:00", OraInizio.ToString("00"))
            .Cells(5).Value = String.Format("{0}:00", OraFine.ToString("00"))
            Dim mult As Double = 1
            ' Only the displayed value is scaled; Valore itself is unchanged. For example, Valore
            ' 2 shows 7200 for Potenza, 0.002 for PrezzoCSV and -0.002 for PrezzoCSV_MWh. Any
            ' other tipo shows the value as is.
            Select Case tipo
                Case eTipoProf.Potenza
                    mult = 3600
                Case eTipoProf.PrezzoCSV
                    mult = 0.001
                Case eTipoProf.PrezzoCSV_MWh
                    mult = -0.001 '  alla fine cambio anche il segno...
            End Select
            .Cells(6).Value = Valore * mult
            grd.CurrentCell = .Cells(0)
        End With
    End Sub
    ''' <summary>
    ''' Inserts the row with its four keys and descr, then fills the other columns with separate
    ''' UPDATEs matched on those keys. Until updated, those columns hold their table defaults. Every
    ''' row with the same keys is updated, which is why ClsProfilo.Salva deletes old rows first.
    ''' </summary>
    Public Sub Salva(cnn As SQLiteConnection, IDzo As Integer, IDimp As Integer, ID As Integer, tipo As Byte)
        Dim comSQL As New SQLiteCommand(cnn)
        comSQL.CommandText = String.Format("INSERT INTO profiliOrari (IDzo,IDimp,ID,tipo,descr) VALUES ({0},{1},{2},{3},'{4}')", IDzo, IDimp, ID, tipo, ZenvozoUtil.Apo2(descr))
        With comSQL
            .ExecuteNonQuery()
            ' Dates are split into year, month and day columns, which Apri reassembles.
            .CommandText = String.Format("UPDATE profiliOrari SET annoInizio={0}, meseInizio={1}, giornoInizio={2}, oraInizio={3} WHERE IDzo={4} AND IDimp={5} AND ID={6} AND tipo={7}",
                                         DataInizio.Year, DataInizio.Month, DataInizio.Day, OraInizio, IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
            .CommandText = String.Format("UPDATE profiliOrari SET annoFine={0}, meseFine={1}, giornoFine={2}, oraFine={3} WHERE IDzo={4} AND IDimp={5} AND ID={6} AND tipo={7}",
                                         DataFine.Year, DataFine.Month, DataFine.Day, OraFine, IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
            For i = 0 To 6
                .CommandText = String.Format("UPDATE profiliOrari SET bGiornoSett{0}={1} WHERE IDzo={2} AND IDimp={3} AND ID={4} AND tipo={5}", i, BgiornoSett(i), IDzo, IDimp,
                                             ID, tipo)
                .ExecuteNonQuery()
            Next
            .CommandText = String.Format("UPDATE profiliOrari SET valore={0} WHERE IDzo={1} AND IDimp={2} AND ID={3} AND tipo={4}", ZenvozoUtil.VirgPunto(Valore.ToString()), IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
        End With
    End Sub
    ''' <summary>
    ''' Same statements as the SQLite overload, sent through OleDb.
    ''' </summary>
    Public Sub Salva(cnn As Data.OleDb.OleDbConnection, IDzo As Integer, IDimp As Integer, ID As Integer, tipo As Byte)
        Dim comSQL As New Data.OleDb.OleDbCommand("", cnn)
        comSQL.CommandText = String.Format("INSERT INTO profiliOrari (IDzo,IDimp,ID,tipo,descr) VALUES ({0},{1},{2},{3},'{4}')", IDzo, IDimp, ID, tipo, ZenvozoUtil.Apo2(descr))
        With comSQL
            .ExecuteNonQuery()
            .CommandText = String.Format("UPDATE profiliOrari SET annoInizio={0}, meseInizio={1}, giornoInizio={2}, oraInizio={3} WHERE IDzo={4} AND IDimp={5} AND ID={6} AND tipo={7}",
                                         DataInizio.Year, DataInizio.Month, DataInizio.Day, OraInizio, IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
            .CommandText = String.Format("UPDATE profiliOrari SET annoFine={0}, meseFine={1}, giornoFine={2}, oraFine={3} WHERE IDzo={4} AND IDimp={5} AND ID={6} AND tipo={7}",
                                         DataFine.Year, DataFine.Month, DataFine.Day, OraFine, IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
            For i = 0 To 6
                .CommandText = String.Format("UPDATE profiliOrari SET bGiornoSett{0}={1} WHERE IDzo={2} AND IDimp={3} AND ID={4} AND tipo={5}", i, BgiornoSett(i), IDzo, IDimp,
                                             ID, tipo)
                .ExecuteNonQuery()
            Next
            .CommandText = String.Format("UPDATE profiliOrari SET valore={0} WHERE IDzo={1} AND IDimp={2} AND ID={3} AND tipo={4}", ZenvozoUtil.VirgPunto(Valore.ToString()), IDzo, IDimp, ID, tipo)
            .ExecuteNonQuery()
        End With
    End Sub
    ''' <summary>
    ''' Loads the row matching all four keys into this rule. If that query throws, it retries
    ''' without the IDimp filter, and a failure there propagates.
    ''' </summary>
    Public Sub Apri(cnn As SQLiteConnection, IDzo As Integer, IDimp As Integer, ID As Integer, tipo As Byte)
        Dim comSQL As New SQLiteCommand(String.Format("SELECT * FROM profiliOrari WHERE IDzo={0} AND IDimp={1} AND ID={2} AND tipo={3}", IDzo, IDimp, ID, tipo), cnn)
        Dim dr As SQLiteDataReader
        Try
            dr = comSQL.ExecuteReader()
        Catch
            comSQL.CommandText = String.Format("SELECT * FROM profiliOrari WHERE IDzo={0} AND ID={1} AND tipo={2}", IDzo, ID, tipo)
            dr = comSQL.ExecuteReader()
        End Try
        If dr Is Nothing Then Exit Sub
        ' Each matching row overwrites the fields, so with several matches the last one read wins.
        ' With no match, the fields keep their current values.
        While dr.Read()
            descr = dr("descr").ToString()
            Try
                ' An invalid stored date shows the error and keeps the previous dates. If only the
                ' end date fails, DataInizio has already been updated.
                DataInizio = New Date(CInt(dr("annoInizio")), CInt(dr("meseInizio")), CInt(dr("giornoInizio")))
                DataFine = New Date(CInt(dr("annoFine")), CInt(dr("meseFine")), CInt(dr("giornoFine")))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' CByte requires the stored hours to lie between 0 and 255.
            OraInizio = CByte(dr("oraInizio"))
            OraFine = CByte(dr("oraFine"))
            For i = 0 To 6
                BgiornoSett(i) = CByte(dr("bGiornoSett" & i))
            Next
            Valore = CDbl(dr("valore"))
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Same lookup and retry as the SQLite overload, through OleDb.
    ''' </summary>
    Public Sub Apri(cnn As Data.OleDb.OleDbConnection, IDzo As Integer, IDimp As Integer, ID As Integer, tipo As Byte)
        Dim comSQL As New Data.OleDb.OleDbCommand(String.Format("SELECT * FROM profiliOrari WHERE IDzo={0} AND IDimp={1} AND ID={2} AND tipo={3}", IDzo, IDimp, ID, tipo), cnn)
        Dim dr As Data.OleDb.OleDbDataReader
        Try
            dr = comSQL.ExecuteReader()
        Catch
            comSQL.CommandText = String.Format("SELECT * FROM profiliOrari WHERE IDzo={0} AND ID={1} AND tipo={2}", IDzo, ID, tipo)
            dr = comSQL.ExecuteReader()
        End Try
        If dr Is Nothing Then Exit Sub
        While dr.Read()
            descr = dr("descr").ToString()
            Try
                DataInizio = New Date(CInt(dr("annoInizio")), CInt(dr("meseInizio")), CInt(dr("giornoInizio")))
                DataFine = New Date(CInt(dr("annoFine")), CInt(dr("meseFine")), CInt(dr("giornoFine")))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            OraInizio = CByte(dr("oraInizio"))
            OraFine = CByte(dr("oraFine"))
            For i = 0 To 6
                BgiornoSett(i) = CByte(dr("bGiornoSett" & i))
            Next
            Valore = CDbl(dr("valore"))
        End While
        dr.Close()
    End Sub
    Private Sub CreaTabella(cnn As SQLiteConnection)
        Dim sqlCrea As String
        sqlCrea = "CREATE TABLE 'profiliOrari' ("
        sqlCrea += "`IDzo` INTEGER DEFAULT 0,"
        sqlCrea += "`IDimp` INTEGER DEFAULT 0,"
        sqlCrea += "`ID` INTEGER DEFAULT 0,"
        sqlCrea += "`tipo` TINYINT DEFAULT 0,"
        sqlCrea += "`descr` TEXT,"
        sqlCrea += "`dataInizio` DATE DEFAULT '2015-01-01',"
        sqlCrea += "`dataFine` DATE DEFAULT '2015-12-31',"
        sqlCrea += "`oraInizio` TINYINT DEFAULT 0,"
        sqlCrea += "`oraFine` TINYINT DEFAULT 24,"
        sqlCrea += "`bGiornoSett0` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett1` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett2` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett3` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett4` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett5` TINYINT DEFAULT 1,"
        sqlCrea += "`bGiornoSett6` TINYINT DEFAULT 1,"
        sqlCrea += "`valore` DOUBLE DEFAULT 0)"
        Dim comando As New SQLiteCommand(sqlCrea, cnn)
        Try
            comando.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Kind of rule as stored in profiliOrari.tipo: 2 is a ventilation flow.
    ''' </summary>
    Public Enum byTIPOPROFILO As Byte
        TEMPERATURA = 2
    End Enum
End Class
