' Stand-in for the shading classes of the base library it.anit.base, which is not available: the
' shading of a surface by external obstructions, overhangs and fins, from the sun's position of the
' project's climate (UNI/TS 11300-1 angles, and the geometry of the sun for the hourly factors),
' and the shading data saved in a project file (table ombre).
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    ''' <summary>
    ''' Shading by angles seen from the middle of the surface, per orientation 0..8 (UNI/TS 11300-1):
    ''' Ang(0, j) the obstruction above the horizon, Ang(1, j) the overhang and Ang(2, j) the fins,
    ''' from the plane of the surface, in degrees.
    ''' </summary>
    Public Class ClsOmbre
        Public Ang(2, 8) As Double
        ''' <summary>
        ''' Climate whose sun the factors follow; without it nothing is shaded.
        ''' </summary>
        Friend Clima As ClsClimaOra

        ''' <summary>
        ''' Factor on the direct radiation for orientation j in month mese: the share of the sun's
        ''' beam on the surface, over the mean day of the month, that no obstacle stops.
        ''' </summary>
        Public Function Fsh(ByVal orient As Integer, ByVal mese As Integer) As Double
            If Clima Is Nothing Then Return 1
            Dim og As New ClsOmbreOra(Clima) With {.Beta = If(orient = 0, 0, Math.PI / 2), .Gamma = ClsOmbreOra.GammaOrient(orient)}
            Return og.Media({mese}, Function(alt, dAz)
                                        Dim ap As Double = ClsOmbreOra.AngProfilo(alt, dAz) * 180 / Math.PI
                                        Dim f As Boolean = ap >= Ang(0, orient) AndAlso ap <= 90 - Ang(1, orient) AndAlso
                                            90 - Math.Abs(dAz) * 180 / Math.PI >= Ang(2, orient)
                                        Return If(f Or orient = 0, 1, 0)
                                    End Function)
        End Function

        ''' <summary>
        ''' Factor on the global radiation: the direct share takes Fsh, the diffuse share FshD.
        ''' </summary>
        Public Function FshGl(ByVal orient As Integer, ByVal mese As Integer) As Double
            If Clima Is Nothing OrElse Clima.Irr(mese, 0) <= 0 Then Return 1
            Dim fd As Double = Clima.IrrDiff(mese) / Clima.Irr(mese, 0)
            Return (1 - fd) * Fsh(orient, mese) + fd * FshD(orient)
        End Function

        ''' <summary>
        ''' Factor on the diffuse radiation of a vertical surface: the share of its view of the sky
        ''' left between the obstruction, the overhang and the fins.
        ''' </summary>
        Public Function FshD(ByVal orient As Integer) As Double
            If orient = 0 Then Return 1
            Dim r As Double = Math.PI / 180
            Return Math.Max(0, Math.Cos(Ang(1, orient) * r) - Math.Sin(Ang(0, orient) * r)) * (1 - Ang(2, orient) / 90)
        End Function

        ''' <summary>
        ''' The angles of the current row of parOrient, at its orientation.
        ''' </summary>
        Public Sub Apri(ByVal DR As IDataReader)
            Dim j As Integer = DR("orient")
            Ang(0, j) = DR("angOstrEst")
            Ang(1, j) = DR("angAggOrizz")
            Ang(2, j) = DR("angAggVert")
        End Sub

        Public Function Clone() As ClsOmbre
            Dim o As ClsOmbre = DirectCast(MemberwiseClone(), ClsOmbre)
            o.Ang = DirectCast(Ang.Clone, Double(,))
            Return o
        End Function
    End Class

    ''' <summary>
    ''' Shading of a window of Lw x Hw (m) on a surface of tilt Beta and azimuth Gamma (0 south,
    ''' east negative) by an overhang (depth Dovh, Lovh above the window), fins on the right and on
    ''' the left seen from outside (depth Dfin, Lfin from the window's side) and an obstruction
    ''' (height Hobst at distance Lobst; the window's middle H0 above the ground).
    ''' </summary>
    Public Class ClsOmbreOra
        Public Property Clima As ClsClimaOra
        Public Property Beta As Double
        Public Property Gamma As Double
        Public Property Lw As Double
        Public Property Hw As Double
        Public Property Bovh As Byte
        Public Property Dovh As Double
        Public Property Lovh As Double
        Public Property BfinR As Byte
        Public Property DfinR As Double
        Public Property LfinR As Double
        Public Property BfinL As Byte
        Public Property DfinL As Double
        Public Property LfinL As Double
        Public Property Bobst As Byte
        Public Property Lobst As Double
        Public Property Hobst As Double
        Public Property H0 As Double

        Public Sub New(ByVal clima As ClsClimaOra)
            Me.Clima = clima
        End Sub

        ''' <summary>
        ''' Azimuth of orientation 1..8 (S, SE, E, NE, N, NO, O, SO), as the walls set it.
        ''' </summary>
        Friend Shared Function GammaOrient(ByVal j As Integer) As Double
            Dim g As Double = -(j - 1) * Math.PI / 4
            Return If(g < -Math.PI, (9 - j) * Math.PI / 4, g)
        End Function

        ''' <summary>
        ''' Profile angle: the sun's height seen in the vertical plane square to the surface.
        ''' </summary>
        Friend Shared Function AngProfilo(ByVal alt As Double, ByVal dAz As Double) As Double
            Return Math.Atan2(Math.Tan(alt), Math.Cos(dAz))
        End Function

        ''' <summary>
        ''' Angle in degrees, from the middle of the window: 0 the top of the obstruction above the
        ''' horizon, 1 the overhang's edge, 2 the right fin's and 3 the left fin's, from the wall.
        ''' </summary>
        Public Function Ang(ByVal i As Integer) As Double
            Dim a As Double
            Select Case i
                Case 0 : a = If(Lobst > 0, Math.Atan2(Hobst - H0, Lobst), 0)
                Case 1 : a = Math.Atan2(Dovh, Lovh + Hw / 2)
                Case 2 : a = Math.Atan2(DfinR, LfinR + Lw / 2)
                Case 3 : a = Math.Atan2(DfinL, LfinL + Lw / 2)
            End Select
            Return a * 180 / Math.PI
        End Function

        ''' <summary>
        ''' Share of the window in the sun at hour ora (0..23) of day giorno, with the overhang,
        ''' the fins and the obstruction each counted when its flag is 1. Without sun on the
        ''' surface nothing is shaded.
        ''' </summary>
        Public Function FshDir(ByVal giorno As Integer, ByVal ora As Integer, ByVal bOvh As Byte, ByVal bFin As Byte, ByVal bObst As Byte) As Double
            Dim s() As Double = Clima.PosSole(giorno, ora)
            Return Fattore(s(0), DiffAz(s(1)), bOvh, bFin, bObst)
        End Function

        Private Function DiffAz(ByVal az As Double) As Double
            Dim d As Double = az - Gamma
            While d > Math.PI : d -= 2 * Math.PI : End While
            While d <= -Math.PI : d += 2 * Math.PI : End While
            Return d
        End Function

        Private Function Fattore(ByVal alt As Double, ByVal dAz As Double, ByVal bOvh As Byte, ByVal bFin As Byte, ByVal bObst As Byte) As Double
            If alt <= 0 OrElse (Beta > 0 AndAlso Math.Cos(dAz) <= 0) Then Return 1
            Dim tp As Double = Math.Tan(AngProfilo(alt, dAz))
            Dim f As Double = 1
            If bObst = 1 AndAlso Bobst = 1 Then
                ' Height on the wall of the top of the obstruction's shadow, against the window.
                Dim hOmbra As Double = Hobst - Lobst * tp
                f *= 1 - Quota(hOmbra - (H0 - Hw / 2), Hw, hOmbra > H0)
            End If
            If Beta > 0 Then
                If bOvh = 1 AndAlso Bovh = 1 Then f *= 1 - Quota(Dovh * tp - Lovh, Hw, Dovh * tp > Lovh + Hw / 2)
                ' The sun from the east of the facade's normal (dAz negative) is on the right.
                If bFin = 1 AndAlso BfinR = 1 AndAlso dAz < 0 Then f *= 1 - Quota(DfinR * Math.Tan(-dAz) - LfinR, Lw, DfinR * Math.Tan(-dAz) > LfinR + Lw / 2)
                If bFin = 1 AndAlso BfinL = 1 AndAlso dAz > 0 Then f *= 1 - Quota(DfinL * Math.Tan(dAz) - LfinL, Lw, DfinL * Math.Tan(dAz) > LfinL + Lw / 2)
            End If
            Return f
        End Function

        ''' <summary>
        ''' Shaded share of a side of length l by a shadow reaching x into it; a window of no size
        ''' is all shaded or all in the sun, as its middle is (mezzo).
        ''' </summary>
        Private Shared Function Quota(ByVal x As Double, ByVal l As Double, ByVal mezzo As Boolean) As Double
            If l <= 0 Then Return If(mezzo, 1, 0)
            Return Math.Max(0, Math.Min(1, x / l))
        End Function

        ''' <summary>
        ''' Mean over the mean days of the months of f(sun height, azimuth from the normal),
        ''' weighted by the sun's beam on the surface (the cosine of its angle of incidence).
        ''' </summary>
        Friend Function Media(ByVal mesi As IEnumerable(Of Integer), ByVal f As Func(Of Double, Double, Double)) As Double
            Dim sw, swf As Double
            For Each m In mesi
                For ora As Integer = 0 To 23
                    Dim s() As Double = Clima.PosSole(Clima.GiornoDeclMedia(m), ora)
                    Dim dAz As Double = DiffAz(s(1))
                    Dim w As Double = Math.Cos(s(0)) * Math.Cos(dAz) * Math.Sin(Beta) + Math.Sin(s(0)) * Math.Cos(Beta)
                    If s(0) > 0 AndAlso w > 0 Then
                        sw += w
                        swf += w * f(s(0), dAz)
                    End If
                Next
            Next
            Return If(sw > 0, swf / sw, 1)
        End Function

        ''' <summary>
        ''' Monthly mean of FshDir: tipo 0 all obstacles, 1 the overhang, 2 the fins, 3 the
        ''' obstruction.
        ''' </summary>
        Public Function FshMedio(ByVal mese As Integer, ByVal tipo As Integer) As Double
            Return Media({mese}, Function(alt, dAz) Fattore(alt, dAz, If(tipo <= 1, 1, 0), If(tipo = 0 Or tipo = 2, 1, 0), If(tipo = 0 Or tipo = 3, 1, 0)))
        End Function

        Public Function FshMedioAnno() As Double
            Return Media(Enumerable.Range(1, 12), Function(alt, dAz) Fattore(alt, dAz, 1, 1, 1))
        End Function

        Public Function Clone() As ClsOmbreOra
            Return DirectCast(MemberwiseClone(), ClsOmbreOra)
        End Function

        Private Shared ReadOnly Campi() As String = {"Gamma", "Lw", "Hw", "Bovh", "Dovh", "Lovh", "BfinR", "DfinR", "LfinR", "BfinL", "DfinL", "LfinL", "Bobst", "Lobst", "Hobst", "H0"}

        ''' <summary>
        ''' The record of element ID (tipo 1 walls, 0 windows) at orientation orient, if saved.
        ''' </summary>
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
            Apri(cnn.cn, tipo, ID, orient)
        End Sub

        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
            Dim cmd As New SQLiteCommand("SELECT * FROM ombre WHERE tipo=@tipo AND ID=@ID AND orient=@orient", cnn)
            cmd.Parameters.AddWithValue("@tipo", tipo)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.Parameters.AddWithValue("@orient", orient)
            Using dr = cmd.ExecuteReader
                If Not dr.Read Then Exit Sub
                For Each c In Campi
                    CallByName(Me, c, CallType.Let, dr(c))
                Next
            End Using
        End Sub

        Public Sub Salva(ByVal cnn As OleDbConnection, ByVal tipo As Byte, ByVal ID As Integer, ByVal orient As Integer)
            Dim cmd As New OleDbCommand($"INSERT INTO ombre (tipo, ID, orient, {String.Join(", ", Campi)}) VALUES (?, ?, ?{String.Concat(Campi.Select(Function(c) ", ?"))})", cnn)
            cmd.Parameters.AddWithValue("@tipo", tipo)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.Parameters.AddWithValue("@orient", orient)
            For Each c In Campi
                cmd.Parameters.AddWithValue("@" & c, CallByName(Me, c, CallType.Get))
            Next
            cmd.ExecuteNonQuery()
        End Sub
    End Class

End Namespace
