' Stand-in for the window and thermal-bridge classes of the base library it.anit.base, which is not
' available: window data and solar factors (UNI/TS 11300-1), and their rows in a project file.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsGiunto
        Inherits ClsInvolucro
        Public Property Psi As Double
        Public Property LunghTot As Double
        Public Function Clone() As ClsGiunto
            Dim g As New ClsGiunto With {.Descr = Descr, .Psi = Psi, .LunghTot = LunghTot}
            Return g
        End Function
        ''' <summary>
        ''' The bridge as row ID of the catalogue table (ponti); IDx is not stored.
        ''' </summary>
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal IDx As Integer, ByVal tabella As String)
            Esegui(cnn.cn, "INSERT INTO " & tabella & " (ID, descr, psi) VALUES (?,?,?)", ID, Descr, Psi)
        End Sub
        ''' <summary>
        ''' Placement IDpon of catalogue bridge IDprog in a zone, with its length.
        ''' </summary>
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDpon As Integer, ByVal IDprog As Integer)
            Esegui(cnn.cn, "INSERT INTO ponProg (IDpon, IDprog, IDzona, IDstrutt, lungh) VALUES (?,?,?,?,?)", IDpon, IDprog, IDzona, IDstrutt, LunghTot)
        End Sub
    End Class

    Public Class ClsTrasp
        Public Property Ggln As Double
    End Class

    Public Class ClsScherm
        ''' <summary>
        ''' Factor on g of the shading device in use; 1 without one.
        ''' </summary>
        Public Property Fshut As Double = 1
    End Class

    Public Class ClsFinestra
        Inherits ClsInvolucro
        Private Const Rsi As Double = 0.13, Rse As Double = 0.04
        ''' <summary>
        ''' Share of the hours with the shutter closed (the nights) in Ucorr.
        ''' </summary>
        Private Const fShut As Double = 0.6
        Private ReadOnly mClima As ClsClimaOra
        Private mLw, mHw As Double
        Private mOmbre As New ClsOmbre
        Public Sub New(ByVal clima As ClsClimaOra)
            mClima = clima
            mOmbre.Clima = clima
            For i As Integer = 0 To 8
                OmbreOra(i) = New ClsOmbreOra(clima) With {.Beta = If(i = 0, 0, Math.PI / 2), .Gamma = ClsOmbreOra.GammaOrient(i)}
            Next
        End Sub
        ''' <summary>
        ''' Area of one window; width and height, once both are given, set it.
        ''' </summary>
        Public Property Area As Double
        Public ReadOnly Property AreaTot As Double
            Get
                Return Area * NrTot
            End Get
        End Property
        Public Property U As Double
        ''' <summary>
        ''' U with the shutter closed; 0 without a shutter.
        ''' </summary>
        Public Property Ushut As Double
        ''' <summary>
        ''' U of the window averaged over open and closed shutter (UNI/TS 11300-1).
        ''' </summary>
        Public ReadOnly Property Ucorr As Double
            Get
                Return If(Ushut > 0, Ushut * fShut + U * (1 - fShut), U)
            End Get
        End Property
        ''' <summary>
        ''' Frame fraction; 0.2 unless known.
        ''' </summary>
        Public Property Ff As Double = 0.2
        Public ReadOnly Property GglSh As Double
            Get
                Return Trasp.Ggln * Scherm.Fshut
            End Get
        End Property
        Public Property Lw As Double
            Get
                Return mLw
            End Get
            Set(value As Double)
                mLw = value
                If mLw * mHw > 0 Then Area = mLw * mHw
            End Set
        End Property
        Public Property Hw As Double
            Get
                Return mHw
            End Get
            Set(value As Double)
                mHw = value
                If mLw * mHw > 0 Then Area = mLw * mHw
            End Set
        End Property
        ''' <summary>
        ''' Number of windows per orientation 0 to 8.
        ''' </summary>
        Public Nr(8) As Integer
        Public ReadOnly Property NrTot As Integer
            Get
                Return Nr.Sum
            End Get
        End Property
        Public Property Trasp As New ClsTrasp
        Public Property Scherm As New ClsScherm
        ''' <summary>
        ''' Shading of the placed window: its own, never copied from the catalogue.
        ''' </summary>
        Public ReadOnly Property Ombre As ClsOmbre
            Get
                Return mOmbre
            End Get
        End Property
        Public OmbreOra(8) As ClsOmbreOra
        ''' <summary>
        ''' Conductance per m² between the outer and inner surface, with the shutter closed when
        ''' bShut is 1: 1/(1/U - Rsi - Rse).
        ''' </summary>
        Public Function Hpl(ByVal bShut As Byte) As Double
            Dim Ux As Double = If(bShut = 1 AndAlso Ushut > 0, Ushut, U)
            Return If(Ux > 0, 1 / (1 / Ux - Rsi - Rse), 0)
        End Function
        ''' <summary>
        ''' Factor on g for beam radiation Rad at incidence angle W [rad] and the rest radRif: the
        ''' glazing's incidence angle modifier 1 - 0.1·(1/cos W - 1) for the beam, and 0.9 (its
        ''' value at 60°, the constant used without it) for the rest.
        ''' </summary>
        Public Function Fw(ByVal radRif As Double, ByVal Rad As Double, ByVal W As Double) As Double
            If Rad + radRif <= 0 Then Return 0.9
            Dim kDir As Double = If(Math.Cos(W) > 0, Math.Max(0, 1 - 0.1 * (1 / Math.Cos(W) - 1)), 0)
            Return (kDir * Rad + 0.9 * radRif) / (Rad + radRif)
        End Function
        ''' <summary>
        ''' Equivalent solar area of the windows of orientation orient in month mese (UNI/TS
        ''' 11300-1): Fsh,gl·Fw·g⊥·(1-Ff)·A·Nr, with Fw 0.9 and the shading device in use for the
        ''' share fWith of the month's radiation on that orientation.
        ''' </summary>
        Public Function Asol(ByVal orient As Integer, ByVal mese As Integer) As Double
            Dim fWith As Double = If(Scherm.Fshut < 1, QuotaSchermo(orient, mese), 0)
            Return (1 - fWith + fWith * Scherm.Fshut) * 0.9 * Trasp.Ggln * (1 - Ff) * Area * Nr(orient)
        End Function
        ''' <summary>
        ''' Share of the month's radiation on orientation orient that comes in hours above 300
        ''' W/m², when the hourly model uses the shading device (EN ISO 13790 11.4.3).
        ''' </summary>
        Private Function QuotaSchermo(ByVal orient As Integer, ByVal mese As Integer) As Double
            If mClima Is Nothing Then Return 0
            Dim tot, sopra As Double
            For t As Integer = AnitUtil.DataToOra(New Date(2015, mese, 1)) - 23 To AnitUtil.DataToOra(New Date(2015, mese, AnitUtil.GiorniMese(mese)))
                Dim I As Double = mClima.RadOraOrient(t, orient)
                tot += I
                If I > 300 Then sopra += I
            Next
            Return If(tot > 0, sopra / tot, 0)
        End Function
        Public Function Clone() As ClsFinestra
            Dim f As New ClsFinestra(mClima) With {.Descr = Descr, .Area = Area, .mLw = mLw, .mHw = mHw, .U = U, .Ushut = Ushut, .Ff = Ff,
                .Trasp = New ClsTrasp With {.Ggln = Trasp.Ggln}, .Scherm = New ClsScherm With {.Fshut = Scherm.Fshut}, .mOmbre = mOmbre.Clone}
            f.Nr = DirectCast(Nr.Clone, Integer())
            For i As Integer = 0 To 8
                f.OmbreOra(i) = OmbreOra(i).Clone
            Next
            Return f
        End Function
        ''' <summary>
        ''' Catalogue window ID of the table finestre.
        ''' </summary>
        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
            Using DR = Leggi(cnn, "SELECT * FROM finestre WHERE ID=?", ID)
                If Not DR.Read Then Exit Sub
                Descr = DR("descr").ToString
                mLw = DR("Lw")
                mHw = DR("Hw")
                Area = DR("area")
                U = DR("U")
                Ushut = DR("Ushut")
                Ff = DR("Ff")
                Trasp.Ggln = DR("ggln")
                Scherm.Fshut = DR("fshut")
            End Using
        End Sub
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal ID As Integer)
            Apri(cnn.cn, ID)
        End Sub
        ''' <summary>
        ''' Counts and shading angles per orientation of placement ID (table finOrient).
        ''' </summary>
        Public Sub ApriOrient(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
            Using DR = Leggi(cnn, "SELECT * FROM finOrient WHERE IDfin=? ORDER BY orient", ID)
                While DR.Read
                    Nr(DR("orient")) = DR("nr")
                    mOmbre.Apri(DR)
                End While
            End Using
        End Sub
        Public Sub ApriOrient(ByVal cnn As OleDbConnection, ByVal ID As Integer)
            ApriOrient(cnn.cn, ID)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer)
            Esegui(cnn.cn, "INSERT INTO finestre (ID, descr, Lw, Hw, area, U, Ushut, Ff, ggln, fshut) VALUES (?,?,?,?,?,?,?,?,?,?)",
                   ID, Descr, mLw, mHw, Area, U, Ushut, Ff, Trasp.Ggln, Scherm.Fshut)
        End Sub
        ''' <summary>
        ''' Placement IDfin of catalogue window IDprog in a zone: counts, shading angles and hourly
        ''' shading per orientation.
        ''' </summary>
        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDfin As Integer, ByVal IDprog As Integer)
            Esegui(cnn.cn, "INSERT INTO finProg (IDfin, IDprog, IDzona, IDstrutt) VALUES (?,?,?,?)", IDfin, IDprog, IDzona, IDstrutt)
            For i As Integer = 0 To 8
                Esegui(cnn.cn, "INSERT INTO finOrient (IDfin, orient, nr, angOstrEst, angAggOrizz, angAggVert) VALUES (?,?,?,?,?,?)",
                       IDfin, i, Nr(i), mOmbre.Ang(0, i), mOmbre.Ang(1, i), mOmbre.Ang(2, i))
                OmbreOra(i).Salva(cnn, 0, IDfin, i)
            Next
        End Sub
    End Class

End Namespace
