' Stand-in for the helpers of the base library it.anit.base, which is not available: written from
' their callers. Where it.zenvozo.base has the same helper, the body is there and these hand on.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.zenvozo.base

Namespace Global.it.anit.base

    Public Enum byMODODISCRBETA As Byte
        STARIA3D = 0
        NORMALE = 1
        SUPPLEMENTI = 2
    End Enum

    Public Enum elencoTipi
        tipoInt = 1
    End Enum

    Public NotInheritable Class AnitUtil
        Public Shared Function VirgPunto(ByVal s As String) As String
            Return ZenvozoUtil.VirgPunto(s)
        End Function
        Public Shared Function DataToOra(ByVal d As Date) As Integer
            Return ZenvozoUtil.DataToOra(d)
        End Function
        Public Shared Function OraToData(ByVal ora As Integer) As Date
            Return ZenvozoUtil.OraToData(ora)
        End Function
        Public Shared Function Reali(ByVal c As Char) As Char
            Return ZenvozoUtil.Reali(c)
        End Function
        Public Shared Function Interi(ByVal c As Char) As Char
            Return ZenvozoUtil.Interi(c)
        End Function
        ''' <summary>
        ''' Optimal operative temperature of the adaptive comfort model (EN 16798-1) for the
        ''' running mean outdoor temperature TeRm.
        ''' </summary>
        Public Shared Function Tcomfort(ByVal TeRm As Double) As Double
            Return 0.33 * TeRm + 18.8
        End Function
        Public Shared Function GiorniMese(ByVal mese As Integer) As Integer
            Return ZenvozoUtil.GiorniMese(mese)
        End Function
        ''' <summary>
        ''' Saturation pressure of water vapour at T °C, in Pa (Magnus).
        ''' </summary>
        Public Shared Function PressSat(ByVal T As Double) As Double
            Return 610.94 * Math.Exp(17.625 * T / (T + 243.04))
        End Function
        ''' <summary>
        ''' Humidity ratio (kg of vapour per kg of dry air) at vapour pressure Pv in Pa.
        ''' </summary>
        Public Shared Function UmidAss(ByVal Pv As Double) As Double
            Return 0.622 * Pv / (101325 - Pv)
        End Function
        Public Shared Function Mese(ByVal i As Integer) As String
            Return ZenvozoUtil.Mese(i)
        End Function
    End Class

    Public NotInheritable Class AnitGraf
        Public Shared colIcaro As Color = ZenvozoGraf.colIcaro
        Public Shared colPan As Color = Color.FromArgb(112, 48, 160)
        Public Shared colApollo As Color = Color.FromArgb(0, 176, 80)
        Public Shared colIris As Color = Color.FromArgb(255, 192, 0)
        Public Shared Sub AddSerie(ByVal chr As Chart, ByVal nome As String, ByVal colore As Color, ByVal spessore As Integer, ByVal stile As ChartDashStyle, ByVal bLegenda As Boolean)
            ZenvozoGraf.AddSerie(chr, nome, colore, spessore, stile, bLegenda)
        End Sub
        Public Shared Sub DisegnaArea(ByVal chr As Chart, ByVal dtIni As Date, ByVal dtFin As Date, ByVal yMin As Double, ByVal yMax As Double, ByVal unita As String)
            ZenvozoGraf.DisegnaArea(chr, dtIni, dtFin, yMin, yMax, unita)
        End Sub
        Public Shared Sub DisegnaVett(ByVal serie As Series, ByVal dtIni As Date, ByVal dtFin As Date, ByVal valori() As Double, ByVal fattore As Double)
            ZenvozoGraf.DisegnaVett(serie, dtIni, dtFin, valori, fattore)
        End Sub
    End Class

    Public NotInheritable Class AnitStringhe
        Public Shared mSdestUso() As String = ZenvozoStringhe.mSdestUso
        ''' <summary>
        ''' Name of use i (1-based); none for a zone whose use is not chosen yet (0).
        ''' </summary>
        Public Shared Function SdestUso(ByVal i As Byte) As String
            Return If(i > 0, mSdestUso(i - 1), Nothing)
        End Function
        Public Shared Function periodiRiscaldamento(ByVal Zc As String) As (Ini As Date, Fin As Date)
            Return ZenvozoStringhe.periodiRiscaldamento(Zc)
        End Function
        Public Shared Function NomeDupl(Of T)(ByVal nome As String, ByVal elenco As IEnumerable(Of T)) As String
            Return ZenvozoStringhe.NomeDupl(nome, elenco)
        End Function
        Public Shared Function Sorient(ByVal orient As Integer, Optional ByVal forma As Integer = 0) As String
            Return ZenvozoStringhe.Sorient(orient, forma)
        End Function
    End Class

    Public NotInheritable Class AnitForm
        Public Shared Sub ColForm(ByVal frm As Form, Optional ByVal ico As Icon = Nothing, Optional ByVal col As ClsSistCol = Nothing)
            ZenvozoForm.ColForm(frm, ico, col)
        End Sub
        Public Shared Sub InitFormFiglio(ByVal frm As Form)
            ZenvozoForm.InitFormFiglio(frm)
        End Sub
        Public Shared Sub MesiGrd(ByVal grd As DataGridView, ByVal colonna As Integer)
            ZenvozoForm.MesiGrd(grd, colonna)
        End Sub
        Public Shared Sub ValCella(ByRef valore As Object, ByVal tipo As elencoTipi, ByVal vMin As Double, ByVal vMax As Double)
            ZenvozoForm.ValCella(valore, tipo, vMin, vMax)
        End Sub
    End Class

    Public NotInheritable Class AnitCostanti
        ''' <summary>
        ''' Specific heat of air, J/(kg K).
        ''' </summary>
        Public Const calSpecAriaJ As Double = 1006
    End Class

    Public NotInheritable Class AnitIO
        Public Shared Property conn As OleDbConnection
            Get
                Return ZenvozoIO.conn
            End Get
            Set(value As OleDbConnection)
                ZenvozoIO.conn = value
            End Set
        End Property
        Public Shared Property connUte As SQLiteConnection
            Get
                Return ZenvozoIO.connUte
            End Get
            Set(value As SQLiteConnection)
                ZenvozoIO.connUte = value
            End Set
        End Property
        Public Shared ReadOnly Property percorsoAppl As String
            Get
                Return ZenvozoIO.percorsoAppl
            End Get
        End Property
        ''' <summary>
        ''' The licence server is never reached here, so no connection to it is open.
        ''' </summary>
        Public Shared Sub ChiudiConnServer()
        End Sub
    End Class

    ' Lets FrmClima call VirgPunto, Reali, Interi, GiorniMese and MesiGrd unqualified without
    ' bringing AnitUtil.Mese into scope.
    Public Module AnitGlobali
        Public Function VirgPunto(ByVal s As String) As String
            Return ZenvozoUtil.VirgPunto(s)
        End Function
        Public Function Reali(ByVal c As Char) As Char
            Return ZenvozoUtil.Reali(c)
        End Function
        Public Function Interi(ByVal c As Char) As Char
            Return ZenvozoUtil.Interi(c)
        End Function
        Public Function GiorniMese(ByVal m As Integer) As Integer
            Return ZenvozoUtil.GiorniMese(m)
        End Function
        Public Sub MesiGrd(ByVal grd As DataGridView, ByVal colonna As Integer)
            ZenvozoForm.MesiGrd(grd, colonna)
        End Sub
    End Module

    ''' <summary>
    ''' A form's colours: background, text, accent and three more.
    ''' </summary>
    Public Class ClsSistCol
        Public Colori() As Color
        Public Sub New(ByVal c1 As Color, ByVal c2 As Color, ByVal c3 As Color, ByVal c4 As Color, ByVal c5 As Color, ByVal c6 As Color)
            Colori = {c1, c2, c3, c4, c5, c6}
        End Sub
    End Class

    Public Class ClsCboItem
        Public indice As Integer
        Public testo As String
        Public Overrides Function ToString() As String
            Return testo
        End Function
    End Class

End Namespace
