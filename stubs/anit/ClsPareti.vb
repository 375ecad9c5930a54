' Stand-in for the wall and material classes of the base library it.anit.base, which is not available:
' layers, U and R by EN ISO 6946, areal heat capacities and periodic transmittance by EN ISO 13786,
' and their rows in a project or archive file.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.ComponentModel
Imports Icaro.modComplessi

Namespace Global.it.anit.base

    ''' <summary>
    ''' SQL with its values as positional parameters, on the SQLite file behind either kind of
    ''' connection (the OleDb stand-in holds one).
    ''' </summary>
    Friend Module ModSql
        Friend Function Comando(ByVal cn As SQLiteConnection, ByVal sql As String, ByVal valori() As Object) As SQLiteCommand
            Dim cmd As New SQLiteCommand(sql, cn)
            For Each v In valori
                cmd.Parameters.AddWithValue(Nothing, v)
            Next
            Return cmd
        End Function
        Friend Sub Esegui(ByVal cn As SQLiteConnection, ByVal sql As String, ParamArray valori() As Object)
            Using cmd = Comando(cn, sql, valori)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
        Friend Function Leggi(ByVal cn As SQLiteConnection, ByVal sql As String, ParamArray valori() As Object) As SQLiteDataReader
            Using cmd = Comando(cn, sql, valori)
                Return cmd.ExecuteReader()
            End Using
        End Function
    End Module

    Public Class ClsInvolucro
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Private mDescr As String = ""
        Private ReadOnly mPrec As New Dictionary(Of String, Object)
        ''' <summary>
        ''' A change is announced, and the old name kept as the previous value.
        ''' </summary>
        Public Overridable Property Descr As String
            Get
                Return mDescr
            End Get
            Set(value As String)
                If value = mDescr Then Exit Property
                mPrec("Descr") = mDescr
                mDescr = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Descr"))
            End Set
        End Property
        Public Function GetPreviousValue(ByVal propName As String) As Object
            Dim v As Object = Nothing
            mPrec.TryGetValue(propName, v)
            Return v
        End Function
        Public Sub SetPreviousValue(ByVal propName As String, ByVal valore As Object)
            mPrec(propName) = valore
        End Sub
        ''' <summary>
        ''' Windows (table finestre) or thermal bridges (table ponti) of another project file, one
        ''' row each with its ID in the row header; walls override this.
        ''' </summary>
        Public Overridable Sub LoadGrdImp(ByRef cmd As IDbCommand, ByRef grdImp As DataGridView)
            Dim bFin As Boolean = TypeOf Me Is ClsFinestra
            cmd.CommandText = "SELECT * FROM " & If(bFin, "finestre", "ponti") & " ORDER BY ID"
            grdImp.Columns(1).Visible = False
            grdImp.Columns(3).HeaderCell.Value = If(bFin, "U [W/m²K]", "ψ [W/mK]")
            grdImp.Columns(4).Visible = bFin
            grdImp.Columns(4).HeaderCell.Value = "Area [m²]"
            grdImp.Rows.Clear()
            Using DR = cmd.ExecuteReader
                While DR.Read
                    With grdImp.Rows(grdImp.Rows.Add())
                        .HeaderCell.Value = DR("ID").ToString
                        .Cells(2).Value = DR("descr").ToString
                        .Cells(3).Value = CDbl(DR(If(bFin, "U", "psi"))).ToString("0.000")
                        If bFin Then .Cells(4).Value = CDbl(DR("area")).ToString("0.00")
                    End With
                End While
            End Using
            grdImp.CurrentCell = Nothing
        End Sub
        ''' <summary>
        ''' The elements of the ticked rows (column 0), read from the file of cmd (SQLite).
        ''' </summary>
        Public Overridable Function Importa(ByRef cmd As IDbCommand, ByRef grdImp As DataGridView, ByRef prgImporta As ProgressBar,
                                            Optional ByVal clima As ClsClimaOra = Nothing, Optional ByVal bMisInt As Byte = 0) As IEnumerable(Of ClsInvolucro)
            Dim els As New List(Of ClsInvolucro)
            Dim cn As SQLiteConnection = cmd.Connection
            prgImporta.Maximum = grdImp.Rows.Count
            prgImporta.Value = 0
            For Each r As DataGridViewRow In grdImp.Rows
                prgImporta.Value += 1
                If Not r.Cells(0).Value Then Continue For
                Dim ID As Integer = r.HeaderCell.Value
                If TypeOf Me Is ClsFinestra Then
                    Dim fin As New ClsFinestra(clima)
                    fin.Apri(cn, ID)
                    els.Add(fin)
                Else
                    Using DR = Leggi(cn, "SELECT * FROM ponti WHERE ID=?", ID)
                        If DR.Read Then els.Add(New ClsGiunto With {.Descr = DR("descr").ToString, .Psi = DR("psi")})
                    End Using
                End If
            Next
            Return els
        End Function
    End Class

    Public Class ClsMateriale
        Public Property Descr As String = ""
        Public Property Spess As Double
        Public Property Lambda As Double
        Public Property Rho As Double
        Public Property C As Double
        ''' <summary>
        ''' Thermal resistance s/λ [m²K/W]; 0 without a conductivity.
        ''' </summary>
        Public ReadOnly Property Res As Double
            Get
                Return If(Lambda > 0, Spess / Lambda, 0)
            End Get
        End Property
        ''' <summary>
        ''' Areal heat capacity ρ·c·s [kJ/m²K].
        ''' </summary>
        Public ReadOnly Property Chi As Double
            Get
                Return Rho * C * Spess / 1000
            End Get
        End Property
        ''' <summary>
        ''' Slices of the layer for the finite-difference wall (Buni 1 and 2): the fewest that give
        ''' each slice a Fourier number a·Δt/Δx² of at least 1 at the one-hour step, i.e. slices no
        ''' thicker than √(a·3600 s), with a = λ/(ρc). A layer without capacity is one slice.
        ''' </summary>
        Public ReadOnly Property Nd As Integer
            Get
                If Rho * C * Lambda <= 0 Then Return 1
                Return Math.Max(1, CInt(Math.Ceiling(Spess / Math.Sqrt(Lambda / (Rho * C) * 3600))))
            End Get
        End Property
        Public Function Clone() As ClsMateriale
            Return DirectCast(MemberwiseClone(), ClsMateriale)
        End Function
        ''' <summary>
        ''' Loads material ID of the archive table, within norma and cat when given. An archive row
        ''' with a thickness sets it, and one given by resistance gets the conductivity s/R.
        ''' </summary>
        Public Sub Apri(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal ID As Integer, ByVal a As Integer, ByVal b As Integer, ByVal norma As String, ByVal cat As String)
            Dim filtri = {norma, cat}.Where(Function(x) x <> "").ToList
            Dim sql = "SELECT * FROM " & tabella & " WHERE ID=?" & If(norma <> "", " AND norma=?", "") & If(cat <> "", " AND cat=?", "")
            Using DR = Leggi(cnn.cn, sql, {CObj(ID)}.Concat(filtri).ToArray)
                If Not DR.Read Then Exit Sub
                Descr = DR("descr").ToString
                If CDbl(DR("spess")) > 0 Then Spess = DR("spess")
                Lambda = DR("lambda")
                If Lambda = 0 AndAlso CDbl(DR("res")) > 0 Then Lambda = Spess / DR("res")
                Rho = DR("rho")
                C = DR("c")
            End Using
        End Sub
    End Class

    Public Class ClsSupEst
        Private mIndCol As Byte = 2
        Public Property Alpha As Double = 0.6
        Public Property Eps As Double = 0.9
        ''' <summary>
        ''' Colour class 1 light, 2 medium, 3 dark: sets the solar absorptance 0.3, 0.6, 0.9
        ''' (UNI/TS 11300-1).
        ''' </summary>
        Public Property IndCol As Byte
            Get
                Return mIndCol
            End Get
            Set(value As Byte)
                mIndCol = value
                If value >= 1 AndAlso value <= 3 Then Alpha = 0.3 * value
            End Set
        End Property
        Public Function Clone() As ClsSupEst
            Return DirectCast(MemberwiseClone(), ClsSupEst)
        End Function
    End Class

    Public Class ClsPareteBase
        Inherits ClsInvolucro
        Public Property Spess As Double
    End Class

    Public Class ClsPareteTermica
        Inherits ClsPareteBase
        ''' <summary>
        ''' Layers from the outer to the inner face.
        ''' </summary>
        Public materiali As New List(Of ClsMateriale)
        Protected mBint As Byte
        Protected mChi As Double
        Protected mRes As Double
        Protected mU As Double
        Private mOrient As Integer
        Public Sub New()
            ImpostaRs()
        End Sub
        Public Overridable Property U As Double
            Get
                Return mU
            End Get
            Set(value As Double)
                mU = value
            End Set
        End Property
        ''' <summary>
        ''' Areal heat capacity of all layers [kJ/m²K].
        ''' </summary>
        Public Overridable Property Chi As Double
            Get
                Return mChi
            End Get
            Set(value As Double)
                mChi = value
            End Set
        End Property
        ''' <summary>
        ''' 0 outer face to the outside, 1 not, above 1 on the ground.
        ''' </summary>
        Public Overridable Property Bint As Byte
            Get
                Return mBint
            End Get
            Set(value As Byte)
                mBint = value
            End Set
        End Property
        ''' <summary>
        ''' Setting it places the whole area on orientation 0.
        ''' </summary>
        Public Property Area As Double
            Get
                Return AreeOrient.Sum
            End Get
            Set(value As Double)
                Array.Clear(AreeOrient, 0, AreeOrient.Length)
                AreeOrient(0) = value
            End Set
        End Property
        Public AreeOrient(8) As Double
        ''' <summary>
        ''' 0 ceiling or roof, -1 floor, -2 horizontal, above 0 vertical; sets the surface
        ''' resistances.
        ''' </summary>
        Public Property Orient As Integer
            Get
                Return mOrient
            End Get
            Set(value As Integer)
                mOrient = value
                ImpostaRs()
            End Set
        End Property
        Public Property MassaSup As Double
        Public Property MassaSupInt As Double
        Public Property Rse As Double
        Public Property Rsi As Double
        Public Property ChiInt As Double
        Public Property ChiEst As Double
        Public Property Yie As Double
        Public Property SupEst As New ClsSupEst
        Public Property Ombre As New ClsOmbre
        ''' <summary>
        ''' EN ISO 6946 table 7: Rsi 0.10 with heat flowing up (ceiling), 0.17 down (floor), 0.13
        ''' horizontal (vertical wall); Rse 0.04.
        ''' </summary>
        Private Sub ImpostaRs()
            Select Case mOrient
                Case 0, -2 : Rsi = 0.1
                Case -1 : Rsi = 0.17
                Case Else : Rsi = 0.13
            End Select
            Rse = 0.04
        End Sub
        ''' <summary>
        ''' EN ISO 6946 from the layers: R = Rsi + Σ s/λ + Rse, U = 1/R; also thickness and Chi. The
        ''' layers' own resistance (surface to surface) stays in mRes. Without layers U is kept, and
        ''' mRes follows from U; Chi, the layers' sum, is then 0 (CloneDiv strips layers to halve it).
        ''' </summary>
        Public Overridable Sub CalcU()
            Chi = materiali.Sum(Function(m) m.Chi)
            If Not materiali.Any Then
                mRes = If(mU > 0, 1 / mU - Rsi - Rse, 0)
                Exit Sub
            End If
            mRes = materiali.Sum(Function(m) m.Res)
            Spess = materiali.Sum(Function(m) m.Spess)
            U = 1 / (Rsi + mRes + Rse)
        End Sub
        ''' <summary>
        ''' Areal mass of all layers, and of those from the inner face through the most resistive
        ''' (insulating) layer.
        ''' </summary>
        Public Sub CalcMassaSup()
            If Not materiali.Any Then Exit Sub
            MassaSup = materiali.Sum(Function(m) m.Rho * m.Spess)
            Dim iIsol As Integer = materiali.IndexOf(materiali.OrderByDescending(Function(m) m.Res).First)
            MassaSupInt = materiali.Skip(iIsol).Sum(Function(m) m.Rho * m.Spess)
        End Sub
        ''' <summary>
        ''' U, mass, and the EN ISO 13786 values over a 24 h period: the heat transfer matrix
        ''' Z = Zse·Z(outer layer)···Z(inner layer)·Zsi gives Yie = 1/|Z12|, the inner areal heat
        ''' capacity T/2π·|(Z11-1)/Z12| and the outer one T/2π·|(Z22-1)/Z12| (kJ/m²K).
        ''' </summary>
        Public Sub CalcTot()
            CalcU()
            CalcMassaSup()
            If Not materiali.Any Then Exit Sub
            Const T As Double = 86400
            Dim Z As MatrCompl = MatrSup(Rse)
            For Each m In materiali
                Z = ProdMat(Z, MatrStrato(m, T))
            Next
            Z = ProdMat(Z, MatrSup(Rsi))
            Dim z12 As Double = ModCompl(Z.M2)
            Yie = 1 / z12
            ChiInt = T / (2 * Math.PI) * ModCompl(New compl With {.Re = Z.M1.Re - 1, .Im = Z.M1.Im}) / z12 / 1000
            ChiEst = T / (2 * Math.PI) * ModCompl(New compl With {.Re = Z.M4.Re - 1, .Im = Z.M4.Im}) / z12 / 1000
        End Sub
        Private Shared Function MatrSup(ByVal Rs As Double) As MatrCompl
            Return New MatrCompl With {.M1 = New compl With {.Re = 1}, .M2 = New compl With {.Re = -Rs}, .M4 = New compl With {.Re = 1}}
        End Function
        ''' <summary>
        ''' EN ISO 13786 matrix of a homogeneous layer, with penetration depth δ = √(λT/πρc) and
        ''' ξ = s/δ; a layer without capacity is its resistance alone.
        ''' </summary>
        Private Shared Function MatrStrato(ByVal m As ClsMateriale, ByVal T As Double) As MatrCompl
            If m.Rho * m.C * m.Lambda <= 0 Then Return MatrSup(m.Res)
            Dim d As Double = Math.Sqrt(m.Lambda * T / (Math.PI * m.Rho * m.C)), x As Double = m.Spess / d
            Dim sc As Double = Math.Sinh(x) * Math.Cos(x), cs As Double = Math.Cosh(x) * Math.Sin(x)
            Dim Z As MatrCompl
            Z.M1.Re = Math.Cosh(x) * Math.Cos(x) : Z.M1.Im = Math.Sinh(x) * Math.Sin(x)
            Z.M4 = Z.M1
            Z.M2.Re = -d / (2 * m.Lambda) * (sc + cs) : Z.M2.Im = -d / (2 * m.Lambda) * (cs - sc)
            Z.M3.Re = -m.Lambda / d * (sc - cs) : Z.M3.Im = -m.Lambda / d * (sc + cs)
            Return Z
        End Function
        ''' <summary>
        ''' Equivalent solar area of orientation orient: α·Rse·U·A (UNI/TS 11300-1).
        ''' </summary>
        Public Function Asol(ByVal orient As Integer) As Double
            Return SupEst.Alpha * Rse * U * AreeOrient(orient)
        End Function
    End Class

    Public Class ClsPareteLeto
        Inherits ClsPareteTermica
        Public Enum byTIPO_DATO As Byte
            TSTRUTT = 1
        End Enum
        Public Sub New(ByVal clima As ClsClimaOra)
            Ombre.Clima = clima
        End Sub
        Public tipoDato As Byte
        Public bChius As Byte
        Public bDivInt As Byte
        ''' <summary>
        ''' The wall's own columns of the current row (table pareti).
        ''' </summary>
        Public Overridable Overloads Sub Apri(ByVal DR As IDataReader)
            Descr = DR("descr").ToString
            Orient = DR("orient")
            Rse = DR("rse")
            Rsi = DR("rsi")
            U = DR("U")
            Chi = DR("chi")
            Bint = DR("bInt")
            Spess = DR("spess")
            ChiInt = DR("chiInt")
            ChiEst = DR("chiEst")
            Yie = DR("yie")
            MassaSup = DR("massaSup")
            MassaSupInt = DR("massaSupInt")
            bChius = DR("bChius")
            tipoDato = DR("tipoDato")
            SupEst.IndCol = DR("indCol")
            SupEst.Alpha = DR("alpha")
            SupEst.Eps = DR("eps")
        End Sub
        ''' <summary>
        ''' Wall (ID, IDpar) of tabella and its layers in tabellaMat; the layers recompute the
        ''' wall. cat, a category of wall archives, is not a column of project files.
        ''' </summary>
        Public Overridable Overloads Sub Apri(ByVal cnn As SQLiteConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")
            Using DR = Leggi(cnn, "SELECT * FROM " & tabella & " WHERE ID=? AND IDpar=?", ID, IDpar)
                If DR.Read Then Apri(DR)
            End Using
            materiali.Clear()
            Using DR = Leggi(cnn, "SELECT * FROM " & tabellaMat & " WHERE ID=? AND IDpar=? ORDER BY nr", ID, IDpar)
                While DR.Read
                    materiali.Add(New ClsMateriale With {.Descr = DR("descr").ToString, .Spess = DR("spess"), .Lambda = DR("lambda"), .Rho = DR("rho"), .C = DR("c")})
                End While
            End Using
            If materiali.Any Then CalcTot()
        End Sub
        Public Overridable Overloads Sub Apri(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")
            Apri(cnn.cn, tabella, tabellaMat, ID, IDpar, cat)
        End Sub
        ''' <summary>
        ''' Areas and shading per orientation of a placed wall: the program's wall class reads them.
        ''' </summary>
        Public Overridable Overloads Sub ApriOrient(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        End Sub
        Public Overridable Overloads Sub ApriOrient(ByVal cnn As SQLiteConnection, ByVal ID As Integer)
        End Sub
        ''' <summary>
        ''' Writes the wall as row (ID, IDpar) of tabella and its layers, outer first, in tabellaMat.
        ''' </summary>
        Public Overridable Overloads Sub Salva(ByVal cnn As SQLiteConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer)
            Esegui(cnn, "INSERT INTO " & tabella & " (ID, IDpar, descr, orient, bInt, rse, rsi, U, chi, spess, chiInt, chiEst, yie, " &
                   "massaSup, massaSupInt, bChius, tipoDato, indCol, alpha, eps) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
                   ID, IDpar, Descr, Orient, Bint, Rse, Rsi, U, Chi, Spess, ChiInt, ChiEst, Yie, MassaSup, MassaSupInt, bChius, tipoDato,
                   SupEst.IndCol, SupEst.Alpha, SupEst.Eps)
            For i As Integer = 0 To materiali.Count - 1
                With materiali(i)
                    Esegui(cnn, "INSERT INTO " & tabellaMat & " (ID, IDpar, nr, descr, spess, lambda, rho, c) VALUES (?,?,?,?,?,?,?,?)",
                           ID, IDpar, i + 1, .Descr, .Spess, .Lambda, .Rho, .C)
                End With
            Next
        End Sub
        ''' <summary>
        ''' Placement of the wall in a zone: the program's wall class writes it.
        ''' </summary>
        Public Overridable Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer, ByVal IDstrutt As Integer, ByVal IDpar As Integer, ByVal IDprog As Integer)
        End Sub
        Public Overloads Sub Salva(ByVal cnn As OleDbConnection, ByVal tabella As String, ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer)
            Salva(cnn.cn, tabella, tabellaMat, ID, IDpar)
        End Sub
    End Class

End Namespace
