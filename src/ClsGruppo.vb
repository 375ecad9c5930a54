' ClsComfort sorts every hour of a day range into too cold, comfortable or too hot, and keeps the
' counts and the mean distance outside the comfort band. ClsGruppo gathers a set of building zone
' numbers and adds up their heating and cooling results in CalcSomme. ScriviRiga then writes those
' totals into one grid row. Apri loads a group's description and zones from SQLite, and Salva
' writes them back through OleDb.
Imports it.anit.base
Imports System.Data.OleDb
Public Class ClsComfort

    Private mOreCom As Integer
    Private mOreFreddo As Integer
    Private mOreCaldo As Integer
    Private mOreTot As Integer
    Private mDTfreddo As Double
    Private mDTcaldo As Double

    Public ReadOnly Property OreCom As Integer
        Get
            Return mOreCom
        End Get
    End Property

    Public ReadOnly Property OreFreddo As Integer
        Get
            Return mOreFreddo
        End Get
    End Property

    Public ReadOnly Property OreCaldo As Integer
        Get
            Return mOreCaldo
        End Get
    End Property

    Public ReadOnly Property OreTot As Integer
        Get
            Return mOreTot
        End Get
    End Property

    Public ReadOnly Property DTfreddo As Double
        Get
            Return mDTfreddo
        End Get
    End Property

    Public ReadOnly Property DTcaldo As Double
        Get
            Return mDTcaldo
        End Get
    End Property

    ''' <summary>
    ''' With a negative cat, nothing is classified: the whole span plus one day of hours is counted
    ''' as comfortable, so OreTot equals OreCom. Otherwise each day from dtIni to dtFin inclusive
    ''' contributes 24 hours.
    ''' </summary>
    Public Sub Calcola(dtIni As DateTime, dtFin As DateTime, Top() As Double, cat As Integer)
        mOreCom = 0
        mOreFreddo = 0
        mOreCaldo = 0
        mDTfreddo = 0
        mDTcaldo = 0

        If cat < 0 Then
            mOreCom = CInt((dtFin - dtIni).TotalHours + 24)
        Else
            ' The start is one day before DataToOra's value. The first pass of the inner loop
            ' therefore begins at that hour minus 24.
            Dim k As Integer = AnitUtil.DataToOra(dtIni) - 24
            Dim i As DateTime = dtIni
            Do While i <= dtFin
                For j As Integer = 1 To 24
                    ' The Mod wraps the hour into 1..8760, so Top must be indexable up to 8760.
                    Dim oraM As Integer = k Mod 8760 + 1
                    ' The band is asymmetric. For example, with cat 0 and a comfort temperature of
                    ' 22, the band is 19 to 24, and a Top of 18 adds one cold hour and 1 degree to
                    ' mDTfreddo.
                    Dim Tc1 As Double = AnitUtil.Tcomfort(ModIcaro.Prog.climaOra.TeRm(oraM)) - (cat + 3)
                    Dim Tc2 As Double = AnitUtil.Tcomfort(ModIcaro.Prog.climaOra.TeRm(oraM)) + (cat + 2)
                    Dim t1 As Double = Top(oraM)
                    If t1 < Tc1 Then
                        mOreFreddo += 1
                        mDTfreddo += Tc1 - Top(oraM)
                    ElseIf t1 >= Tc1 AndAlso t1 <= Tc2 Then
                        mOreCom += 1
                    Else
                        mOreCaldo += 1
                        mDTcaldo += Top(oraM) - Tc2
                    End If
                    k += 1
                Next
                i = i.AddDays(1)
            Loop

            ' These divisions turn the summed degree excess into a mean per hour outside the band.
            ' The guards leave it 0 when there were no such hours.
            If mOreFreddo > 0 Then mDTfreddo /= mOreFreddo
            If mOreCaldo > 0 Then mDTcaldo /= mOreCaldo

        End If
        mOreTot = mOreFreddo + mOreCom + mOreCaldo
    End Sub


End Class
Public Class ClsGruppo

    Private _Descr As String = ""
    Public Property Descr As String
        Get
            Return _Descr
        End Get

        Set(value As String)
            _Descr = value
        End Set
    End Property

    Public zone As New List(Of Integer)

    ''' <summary>
    ''' These totals are filled by CalcSomme and only read by ScriviRiga, so CalcSomme must run
    ''' first.
    ''' </summary>
    Private PhiPnH As Double
    Private PhiMax As Double
    Private QdelH As Double
    Private TopMin As Double
    Private oreH As Double

    Private PhiPnC As Double
    Private PhiMin As Double
    Private QdelC As Double
    Private TopMax As Double
    Private oreC As Double

    ''' <summary>
    ''' Column 0 is left unwritten and only receives focus. The row header shows the 1-based
    ''' position.
    ''' </summary>
    Public Sub ScriviRiga(ByRef grd As DataGridView, index As Integer)
        Dim r As DataGridViewRow = grd.Rows(index)
        r.HeaderCell.Value = (index + 1).ToString
        r.Cells(1).Value = Descr
        r.Cells(2).Value = PhiPnH
        r.Cells(3).Value = PhiMax
        r.Cells(4).Value = QdelH
        r.Cells(5).Value = TopMin
        r.Cells(6).Value = oreH
        r.Cells(7).Value = PhiPnC
        r.Cells(8).Value = PhiMin
        r.Cells(9).Value = QdelC
        r.Cells(10).Value = TopMax
        r.Cells(11).Value = oreC
        grd.CurrentCell = r.Cells(0)

        r = Nothing
    End Sub

    Public Sub CalcSomme()
        ' The numbers in zone are 1-based, hence i - 1. Sums are divided by 1000.
        PhiPnH = zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiPnH.ValDef) / 1000
        PhiMax = zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiHndMax) / 1000
        QdelH = zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).QHnd) / 1000
        ' Enumerable.Min and Max throw on an empty zone list, so the group needs at least one
        ' zone.
        TopMin = zone.Min(Function(i) ModIcaro.Prog.edif.zone(i - 1).TopMin)

        ' The cooling sums are sign-flipped.
        PhiPnC = -zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiPnC.ValDef) / 1000
        PhiMin = -zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiCndMax) / 1000
        QdelC = zone.Sum(Function(i) ModIcaro.Prog.edif.zone(i - 1).QCnd) / 1000
        TopMax = zone.Max(Function(i) ModIcaro.Prog.edif.zone(i - 1).TopMax)

        ' Indices 0 to 8760 are scanned, which is 8761 values. An hour where one zone has positive
        ' PhiDel and another negative counts in both oreH and oreC.
        oreH = Enumerable.Range(0, 365 * 24 + 1).Count(Function(j) zone.Any(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiDel(j) > 0))
        oreC = Enumerable.Range(0, 365 * 24 + 1).Count(Function(j) zone.Any(Function(i) ModIcaro.Prog.edif.zone(i - 1).PhiDel(j) < 0))


    End Sub

    Public Sub Apri(cnn As OleDbConnection, ID As Integer)
        ' Read as the SQLite file behind the stand-in connection is.
        Apri(cnn.cn, ID)
    End Sub

    Public Sub Apri(cnn As SQLite.SQLiteConnection, ID As Integer)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM gruppi WHERE IDgr=@IDgr", cnn)
        cmd.Parameters.AddWithValue("@IDgr", ID)
        Using rsGruppo = cmd.ExecuteReader
            ' If the group row is missing, the sub returns with Descr and zone unchanged.
            If Not rsGruppo.Read() Then Exit Sub
            Descr = rsGruppo("descr").ToString
        End Using
        ' The same command is reused with its @IDgr parameter still attached. Zone ids are
        ' appended to any already in the list.
        cmd.CommandText = "SELECT * FROM gruppiZone WHERE IDgr=@IDgr"
        Using rsGruppo = cmd.ExecuteReader
            Do While rsGruppo.Read
                Me.zone.Add(CInt(rsGruppo("IDzo")))
            Loop
        End Using
    End Sub

    Public Sub Salva(cnn As OleDbConnection, IDgr As Integer)
        Dim cmd As New OleDbCommand("", cnn)
        cmd.CommandText = "INSERT INTO gruppi (IDgr, descr) VALUES (@IDgr, @descr)"
        With cmd.Parameters
            .AddWithValue("@IDgr", IDgr)
            .AddWithValue("@descr", Descr)
            cmd.ExecuteNonQuery()
        End With
        For Each iz As Integer In zone

            ' The parameters are cleared and re-added each time because OleDb binds them by
            ' position, so they must follow the order of the placeholders.
            cmd.CommandText = "INSERT INTO gruppiZone (IDgr, IDzo) VALUES (@IDgr, @IDzo)"
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IDgr", IDgr)
                .AddWithValue("@IDzo", iz)
                cmd.ExecuteNonQuery()
            End With
        Next
    End Sub

End Class
