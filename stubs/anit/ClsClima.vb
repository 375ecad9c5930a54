' Stand-in for the climate classes of the base library it.anit.base, which is not available.
' ClsClima is the site, chosen as in FrmClima, and its monthly and seasonal data; ClsClimaOra adds
' the hourly year they come from. Standard data (Bute 0): the monthly data of the reference
' province in the archive DATI\clima.mdb (ConnCli, see clima.sql), brought to the altitude with the
' temperature lapse of UNI 10349, spread over the hours (a daily swing for the temperature, the
' sun's path for the irradiation). User data (Bute 1): the hourly temperature and horizontal beam
' and diffuse irradiance of a locality of climaU.mdb (ConnStrUte); what that file does not carry
' (vapour pressure, wind, design temperature) stays the chosen province's. Sun position by
' EN ISO 52010-1 (declination, equation of time, solar time), irradiance on tilted planes with an
' isotropic sky; angles in radians, azimuths 0 south, east negative, west positive. Every result is
' computed again, when next read, after any input has changed.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Math
Imports it.zenvozo.base
Imports it.zenvozo.base.ZenvozoIO

Namespace Global.it.anit.base

    Public MustInherit Class ClsClima

        ''' <summary>
        ''' Temperature lapse with altitude of UNI 10349 (northern Italy): 1 °C every 178 m.
        ''' </summary>
        Protected Const gradT As Double = 1 / 178

        Private Shared mConnCli As OleDbConnection
        Private mVecchio As Boolean = True
        Private mSigla As String = "", mSiglaRif As String = ""
        Private mIDcomune, mIDloc, mLatMin, mLongMin As Integer
        Private mFuso As Integer = 1
        Private mIndGG, mBute As Byte
        Private mAlt, mLatGr, mLongGr As Double

        ' Results, written by Calcola.
        Protected mTe(12), mPress(12), mUrel(12), mIrrDiff(12), mIrr(12, 8), mRisc(12) As Double
        Protected mGG, mIms, mRhoA, mTprog, mTmeRisc, mVvent, mTme, mTeMin, mTeMax As Double
        Protected mZc As String = ""
        Protected mDrisc As Integer
        ' Standard data of the reference province at the altitude: daily global and diffuse
        ' horizontal irradiation [kWh/m²] and daily temperature swing per month, DPR degree-days.
        Protected mH(12), mHd(12), mEsc(12), mGGdpr As Double

        Public Property Tint As Double = 20
        Public Property TintE As Double = 26
        Public Property Albedo As Double = 0.2
        Public DeclMedia(12) As Double
        Public GiornoDeclMedia() As Integer = {0, 17, 47, 75, 105, 135, 162, 198, 228, 258, 288, 318, 344}

        Public Sub New()
            For m As Integer = 1 To 12
                DeclMedia(m) = Declinazione(GiornoDeclMedia(m))
            Next
        End Sub

        ''' <summary>
        ''' Solar declination of day n of the year (EN ISO 52010-1).
        ''' </summary>
        Protected Shared Function Declinazione(ByVal n As Integer) As Double
            Dim r As Double = 2 * PI / 365 * n
            Return (0.33281 - 22.984 * Cos(r) - 0.3499 * Cos(2 * r) - 0.1398 * Cos(3 * r) + 3.7872 * Sin(r) + 0.03205 * Sin(2 * r) + 0.07187 * Sin(3 * r)) * PI / 180
        End Function

        Private Sub Cambia(Of T)(ByRef campo As T, ByVal v As T)
            If Not Equals(campo, v) Then
                campo = v
                mVecchio = True
            End If
        End Sub
        Protected Sub Aggiorna()
            If mVecchio Then
                mVecchio = False
                Calcola()
            End If
        End Sub
        Protected MustOverride Sub Calcola()

        ''' <summary>
        ''' The archive of standard climate data, opened when first needed.
        ''' </summary>
        Public ReadOnly Property ConnCli As OleDbConnection
            Get
                If mConnCli Is Nothing Then
                    mConnCli = New OleDbConnection(StringaConn(TipoConn.Oledb, percorsoAppl & "\DATI\clima.mdb", ""))
                    mConnCli.Open()
                End If
                Return mConnCli
            End Get
        End Property
        Public ReadOnly Property ConnStrUte As String
            Get
                Return StringaConn(TipoConn.Oledb, percorsoDb & "\climaU.mdb", "")
            End Get
        End Property
        Protected Function Leggi(ByVal cnn As OleDbConnection, ByVal sql As String, ParamArray par() As Object) As OleDbDataReader
            Dim cmd As New OleDbCommand(sql, cnn)
            For Each p In par
                cmd.Parameters.AddWithValue("@p", p)
            Next
            Return cmd.ExecuteReader
        End Function

        ''' <summary>
        ''' A new province brings its chief town (its first town) and becomes its own reference.
        ''' </summary>
        Public Property Sigla As String
            Get
                Return mSigla
            End Get
            Set(v As String)
                If v = mSigla Then Exit Property
                Cambia(mSigla, v)
                Dim dr = Leggi(ConnCli, "SELECT MIN(ID) FROM comuni WHERE sigla=?", v)
                If dr.Read AndAlso Not IsDBNull(dr(0)) Then IDcomune = CInt(dr(0))
                SiglaRif = v
            End Set
        End Property
        Public Property SiglaRif As String
            Get
                Return mSiglaRif
            End Get
            Set(v As String)
                Cambia(mSiglaRif, v)
            End Set
        End Property
        ''' <summary>
        ''' A new town brings its altitude and coordinates.
        ''' </summary>
        Public Property IDcomune As Integer
            Get
                Return mIDcomune
            End Get
            Set(v As Integer)
                If v = mIDcomune Then Exit Property
                Cambia(mIDcomune, v)
                Dim dr = Leggi(ConnCli, "SELECT alt,latGr,latMin,longGr,longMin FROM comuni WHERE ID=?", v)
                If dr.Read Then
                    mAlt = dr("alt") : mLatGr = dr("latGr") : mLatMin = dr("latMin") : mLongGr = dr("longGr") : mLongMin = dr("longMin")
                End If
            End Set
        End Property
        Public Property IDloc As Integer
            Get
                Return mIDloc
            End Get
            Set(v As Integer)
                Cambia(mIDloc, v)
            End Set
        End Property
        Public Property IndGG As Byte
            Get
                Return mIndGG
            End Get
            Set(v As Byte)
                Cambia(mIndGG, v)
            End Set
        End Property
        Public Property Bute As Byte
            Get
                Return mBute
            End Get
            Set(v As Byte)
                Cambia(mBute, v)
            End Set
        End Property
        Public Property Alt As Double
            Get
                Return mAlt
            End Get
            Set(v As Double)
                Cambia(mAlt, v)
            End Set
        End Property
        Public Property LatGr As Double
            Get
                Return mLatGr
            End Get
            Set(v As Double)
                Cambia(mLatGr, v)
            End Set
        End Property
        Public Property LatMin As Integer
            Get
                Return mLatMin
            End Get
            Set(v As Integer)
                Cambia(mLatMin, v)
            End Set
        End Property
        Public Property LongGr As Double
            Get
                Return mLongGr
            End Get
            Set(v As Double)
                Cambia(mLongGr, v)
            End Set
        End Property
        Public Property LongMin As Integer
            Get
                Return mLongMin
            End Get
            Set(v As Integer)
                Cambia(mLongMin, v)
            End Set
        End Property
        Public Property FusoOrario As Integer
            Get
                Return mFuso
            End Get
            Set(v As Integer)
                Cambia(mFuso, v)
            End Set
        End Property
        ''' <summary>
        ''' Latitude and longitude (east positive) in radians.
        ''' </summary>
        Protected ReadOnly Property Lat As Double
            Get
                Return (mLatGr + If(mLatGr < 0, -mLatMin, mLatMin) / 60) * PI / 180
            End Get
        End Property
        Protected ReadOnly Property Lon As Double
            Get
                Return (mLongGr + If(mLongGr < 0, -mLongMin, mLongMin) / 60) * PI / 180
            End Get
        End Property

        ''' <summary>
        ''' Degree-days: for the standard data by DPR 412/93 (IndGG 0, the town's) or by UNI
        ''' 10349:2016 (IndGG 1, from the daily temperatures over the heating period).
        ''' </summary>
        Public ReadOnly Property GG As Double
            Get
                Aggiorna() : Return mGG
            End Get
        End Property
        ''' <summary>
        ''' Climatic zone of DPR 412/93 from the degree-days.
        ''' </summary>
        Public ReadOnly Property Zc As String
            Get
                Aggiorna() : Return mZc
            End Get
        End Property
        Public ReadOnly Property Drisc As Integer
            Get
                Aggiorna() : Return mDrisc
            End Get
        End Property
        ''' <summary>
        ''' Mean irradiance on the horizontal of the sunniest month [W/m²].
        ''' </summary>
        Public ReadOnly Property Ims As Double
            Get
                Aggiorna() : Return mIms
            End Get
        End Property
        Public ReadOnly Property RhoA As Double
            Get
                Aggiorna() : Return mRhoA
            End Get
        End Property
        Public ReadOnly Property Tprog As Double
            Get
                Aggiorna() : Return mTprog
            End Get
        End Property
        Public ReadOnly Property TmeRisc As Double
            Get
                Aggiorna() : Return mTmeRisc
            End Get
        End Property
        Public ReadOnly Property VventM As Double
            Get
                Aggiorna() : Return mVvent
            End Get
        End Property
        Public ReadOnly Property Tme As Double
            Get
                Aggiorna() : Return mTme
            End Get
        End Property
        Public ReadOnly Property TeMin As Double
            Get
                Aggiorna() : Return mTeMin
            End Get
        End Property
        Public ReadOnly Property TeMax As Double
            Get
                Aggiorna() : Return mTeMax
            End Get
        End Property
        ''' <summary>
        ''' Monthly values, index 1 to 12: mean outdoor temperature, vapour pressure [Pa],
        ''' relative humidity (fraction), mean daily diffuse and total irradiation [kWh/m²] (on
        ''' the horizontal and the eight vertical orientations), fraction of the month heated.
        ''' </summary>
        Public ReadOnly Property Te As Double()
            Get
                Aggiorna() : Return mTe
            End Get
        End Property
        Public ReadOnly Property Press As Double()
            Get
                Aggiorna() : Return mPress
            End Get
        End Property
        Public ReadOnly Property Urel As Double()
            Get
                Aggiorna() : Return mUrel
            End Get
        End Property
        Public ReadOnly Property IrrDiff As Double()
            Get
                Aggiorna() : Return mIrrDiff
            End Get
        End Property
        Public ReadOnly Property Irr As Double(,)
            Get
                Aggiorna() : Return mIrr
            End Get
        End Property
        Public ReadOnly Property Risc As Double()
            Get
                Aggiorna() : Return mRisc
            End Get
        End Property

        ''' <summary>
        ''' The standard data of the reference province brought to the altitude (all 0 without a
        ''' province): monthly temperature, vapour pressure, irradiation and swing, design
        ''' temperature, wind and the town's DPR degree-days.
        ''' </summary>
        Protected Sub LeggiMese()
            Array.Clear(mTe, 0, 13) : Array.Clear(mPress, 0, 13) : Array.Clear(mH, 0, 13) : Array.Clear(mHd, 0, 13) : Array.Clear(mEsc, 0, 13)
            mTprog = 0 : mVvent = 0 : mGGdpr = 0
            Dim dr = Leggi(ConnCli, "SELECT GG FROM comuni WHERE ID=?", mIDcomune)
            If dr.Read Then mGGdpr = dr("GG")
            dr = Leggi(ConnCli, "SELECT p.Tprog,p.vento,p.escursione,c.alt FROM prov p, comuni c WHERE p.sigla=? AND c.ID=(SELECT MIN(ID) FROM comuni WHERE sigla=p.sigla)", mSiglaRif)
            If Not dr.Read Then Exit Sub
            Dim dT As Double = gradT * (mAlt - dr("alt"))
            Dim esc As Double = dr("escursione")
            mTprog = dr("Tprog") - dT
            mVvent = dr("vento")
            dr = Leggi(ConnCli, "SELECT mese,Te,Pv,H,Hd FROM datiMese WHERE sigla=?", mSiglaRif)
            While dr.Read
                Dim m As Integer = dr("mese")
                mTe(m) = dr("Te") - dT
                mPress(m) = Min(CDbl(dr("Pv")), AnitUtil.PressSat(mTe(m)))
                mH(m) = dr("H") : mHd(m) = dr("Hd")
            End While
            ' The July swing, smaller in the less sunny months.
            For m As Integer = 1 To 12
                mEsc(m) = esc * (0.5 + 0.5 * mH(m) / Max(mH.Max, 0.001))
            Next
        End Sub

    End Class

    Public Class ClsClimaOra
        Inherits ClsClima

        Private mTeOra(8760), mTeRm(8760), mDiff(8760), mDir(8760) As Double
        Private mRad(8)() As Double

        ''' <summary>
        ''' Hourly values, index 1 to 8760 (0 is the hour before the year, its last hour): outdoor
        ''' temperature, its EN 16798-1 running mean, diffuse and beam irradiance on the horizontal
        ''' [W/m²].
        ''' </summary>
        Public ReadOnly Property TeOra As Double()
            Get
                Aggiorna() : Return mTeOra
            End Get
        End Property
        Public ReadOnly Property TeRm As Double()
            Get
                Aggiorna() : Return mTeRm
            End Get
        End Property
        Public ReadOnly Property RadDiffHora As Double()
            Get
                Aggiorna() : Return mDiff
            End Get
        End Property
        Public ReadOnly Property RadDirHora As Double()
            Get
                Aggiorna() : Return mDir
            End Get
        End Property
        ''' <summary>
        ''' Total irradiance [W/m²] at hour ora on orientation orient (0 horizontal, then vertical
        ''' S, SE, E, NE, N, NO, O, SO).
        ''' </summary>
        Public ReadOnly Property RadOraOrient(ByVal ora As Integer, ByVal orient As Integer) As Double
            Get
                Aggiorna() : Return mRad(orient)(ora)
            End Get
        End Property
        Public ReadOnly Property RadOraOrient(ByVal orient As Integer) As Double()
            Get
                Aggiorna() : Return mRad(orient)
            End Get
        End Property

        ''' <summary>
        ''' Hour angle (afternoon positive) at the middle of hour ora (0 to 23, local standard
        ''' time) of day giorno: solar time by EN ISO 52010-1 from the equation of time, the
        ''' longitude and the time zone.
        ''' </summary>
        Private Function AngoloOrario(ByVal giorno As Integer, ByVal ora As Integer) As Double
            Dim teq As Double
            If giorno < 21 Then
                teq = 2.6 + 0.44 * giorno
            ElseIf giorno < 136 Then
                teq = 5.2 + 9 * Cos((giorno - 43) * 0.0357)
            ElseIf giorno < 241 Then
                teq = 1.4 - 5 * Cos((giorno - 135) * 0.0449)
            ElseIf giorno < 336 Then
                teq = -6.3 - 10 * Cos((giorno - 306) * 0.036)
            Else
                teq = 0.45 * (giorno - 359)
            End If
            Dim tSol As Double = ora + 0.5 - teq / 60 - (FusoOrario - Lon * 180 / PI / 15)
            Return IEEERemainder((tSol - 12) * 15, 360) * PI / 180
        End Function

        ''' <summary>
        ''' Sun altitude and azimuth at the middle of hour ora (0 to 23) of day giorno (1 to 365).
        ''' </summary>
        Public Function PosSole(ByVal giorno As Integer, ByVal ora As Integer) As Double()
            Dim d As Double = Declinazione(giorno), h As Double = AngoloOrario(giorno, ora), f As Double = Lat
            Dim a As Double = Asin(Sin(d) * Sin(f) + Cos(d) * Cos(f) * Cos(h))
            Dim c As Double = (Sin(a) * Sin(f) - Sin(d)) / Max(Cos(a) * Cos(f), 0.000000001)
            Return {a, Sign(h) * Acos(Max(-1, Min(1, c)))}
        End Function

        ''' <summary>
        ''' Angle of incidence of the beam from a sun at (alt, azim) on a surface of azimuth gamma
        ''' and tilt beta (the order ClsZonaDina.CalcPhiSol passes them).
        ''' </summary>
        Public Function AngSole(ByVal alt As Double, ByVal azim As Double, ByVal gamma As Double, ByVal beta As Double) As Double
            Return Acos(Max(-1, Min(1, Sin(alt) * Cos(beta) + Cos(alt) * Sin(beta) * Cos(azim - gamma))))
        End Function

        ''' <summary>
        ''' Irradiance at hour t on a plane of tilt beta and azimuth gamma: beam, isotropic sky
        ''' diffuse and ground-reflected.
        ''' </summary>
        Private Function RadPiano(ByVal t As Integer, ByVal beta As Double, ByVal gamma As Double) As Double
            Dim sole = PosSole((t - 1) \ 24 + 1, (t - 1) Mod 24)
            Dim dirPiano As Double = 0
            If sole(0) > 0 Then dirPiano = mDir(t) * Max(0, Cos(AngSole(sole(0), sole(1), gamma, beta))) / Sin(sole(0))
            Return dirPiano + mDiff(t) * (1 + Cos(beta)) / 2 + Albedo * (mDir(t) + mDiff(t)) * (1 - Cos(beta)) / 2
        End Function

        ''' <summary>
        ''' Mean daily irradiation per month (1 to 12) on a plane of tilt beta and azimuth gamma
        ''' [kWh/m²].
        ''' </summary>
        Public Function IrradiazioneGiorno(ByVal beta As Double, ByVal gamma As Double) As Double()
            Aggiorna()
            Dim v(12) As Double
            For t As Integer = 1 To 8760
                Dim m As Integer = ZenvozoUtil.OraToData(t).Month
                v(m) += RadPiano(t, beta, gamma) / ZenvozoUtil.GiorniMese(m) / 1000
            Next
            Return v
        End Function

        ''' <summary>
        ''' The standard hourly year: each day the month's mean temperature with a daily swing
        ''' (highest at 15), and the month's daily irradiation spread over the hours by
        ''' Collares-Pereira and Rabl (global) and Liu and Jordan (diffuse).
        ''' </summary>
        Private Sub GeneraOre()
            For g As Integer = 1 To 365
                Dim m As Integer = ZenvozoUtil.OraToData(g * 24).Month
                Dim ws As Double = Acos(Max(-1, Min(1, -Tan(Lat) * Tan(Declinazione(g)))))
                Dim a As Double = 0.409 + 0.5016 * Sin(ws - PI / 3), b As Double = 0.6609 - 0.4767 * Sin(ws - PI / 3)
                Dim rt(23), rd(23) As Double
                For h As Integer = 0 To 23
                    Dim cw As Double = Cos(AngoloOrario(g, h))
                    rd(h) = Max(0, cw - Cos(ws))
                    rt(h) = rd(h) * (a + b * cw)
                Next
                For h As Integer = 0 To 23
                    Dim t As Integer = (g - 1) * 24 + h + 1
                    mTeOra(t) = mTe(m) + mEsc(m) / 2 * Cos(2 * PI * (h + 0.5 - 15) / 24)
                    Dim glob As Double = If(rt.Sum > 0, rt(h) / rt.Sum * mH(m) * 1000, 0)
                    mDiff(t) = Min(glob, If(rd.Sum > 0, rd(h) / rd.Sum * mHd(m) * 1000, 0))
                    mDir(t) = glob - mDiff(t)
                Next
            Next
        End Sub

        ''' <summary>
        ''' The hourly year of user locality IDloc.
        ''' </summary>
        Private Sub LeggiOre()
            Array.Clear(mTeOra, 0, 8761) : Array.Clear(mDir, 0, 8761) : Array.Clear(mDiff, 0, 8761)
            Using cnn As New OleDbConnection(ConnStrUte)
                cnn.Open()
                Dim dr = Leggi(cnn, "SELECT ora,Te,RadDir,RadDiff FROM datiOrari WHERE IDloc=?", IDloc)
                While dr.Read
                    Dim t As Integer = dr("ora")
                    mTeOra(t) = dr("Te") : mDir(t) = dr("RadDir") : mDiff(t) = dr("RadDiff")
                End While
            End Using
        End Sub

        Private Shared Function Zona(ByVal gg As Double) As String
            Return If(gg <= 600, "A", If(gg <= 900, "B", If(gg <= 1400, "C", If(gg <= 2100, "D", If(gg <= 3000, "E", "F")))))
        End Function
        Private Shared Function InPeriodo(ByVal g As Integer, ByVal zc As String) As Boolean
            Dim p = ZenvozoStringhe.periodiRiscaldamento(zc), d As Date = New Date(ZenvozoUtil.annoRif, 1, 1).AddDays(g - 1)
            Dim ini As New Date(ZenvozoUtil.annoRif, p.Ini.Month, p.Ini.Day)
            Return If(ini <= p.Fin, d >= ini AndAlso d <= p.Fin, d >= ini OrElse d <= p.Fin)
        End Function

        Protected Overrides Sub Calcola()
            LeggiMese()
            If Bute = 1 Then LeggiOre() Else GeneraOre()
            mTeOra(0) = mTeOra(8760) : mDir(0) = mDir(8760) : mDiff(0) = mDiff(8760)

            ' Irradiance on the nine orientations, as ClsPareteIcaro.InitOmbreOra turns them.
            For i As Integer = 0 To 8
                Dim gamma As Double = -(i - 1) * PI / 4
                If gamma < -PI Then gamma = (9 - i) * PI / 4
                ReDim mRad(i)(8760)
                For t As Integer = 0 To 8760
                    mRad(i)(t) = RadPiano(If(t = 0, 8760, t), If(i = 0, 0, PI / 2), gamma)
                Next
            Next

            ' Monthly means.
            Array.Clear(mTe, 0, 13) : Array.Clear(mIrrDiff, 0, 13) : Array.Clear(mIrr, 0, mIrr.Length)
            For t As Integer = 1 To 8760
                Dim m As Integer = ZenvozoUtil.OraToData(t).Month, gm As Integer = ZenvozoUtil.GiorniMese(m)
                mTe(m) += mTeOra(t) / gm / 24
                mIrrDiff(m) += mDiff(t) / gm / 1000
                For i As Integer = 0 To 8
                    mIrr(m, i) += mRad(i)(t) / gm / 1000
                Next
            Next
            For m As Integer = 1 To 12
                mUrel(m) = mPress(m) / AnitUtil.PressSat(mTe(m))
            Next
            Dim anno = mTeOra.Skip(1)
            mTme = anno.Average : mTeMin = anno.Min : mTeMax = anno.Max
            mIms = Enumerable.Range(1, 12).Max(Function(m) mIrr(m, 0)) / 0.024
            ' Air density at the altitude (standard atmosphere) and the mean temperature.
            mRhoA = 101325 * (1 - 0.0000225577 * Alt) ^ 5.25588 / (287.05 * (273.15 + mTme))

            ' Daily means and their running mean (EN 16798-1, alpha 0.8), over the year twice so
            ' that January follows December.
            Dim td(365) As Double, rm As Double = mTme
            For g As Integer = 1 To 365
                td(g) = mTeOra.Skip((g - 1) * 24 + 1).Take(24).Average
            Next
            For giro As Integer = 1 To 2
                For g As Integer = 1 To 365
                    For t As Integer = (g - 1) * 24 + 1 To g * 24
                        mTeRm(t) = rm
                    Next
                    rm = 0.2 * td(g) + 0.8 * rm
                Next
            Next
            mTeRm(0) = mTeRm(8760)

            ' Degree-days over the heating period of a zone: the positive differences between 20 °C
            ' and the daily mean (UNI 10349-3), to the whole degree-day. The user data have no DPR
            ' value: their zone comes from the degree-days of the whole year.
            Dim ggPer = Function(zc As String) Round(Enumerable.Range(1, 365).Where(Function(g) InPeriodo(g, zc)).Sum(Function(g) Max(0, 20 - td(g))))
            If Bute = 1 Then
                mGG = ggPer(Zona(ggPer("F")))
            Else
                mGG = If(IndGG = 1, ggPer(Zona(mGGdpr)), mGGdpr)
            End If
            mZc = Zona(mGG)
            Dim giorni = Enumerable.Range(1, 365).Where(Function(g) InPeriodo(g, mZc)).ToList
            mDrisc = giorni.Count
            mTmeRisc = giorni.Average(Function(g) td(g))
            For m As Integer = 1 To 12
                mRisc(m) = giorni.Where(Function(g) ZenvozoUtil.OraToData(g * 24).Month = m).Count / ZenvozoUtil.GiorniMese(m)
            Next
        End Sub

        ''' <summary>
        ''' The project's choice of climate, from the table clima of the project file.
        ''' </summary>
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal bLeto As Boolean)
            Apri(cnn.cn, bLeto)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection, ByVal bLeto As Boolean)
            Using cmd As New SQLiteCommand("SELECT * FROM clima", cnn), dr = cmd.ExecuteReader
                If Not dr.Read Then Exit Sub
                ' The town first, as it brings its altitude and coordinates.
                Sigla = dr("sigla").ToString : IDcomune = dr("IDcomune") : SiglaRif = dr("siglaRif").ToString
                Bute = dr("Bute") : IDloc = dr("IDloc") : IndGG = dr("indGG") : Alt = dr("alt")
                LatGr = dr("latGr") : LatMin = dr("latMin") : LongGr = dr("longGr") : LongMin = dr("longMin") : FusoOrario = dr("fuso")
            End Using
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection)
            Dim cmd As New OleDbCommand("INSERT INTO clima (Bute,sigla,siglaRif,IDcomune,IDloc,alt,latGr,latMin,longGr,longMin,fuso,indGG) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)", cnn)
            For Each v As Object In {Bute, Sigla, SiglaRif, IDcomune, IDloc, Alt, LatGr, LatMin, LongGr, LongMin, FusoOrario, IndGG}
                cmd.Parameters.AddWithValue("@v", v)
            Next
            cmd.ExecuteNonQuery()
        End Sub

    End Class

End Namespace
