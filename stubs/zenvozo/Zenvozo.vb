' Stand-in for the base library it.zenvozo.base (and it.zenvozo.utilita), which is not available:
' the helpers, string tables, chart and form helpers, paths and connections that the program calls,
' written from their callers. Their twins in it.anit.base hand on to these.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Global.it.zenvozo.base

    Public Enum eTipoProf As Byte
        Potenza = 2
        PrezzoCSV = 5
        PrezzoCSV_MWh = 6
    End Enum

    Public Class Graph
        ''' <summary>
        ''' Kind of hourly profile, as ClsProfilo.Tipo.
        ''' </summary>
        Public Enum TipoGrafico As Byte
            ApportiInterni = 1
            PortAria = 2
            SetPointMan = 3
            SetPointNat = 4
            PotElett = 5
            PotFrig = 6
        End Enum
    End Class

    Public Module ZenvozoUtil

        ''' <summary>
        ''' Reference year of the hourly vectors (not a leap year).
        ''' </summary>
        Public Const annoRif As Integer = 2015

        Public Function VirgPunto(ByVal s As String) As String
            Return s.Replace(",", ".")
        End Function

        ''' <summary>
        ''' Hour of the year (1 to 8760) that ends the day d: the hours of d are DataToOra(d) - 23
        ''' to DataToOra(d).
        ''' </summary>
        Public Function DataToOra(ByVal d As Date) As Integer
            Return New Date(annoRif, d.Month, d.Day).DayOfYear * 24
        End Function

        ''' <summary>
        ''' Start of hour ora of the year: hour 1 is 1 January, 0:00.
        ''' </summary>
        Public Function OraToData(ByVal ora As Integer) As Date
            Return New Date(annoRif, 1, 1).AddHours(ora - 1)
        End Function

        ''' <summary>
        ''' KeyPress filter for a real number: digits, separators, sign and control keys pass.
        ''' </summary>
        Public Function Reali(ByVal c As Char) As Char
            Return If(Char.IsDigit(c) OrElse Char.IsControl(c) OrElse ",.-".Contains(c), c, Chr(0))
        End Function

        Public Function Interi(ByVal c As Char) As Char
            Return If(Char.IsDigit(c) OrElse Char.IsControl(c) OrElse c = "-"c, c, Chr(0))
        End Function

        Public Function GiorniMese(ByVal mese As Integer) As Integer
            Return Date.DaysInMonth(annoRif, mese)
        End Function

        ''' <summary>
        ''' Weekday name, 0 = Sunday as Date.DayOfWeek.
        ''' </summary>
        Public Function GiornoSett(ByVal i As Integer) As String
            Return {"Domenica", "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato"}(i)
        End Function

        Public Function Mese(ByVal i As Integer) As String
            Return {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}(i - 1)
        End Function

        Public Function Apo2(ByVal s As String) As String
            Return s.Replace("'", "''")
        End Function

    End Module

    Public Module ZenvozoStringhe

        ''' <summary>
        ''' Uses of a building by DPR 412/93; the 1-based position is the zone's DestUso.
        ''' </summary>
        Public mSdestUso() As String = {
            "E.1(1) Abitazioni a carattere continuativo", "E.1(1) bis Collegi, conventi, caserme",
            "E.1(2) Abitazioni a occupazione saltuaria", "E.1(3) Alberghi e pensioni", "E.2 Uffici",
            "E.3 Ospedali e case di cura", "E.4(1) Cinema, teatri e sale riunioni",
            "E.4(2) Mostre, musei e biblioteche", "E.4(3) Bar e ristoranti", "E.5 Negozi",
            "E.5 Magazzini e centri commerciali", "E.5 Mercati", "E.5 Esposizioni",
            "E.6(1) Piscine", "E.6(2) Palestre", "E.6(3) Servizi per le attività sportive",
            "E.7 Scuole", "E.8 Attività industriali e artigianali"}

        ''' <summary>
        ''' Heating season of climatic zone Zc by DPR 412/93 (zone F: the whole year). A season
        ''' over the year end starts in the year before, as the date pickers (from 2014) and the
        ''' charts take it.
        ''' </summary>
        Public Function periodiRiscaldamento(ByVal Zc As String) As (Ini As Date, Fin As Date)
            Dim a As Integer = ZenvozoUtil.annoRif
            Select Case Zc
                Case "A" : Return (New Date(a - 1, 12, 1), New Date(a, 3, 15))
                Case "B" : Return (New Date(a - 1, 12, 1), New Date(a, 3, 31))
                Case "C" : Return (New Date(a - 1, 11, 15), New Date(a, 3, 31))
                Case "D" : Return (New Date(a - 1, 11, 1), New Date(a, 4, 15))
                Case "E" : Return (New Date(a - 1, 10, 15), New Date(a, 4, 15))
                Case Else : Return (New Date(a, 1, 1), New Date(a, 12, 31))
            End Select
        End Function

        ''' <summary>
        ''' nome, or nome with the first free suffix " (n)" when an item of elenco already has it
        ''' as Descr.
        ''' </summary>
        Public Function NomeDupl(Of T)(ByVal nome As String, ByVal elenco As IEnumerable(Of T)) As String
            Dim usati = elenco.Select(Function(o) CStr(CallByName(o, "Descr", CallType.Get))).ToList
            Dim s As String = nome
            Dim n As Integer = 1
            While usati.Contains(s)
                n += 1
                s = $"{nome} ({n})"
            End While
            Return s
        End Function

        ''' <summary>
        ''' Orientation 0 to 8 (0 horizontal, then S, SE, E, NE, N, NO, O, SO, as the wall's
        ''' AreeOrient); forma 1 gives the full name.
        ''' </summary>
        Public Function Sorient(ByVal orient As Integer, Optional ByVal forma As Integer = 0) As String
            If forma = 1 Then
                Return {"Orizzontale", "Sud", "Sud-Est", "Est", "Nord-Est", "Nord", "Nord-Ovest", "Ovest", "Sud-Ovest"}(orient)
            End If
            Return {"Oriz.", "S", "SE", "E", "NE", "N", "NO", "O", "SO"}(orient)
        End Function

    End Module

    Public Module ZenvozoForm

        ''' <summary>
        ''' The program's look: its icon and the first two colours of col for background and text.
        ''' </summary>
        Public Sub ColForm(ByVal frm As Form, Optional ByVal ico As Icon = Nothing, Optional ByVal col As ClsSistCol = Nothing)
            If ico IsNot Nothing Then frm.Icon = ico
            If col IsNot Nothing Then
                frm.BackColor = col.Colori(0)
                frm.ForeColor = col.Colori(1)
            End If
        End Sub

        ''' <summary>
        ''' An MDI child fills the client area from its top left corner.
        ''' </summary>
        Public Sub InitFormFiglio(ByVal frm As Form)
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = Point.Empty
        End Sub

        ''' <summary>
        ''' Twelve rows, one per month, with the month's name as header.
        ''' </summary>
        Public Sub MesiGrd(ByVal grd As DataGridView, ByVal colonna As Integer)
            grd.Rows.Clear()
            For m As Integer = 1 To 12
                grd.Rows.Add()
                grd.Rows(m - 1).HeaderCell.Value = ZenvozoUtil.Mese(m)
            Next
        End Sub

        ''' <summary>
        ''' A cell's value made a number (decimal comma allowed) and brought between the two bounds,
        ''' given in either order (callers pass 0, 90 and 1E9, 0); a bound of -1 stands for none
        ''' above (-1, 0: zero or more). Tipo 1 rounds to an integer. A value that is not a number
        ''' becomes 0.
        ''' </summary>
        Public Sub ValCella(ByRef valore As Object, ByVal tipo As Integer, ByVal vMin As Double, ByVal vMax As Double)
            Dim v As Double
            If Not Double.TryParse(VirgPunto(CStr(If(valore, ""))), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v) Then v = 0
            If tipo = 1 Then v = Math.Round(v)
            Dim lo As Double = Math.Min(vMin, vMax), hi As Double = Math.Max(vMin, vMax)
            If lo < 0 Then lo = hi : hi = Double.MaxValue
            valore = Math.Max(lo, Math.Min(hi, v))
        End Sub

        ''' <summary>
        ''' A "select all" check box in the header cell of column colonna.
        ''' </summary>
        Public Sub DisegnaChkSelInGrd(ByVal chk As CheckBox, ByVal grd As DataGridView, ByVal col As Color, ByVal colonna As Integer)
            Dim r As Rectangle = grd.GetCellDisplayRectangle(colonna, -1, True)
            chk.Size = New Size(14, 14)
            chk.BackColor = col
            chk.Location = New Point(r.X + (r.Width - chk.Width) \ 2, r.Y + (r.Height - chk.Height) \ 2)
            If chk.Parent IsNot grd Then grd.Controls.Add(chk)
        End Sub

    End Module

    Public Module ZenvozoGraf

        Public colIcaro As Color = Color.FromArgb(0, 112, 192)

        ''' <summary>
        ''' A line series named nome on the chart's dates, shown in the legend when bLegenda.
        ''' </summary>
        Public Sub AddSerie(ByVal chr As Chart, ByVal nome As String, ByVal colore As Color, ByVal spessore As Integer, ByVal stile As ChartDashStyle, ByVal bLegenda As Boolean)
            chr.Series.Add(New Series(nome) With {.ChartType = SeriesChartType.Line, .Color = colore, .BorderWidth = spessore,
                           .BorderDashStyle = stile, .IsVisibleInLegend = bLegenda, .XValueType = ChartValueType.DateTime})
        End Sub

        ''' <summary>
        ''' Date axis for the days dtIni to dtFin (dtIni may be in the year before, for a period over
        ''' the year end), value axis from yMin to yMax (in either order) titled [unita].
        ''' </summary>
        Public Sub DisegnaArea(ByVal chr As Chart, ByVal dtIni As Date, ByVal dtFin As Date, ByVal yMin As Double, ByVal yMax As Double, ByVal unita As String)
            If chr.ChartAreas.Count = 0 Then chr.ChartAreas.Add(New ChartArea)
            If dtFin < dtIni Then dtFin = dtIni
            With chr.ChartAreas(0)
                .AxisX.Minimum = dtIni.Date.ToOADate
                .AxisX.Maximum = dtFin.Date.AddDays(1).ToOADate
                .AxisX.LabelStyle.Format = "dd/MM"
                .AxisY.Minimum = Math.Floor(Math.Min(yMin, yMax))
                .AxisY.Maximum = Math.Max(Math.Ceiling(Math.Max(yMin, yMax)), .AxisY.Minimum + 1)
                .AxisY.Title = "[" & unita & "]"
            End With
        End Sub

        ''' <summary>
        ''' The hours of the days dtIni to dtFin of valori, times fattore, as the series' points at
        ''' the start of each hour; a day of the year before takes the same day's hours.
        ''' </summary>
        Public Sub DisegnaVett(ByVal serie As Series, ByVal dtIni As Date, ByVal dtFin As Date, ByVal valori() As Double, ByVal fattore As Double)
            serie.Points.Clear()
            Dim d As Date = dtIni.Date
            While d <= dtFin
                For h As Integer = 1 To 24
                    serie.Points.AddXY(d.AddHours(h - 1), valori(DataToOra(d) - 24 + h) * fattore)
                Next
                d = d.AddDays(1)
            End While
        End Sub

    End Module

    Public Module ZenvozoIO

        Public Enum TipoConn
            Oledb
            SQLite
        End Enum

        ''' <summary>
        ''' Archive of materials.
        ''' </summary>
        Public conn As OleDbConnection
        ''' <summary>
        ''' The user's own archive (profiles).
        ''' </summary>
        Public connUte As SQLiteConnection
        Public percorsoAppl As String
        Public percorsoDb As String

        ''' <summary>
        ''' Connection string of a database file; both kinds are SQLite files here.
        ''' </summary>
        Public Function StringaConn(ByVal tipo As TipoConn, ByVal file As String, ByVal pw As String) As String
            Dim s As String = "Data Source=" & file.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If pw <> "" Then s &= ";Password=" & pw
            Return s
        End Function

    End Module

End Namespace

Namespace Global.it.zenvozo.utilita

    Public Module ChartExtensions
        <Extension()>
        Public Sub AddSerie(ByVal chr As Chart, ByVal nome As String, ByVal colore As Color, ByVal spessore As Integer, ByVal stile As ChartDashStyle, ByVal bLegenda As Boolean)
            it.zenvozo.base.ZenvozoGraf.AddSerie(chr, nome, colore, spessore, stile, bLegenda)
        End Sub
    End Module

End Namespace
