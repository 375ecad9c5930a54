' Ventilation profile built on ClsProfilo with type 2 that also records how the supply temperature
' is chosen: TipoThetaSup -1 uses the fixed ThetaSup, 0 the outdoor temperature, and n > 0 zone n
' - 1. The Apri overloads read the vent row and its hourly profiles, Salva writes them back, and
' Clone copies everything and rebuilds the values. Hve scales the stored values by air constants.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports it.anit.base

Public Class ClsVent
    Inherits ClsProfilo

    Public TipoThetaSup As Integer
    Public ThetaSup As Double

    Public Sub New(Optional ByVal pro As ClsProfilo = Nothing)

        MyBase.New(2)

        ' When a profile is given, its description, default value and cloned hourly profiles are
        ' copied, and CalcVal rebuilds the values from them.
        If Not (pro Is Nothing) Then
            Descr = pro.Descr
            mValDef = pro.ValDef
            For Each p In pro.Profili
                Profili.Add(p.Clone)
            Next

            CalcVal()
        End If

    End Sub

    Public Sub ScriviRiga(ByRef grd As DataGridView, index As Integer)

        With grd.Rows(index)
            .Cells(0).Value = Descr
            Select Case TipoThetaSup
                Case -1
                    .Cells(1).Value = ThetaSup.ToString & "°C"
                Case 0
                    .Cells(1).Value = "Temperatura esterna"
                Case Else
                    ' Zone numbers are 1-based here, so TipoThetaSup 1 shows Prog.edif.zone(0).
                    .Cells(1).Value = "Zona " & Prog.edif.zone(TipoThetaSup - 1).Descr
            End Select
            grd.CurrentCell = .Cells(0)
        End With

    End Sub

    Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal IDzo As Integer, ByVal IDimp As Integer)

        Dim cmd As New SQLiteCommand("SELECT * FROM vent WHERE IDzo=" &
                                     IDzo & " AND IDimp=" & IDimp, cnn)
        Dim DR As SQLiteDataReader
        ' If the vent query fails, the method returns with nothing loaded and no profiles read.
        Try
            DR = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try
        If DR.HasRows Then
            DR.Read()
            Apri(DR)
        End If
        DR.Close()

        ' Profiles with Tipo 2 are loaded in ID order as temperature profiles and appended to any
        ' already present.
        cmd.CommandText = "SELECT * FROM profiliOrari WHERE IDzo=" & IDzo & " AND IDimp=" & IDimp &
            " AND Tipo=2 ORDER BY ID"
        DR = cmd.ExecuteReader
        Do While DR.Read
            Dim prof As New ClsProfiloOrario
            prof.Apri(cnn, IDzo, IDimp, DR("ID"), ClsProfiloOrario.byTIPOPROFILO.TEMPERATURA)
            Profili.Add(prof)
        Loop
        DR.Close()

    End Sub

    Public Sub Apri(ByVal cnn As OleDbConnection, ByVal IDzo As Integer, ByVal IDimp As Integer)

        Dim cmd As New OleDbCommand("SELECT * FROM vent WHERE IDzo=" &
                                     IDzo & " AND IDimp=" & IDimp, cnn)
        Dim DR As OleDbDataReader
        Try
            DR = cmd.ExecuteReader
        Catch
            Exit Sub
        End Try
        If DR.HasRows Then
            DR.Read()
            Apri(DR)
        End If
        DR.Close()

        cmd.CommandText = "SELECT * FROM profiliOrari WHERE IDzo=" & IDzo & " AND IDimp=" & IDimp &
            " AND Tipo=2 ORDER BY ID"
        DR = cmd.ExecuteReader
        Do While DR.Read
            Dim prof As New ClsProfiloOrario
            prof.Apri(cnn, IDzo, IDimp, DR("ID"), ClsProfiloOrario.byTIPOPROFILO.TEMPERATURA)
            Profili.Add(prof)
        Loop
        DR.Close()

    End Sub

    Private Sub Apri(ByVal DR As IDataReader)

        Descr = DR("descr").ToString
        ' A record without qVeDef keeps the current default.
        Try
            mValDef = DR("qVeDef")
        Catch

        End Try
        TipoThetaSup = DR("tipoTheta")
        ThetaSup = DR("Theta")

    End Sub

    Public Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzo As Integer, ByVal IDimp As Integer)

        Dim cmd As New OleDbCommand("", cnn)
        With cmd
            .CommandText = "INSERT INTO vent (IDzo, IDimp, descr, qVeDef, tipoTheta, theta) " &
                "VALUES (@IDzo, @IDimp, @descr, @qVeDef, @tipoTheta, @theta)"
            With .Parameters
                .AddWithValue("@IDzo", IDzo)
                .AddWithValue("@IDimp", IDimp)
                .AddWithValue("@descr", Descr)
                .AddWithValue("@qVeDef", ValDef)
                .AddWithValue("@tipoTheta", TipoThetaSup)
                .AddWithValue("@theta", ThetaSup)
            End With
            .ExecuteNonQuery()
        End With

        For Each prof In Profili
            ' Profiles are saved with 1-based indices in list order.
            Dim index As Integer = Profili.IndexOf(prof) + 1
            prof.Salva(cnn, IDzo, IDimp, index, ClsProfilo.byELEMPROFILO.VENTILAZIONE)
        Next

    End Sub

    Public Function Clone() As ClsVent

        Dim ven As New ClsVent
        ven.Descr = Me.Descr
        ven.ValDef = mValDef
        ven.TipoThetaSup = Me.TipoThetaSup
        ven.ThetaSup = Me.ThetaSup
        For Each p In Profili
            ven.Profili.Add(p.Clone)
        Next
        ' CalcVal rebuilds the copy's values from its cloned profiles.
        ven.CalcVal()

        Return ven

    End Function

    ''' <summary>
    ''' Each value is multiplied by AnitCostanti.calSpecAriaJ and the current climate's RhoA, so a
    ''' value of 0.1 with factors 1000 and 1.2 gives 120.
    ''' </summary>
    Default Public ReadOnly Property Hve(ByVal Index As Integer) As Double
        Get
            Return mValori(Index) * AnitCostanti.calSpecAriaJ * Prog.climaOra.RhoA
        End Get
    End Property

End Class
