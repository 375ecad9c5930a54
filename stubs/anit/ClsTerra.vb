' Stand-in for the ground classes of the base library it.anit.base, which is not available: heat
' transfer through the ground by EN ISO 13370 (slab on ground, heated basement, crawl space), and
' the ground data saved in a project file (table terra).
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    ''' <summary>
    ''' A floor, basement wall or suspended floor in contact with the ground.
    ''' </summary>
    Public Class ClsElemTerra
        Inherits ClsPareteTermica
        ''' <summary>
        ''' U of the element with the ground (EN ISO 13370), set by ClsTerra.CalcLs.
        ''' </summary>
        Public Property Ub As Double
        Public Property P As Double
        Public Property Z As Double
        Public Property H As Double
        Public Property Rc As Double
        Public Property Rg As Double
        Public Property ChiG As Double
        ''' <summary>
        ''' Soil of the ClsTerra the element belongs to.
        ''' </summary>
        Friend Suolo As ClsMateriale

        ''' <summary>
        ''' Equivalent thickness, λ(Rsi + R + Rse) with λ of the soil: dt for a floor, dw for a wall.
        ''' An element without layers counts its surface resistances only.
        ''' </summary>
        Public ReadOnly Property D As Double
            Get
                If Suolo Is Nothing Then Return 0
                Return Suolo.Lambda * If(U > 0, 1 / U, 0.17 + 0.04)
            End Get
        End Property

        Public Shadows Function Clone() As ClsElemTerra
            Dim el As New ClsElemTerra With {.Suolo = Suolo}
            For Each pr In GetType(ClsElemTerra).GetProperties.Where(Function(x) x.CanWrite AndAlso x.GetIndexParameters.Length = 0)
                pr.SetValue(el, pr.GetValue(Me))
            Next
            el.materiali = materiali.Select(Function(m) m.Clone).ToList
            Return el
        End Function

        ''' <summary>
        ''' Takes the layers and thermal data of par; the element keeps its own area.
        ''' </summary>
        Public Sub FromPar(ByVal par As ClsPareteTermica)
            Dim a As Double = Area
            For Each pr In GetType(ClsPareteTermica).GetProperties.Where(Function(x) x.CanWrite AndAlso x.GetIndexParameters.Length = 0)
                pr.SetValue(Me, pr.GetValue(par))
            Next
            materiali = par.materiali.Select(Function(m) m.Clone).ToList
            Area = a
        End Sub
    End Class

    ''' <summary>
    ''' The ground under a zone: a slab on ground or heated basement (bVsp 0), or a crawl space
    ''' (bVsp 1) under a suspended floor. Perimeter P, depth Z and height H are those of Muri(0).
    ''' </summary>
    Public Class ClsTerra
        Protected mTerra As ClsMateriale
        Protected mBvesp As Byte
        Protected mLs As Double
        Protected mP As Double
        Protected mZ As Double
        Protected mH As Double
        Protected mHV As Double
        Protected mTipoTerr As Integer
        Protected mTipoScherm As Integer
        Protected mFw As Double
        Protected mVvent As Double
        Protected mEps As Double
        Private mHg As Double
        Private mPav, mPavSosp As ClsElemTerra
        Public Muri(3) As ClsElemTerra
        Public ponti As New List(Of ClsGiunto)

        Public Sub New(ByVal bVsp As Byte)
            mBvesp = bVsp
            mTerra = New ClsMateriale With {.Lambda = 2, .Rho = 2000, .C = 1000, .Spess = 0.5}
            Pavimento = New ClsElemTerra
            PavSosp = New ClsElemTerra
            For i As Integer = 0 To Muri.Length - 1
                Muri(i) = New ClsElemTerra With {.Suolo = mTerra}
            Next
        End Sub

        Public Property Pavimento As ClsElemTerra
            Get
                Return mPav
            End Get
            Set(value As ClsElemTerra)
                mPav = value
                mPav.Suolo = mTerra
            End Set
        End Property
        Public Property PavSosp As ClsElemTerra
            Get
                Return mPavSosp
            End Get
            Set(value As ClsElemTerra)
                mPavSosp = value
                mPavSosp.Suolo = mTerra
            End Set
        End Property
        Public Overridable Property Terra As ClsMateriale
            Get
                Return mTerra
            End Get
            Set(value As ClsMateriale)
                mTerra = value
                For Each el In Muri.Concat({mPav, mPavSosp})
                    el.Suolo = mTerra
                Next
            End Set
        End Property
        Public Property TipoTerr As Integer
            Get
                Return mTipoTerr
            End Get
            Set(value As Integer)
                mTipoTerr = value
            End Set
        End Property
        ''' <summary>
        ''' Wind shielding of the crawl space: 0 sheltered, 1 average, 2 exposed; sets its wind
        ''' shielding factor fw 0.02, 0.05, 0.10 (EN ISO 13370).
        ''' </summary>
        Public Property TipoScherm As Integer
            Get
                Return mTipoScherm
            End Get
            Set(value As Integer)
                mTipoScherm = value
                Fw = {0.02, 0.05, 0.1}(value)
            End Set
        End Property
        Public Property Fw As Double
            Get
                Return mFw
            End Get
            Set(value As Double)
                mFw = value
                CalcHV()
            End Set
        End Property
        ''' <summary>
        ''' Area of the crawl space's openings per metre of perimeter, m²/m.
        ''' </summary>
        Public Property Eps As Double
            Get
                Return mEps
            End Get
            Set(value As Double)
                mEps = value
                CalcHV()
            End Set
        End Property
        Public Property Vvent As Double
            Get
                Return mVvent
            End Get
            Set(value As Double)
                mVvent = value
            End Set
        End Property
        Public Property P As Double
            Get
                Return Muri(0).P
            End Get
            Set(value As Double)
                Muri(0).P = value
            End Set
        End Property
        Public Property Z As Double
            Get
                Return Muri(0).Z
            End Get
            Set(value As Double)
                Muri(0).Z = value
            End Set
        End Property
        ''' <summary>
        ''' Steady-state thermal coupling coefficient L_s, W/K.
        ''' </summary>
        Public ReadOnly Property Ls As Double
            Get
                Return mLs
            End Get
        End Property
        ''' <summary>
        ''' Characteristic dimension of the floor B' = A / (0.5 P), m.
        ''' </summary>
        Public ReadOnly Property B As Double
            Get
                Return If(P > 0, Pavimento.Area / (0.5 * P), 0)
            End Get
        End Property
        ''' <summary>
        ''' Ground heat transfer coefficient H_g = L_s + the thermal bridges of the ground, W/K.
        ''' </summary>
        Public ReadOnly Property Hg As Double
            Get
                Return mHg
            End Get
        End Property
        ''' <summary>
        ''' Ventilation of the crawl space, 1450 ε v fw A / B', W/K.
        ''' </summary>
        Public ReadOnly Property Hv As Double
            Get
                Return mHV
            End Get
        End Property

        ''' <summary>
        ''' U of a floor on the ground by EN ISO 13370 for equivalent thickness d.
        ''' </summary>
        Private Function Upav(ByVal d As Double) As Double
            Dim lam As Double = mTerra.Lambda
            If d <= 0 OrElse B <= 0 Then Return 0
            If d < B Then Return 2 * lam / (Math.PI * B + d) * Math.Log(Math.PI * B / d + 1)
            Return lam / (0.457 * B + d)
        End Function

        ''' <summary>
        ''' L_s and the U of each element with the ground, then H_g.
        ''' </summary>
        Public Overridable Sub CalcLs()
            mP = Muri(0).P
            mZ = Muri(0).Z
            mH = Muri(0).H
            Dim lam As Double = mTerra.Lambda
            Dim A As Double = Pavimento.Area
            If mBvesp = 1 Then
                ' Crawl space: the suspended floor in series with the ground under it and the
                ' walls and ventilation of the crawl space.
                CalcHV()
                Pavimento.Ub = Upav(Pavimento.D)
                Dim Ux As Double = If(B > 0, (2 * mH * Muri(0).U + mHV / (0.5 * mP)) / B, 0)
                mLs = 0
                If PavSosp.U > 0 AndAlso Pavimento.Ub + Ux > 0 Then mLs = A / (1 / PavSosp.U + 1 / (Pavimento.Ub + Ux))
            Else
                ' Slab on ground (Z = 0) or heated basement of depth Z.
                Dim dt As Double = Pavimento.D
                Pavimento.Ub = If(Pavimento.U > 0, Upav(dt + mZ / 2), 0)
                Muri(0).Ub = 0
                If mZ > 0 AndAlso Muri(0).U > 0 AndAlso Muri(0).D > 0 Then
                    Muri(0).Ub = 2 * lam / (Math.PI * mZ) * (1 + 0.5 * dt / (dt + mZ)) * Math.Log(mZ / Muri(0).D + 1)
                End If
                mLs = A * Pavimento.Ub + mZ * mP * Muri(0).Ub
            End If
            CalcHg()
        End Sub

        Public Sub CalcHg()
            mHg = mLs + ponti.Sum(Function(pon) pon.Psi * pon.LunghTot)
        End Sub

        Public Sub CalcHV()
            mHV = 1450 * mEps * mVvent * mFw * 0.5 * P
        End Sub

        Protected Sub CreaTabella(ByVal cnn As SQLiteConnection)
            Using cmd As New SQLiteCommand(SqlTabella, cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Const SqlTabella As String = "CREATE TABLE terra (ID INTEGER, IDterr INTEGER, Bvesp INTEGER, tipo INTEGER, tipoPar INTEGER, " &
            "descr TEXT, spess DOUBLE, chi DOUBLE, U DOUBLE, area DOUBLE, lungh DOUBLE, tipoTerr INTEGER, lambda DOUBLE, V DOUBLE, " &
            "eps DOUBLE, rho DOUBLE, cp DOUBLE)"

        ''' <summary>
        ''' One row per element of zone ID (tipoPar 1 floor, 2 wall, 3 suspended floor), with the
        ''' soil on the floor's row and the crawl space's data on the suspended floor's row; tipo 1
        ''' is the ground, 2 the crawl space.
        ''' </summary>
        Public Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal tipo As Byte)
            Dim righe As New List(Of Object()) From {
                New Object() {1, Pavimento, P, mTipoTerr, mTerra.Lambda, 0, 0},
                New Object() {2, Muri(0), Z, 0, 0, 0, 0}}
            If mBvesp = 1 Then righe.Add(New Object() {3, PavSosp, Muri(0).H, mTipoScherm, mFw, mVvent, mEps})
            For Each r In righe
                Dim el As ClsElemTerra = r(1)
                Dim cmd As New OleDbCommand("INSERT INTO terra (ID, IDterr, Bvesp, tipo, tipoPar, descr, spess, chi, U, area, lungh, tipoTerr, lambda, V, eps, rho, cp) " &
                                            "VALUES (?, 1, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", cnn)
                For Each v In New Object() {ID, mBvesp, tipo, r(0), el.Descr, el.Spess, el.Chi, el.U, el.Area, r(2), r(3), r(4), r(5), r(6), mTerra.Rho, mTerra.C}
                    cmd.Parameters.AddWithValue("?", v)
                Next
                cmd.ExecuteNonQuery()
            Next
        End Sub

        Public Overloads Sub Apri(ByVal cnn As OleDbConnection, ByVal ID As Integer, ByVal tipo As Byte)
            Apri(cnn.cn, ID, tipo)
        End Sub

        Public Overloads Sub Apri(ByVal cnn As SQLiteConnection, ByVal ID As Integer, ByVal tipo As Byte)
            Dim cmd As New SQLiteCommand("SELECT * FROM terra WHERE ID=@ID AND IDterr=@IDterr AND Bvesp=@Bvesp ORDER BY tipoPar", cnn)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.Parameters.AddWithValue("@IDterr", tipo)
            cmd.Parameters.AddWithValue("@Bvesp", mBvesp)
            ' The rows Salva wrote; the element's layers come from its wall in pareti (FromPar).
            Using dr = cmd.ExecuteReader
                While dr.Read
                    Dim el As ClsElemTerra = {Pavimento, Muri(0), PavSosp}(CInt(dr("tipoPar")) - 1)
                    el.Area = dr("area")
                    Select Case CInt(dr("tipoPar"))
                        Case 1
                            Muri(0).P = dr("lungh")
                            mTipoTerr = dr("tipoTerr")
                            mTerra.Lambda = dr("lambda")
                            mTerra.Rho = dr("rho")
                            mTerra.C = dr("cp")
                        Case 2
                            Muri(0).Z = dr("lungh")
                        Case 3
                            Muri(0).H = dr("lungh")
                            mTipoScherm = dr("tipoTerr")
                            mFw = dr("lambda")
                            mVvent = dr("V")
                            mEps = dr("eps")
                    End Select
                End While
            End Using
            CalcLs()
        End Sub
    End Class

End Namespace
