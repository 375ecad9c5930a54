Imports it.anit.base

Public Class ClsStrutt

#Region "attributi"
    Public descr As String 'descrizione struttura
    Public pareti As List(Of ClsPareteIcaro) 'lista delle pareti
    Public finestre As List(Of ClsFinestra) 'lista delle finestre
    Public ponti As List(Of ClsGiunto) 'lista dei ponti termici
#End Region
#Region "costruttore"
    Public Sub New()
        pareti = New List(Of ClsPareteIcaro)
        finestre = New List(Of ClsFinestra)
        ponti = New List(Of ClsGiunto)
    End Sub
#End Region
#Region "metodi"
    ''' <summary>
    ''' Only the three lists are copied into the new instance; descr, the hourly arrays and the
    ''' scalar fields keep their default values in the copy.
    ''' </summary>
    Public Function Clone() As ClsStrutt
        Dim res As New ClsStrutt
        With res
            For Each par As ClsPareteIcaro In Me.pareti
                .pareti.Add(par.Clone(0))
            Next
            For Each fin As ClsFinestra In Me.finestre
                .finestre.Add(fin.Clone)
            Next
            For Each pon As ClsGiunto In Me.ponti
                .ponti.Add(pon.Clone)
            Next
        End With
        Return res
    End Function
#End Region
#Region "proprietà"
    ''' <summary>
    ''' Total conductance in W/K: walls, windows and thermal bridges added together.
    ''' </summary>
    Public ReadOnly Property Ht As Double
        Get
            Dim HtTot As Double = Me.HtPar + Me.HtFin + Me.HtPon
            Return HtTot
        End Get
    End Property
    ''' <summary>
    ''' somma delle conduttanze delle pareti
    ''' </summary>
    ''' <returns>conduttanza pareti W/K</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HtPar As Double
        Get
            Return (From par As ClsPareteIcaro In Me.pareti
                    Select par.U * par.Area).Sum
        End Get
    End Property
    ''' <summary>
    ''' somma delle conduttanze delle finestre
    ''' </summary>
    ''' <returns>conduttanza finestre W/K</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HtFin As Double
        Get
            Return (From fin As ClsFinestra In Me.finestre
                    Select fin.AreaTot * fin.Ucorr).Sum
        End Get
    End Property
    ''' <summary>
    ''' somma delle conduttanze dei ponti
    ''' </summary>
    ''' <returns>conduttanza ponti termici W/K</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HtPon As Double
        Get
            Return (From pon As ClsGiunto In Me.ponti
                    Select pon.LunghTot * pon.Psi).Sum
        End Get
    End Property
    ''' <summary>
    ''' somma delle superfici
    ''' </summary>
    ''' <returns>superficie totale (m2)</returns>
    ''' <remarks>definita come proprietà ReadOnly</remarks>
    Public ReadOnly Property Sup As Double
        Get
            ' Each wall is cast to ClsPareteTermica, so a wall of any other type raises
            ' InvalidCastException here and in the properties below.
            Return (From par As ClsPareteIcaro In Me.pareti Select CType(par, ClsPareteTermica).Area).Sum +
                   (From fin As ClsFinestra In Me.finestre Select fin.AreaTot).Sum
        End Get
    End Property
    ''' <summary>
    ''' Capacità termica H/l interna
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Chi As Double
        Get
            Return (From par As ClsPareteIcaro In Me.pareti Select CType(par, ClsPareteTermica).ChiInt * CType(par, ClsPareteTermica).Area).Sum
        End Get
    End Property
    ''' <summary>
    ''' somma delle superfici con esposizione N-NE-NW
    ''' </summary>
    ''' <returns>superficie esposta N-NE-NW (m2)</returns>
    ''' <remarks>definita come proprietà ReadOnly</remarks>
    Public ReadOnly Property SupNnord As Double
        Get
            ' Sums the orientation slots 0 to 8 except slot 5 on every wall.
            Return (From par As ClsPareteIcaro In Me.pareti
                    Select (From j In Enumerable.Range(0, 9) Where j <> 5 Select par.AreeOrient(j)).Sum).Sum
        End Get
    End Property
    ''' <summary>
    ''' somma della trasmittanza areica delle superfici
    ''' </summary>
    ''' <returns>somma Yie (W/m2K)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Yie As Double 'W/m2K
        Get
            ' Each wall's Yie is weighted by its area in each slot, e.g. Yie 0.1 with 10 and 20 m2
            ' in two slots gives 3.
            Return (From par As ClsPareteIcaro In Me.pareti
                    Select (From j In Enumerable.Range(0, 9) Where j <> 5 Select CType(par, ClsPareteTermica).Yie * par.AreeOrient(j)).Sum).Sum
        End Get
    End Property

    ''' <summary>
    ''' massimo della trasmittanza areica delle superfici
    ''' </summary>
    ''' <returns>Yie massimo (W/m2K)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property YieMax As Double 'W/m2K
        Get
            ' Range(1, 9) covers slots 1 to 9, so slot 0 (used by YieMaxOrizz) is left out. A wall
            ' counts only where it has area in that slot. With no such wall the result is 0.
            Return (From par As ClsPareteIcaro In Me.pareti
                    From j In Enumerable.Range(1, 9) Where j <> 5 AndAlso par.AreeOrient(j) > 0
                    Select CType(par, ClsPareteTermica).Yie).DefaultIfEmpty(0).Max
        End Get
    End Property
    ''' <summary>
    ''' massimo della trasmittanza areica delle superfici con spessore MaxSpessS
    ''' </summary>
    ''' <returns>Yie massimo (W/m2K)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property YieMaxMs As Double 'W/m2K
        Get
            ' Only walls with MassaSupInt below 230 kg/m2 are considered.
            Return (From par As ClsPareteIcaro In Me.pareti
                    From j In Enumerable.Range(1, 9) Where j <> 5 AndAlso par.AreeOrient(j) > 0 AndAlso CType(par, ClsPareteTermica).MassaSupInt < 230 Select CType(par, ClsPareteTermica).Yie).DefaultIfEmpty(0).Max
            '230 kg/m2
        End Get
    End Property
    ''' <summary>
    ''' massimo della trasmittanza areica delle superfici orizzontali
    ''' </summary>
    ''' <returns>Yie massimo (W/m2K)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property YieMaxOrizz As Double 'W/m2K
        Get
            ' Only walls with area in slot 0 are considered.
            Return (From par As ClsPareteIcaro In Me.pareti Where par.AreeOrient(0) > 0 Select CType(par, ClsPareteTermica).Yie).DefaultIfEmpty(0).Max
        End Get
    End Property
    ''' <summary>
    ''' Minima massa superficiale
    ''' </summary>
    ''' <returns>Minima massa superficiale (kg)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MsMin As Double 'kg/m2
        Get
            ' When no wall has area in slots 1 to 9 (other than 5), 1000000 is returned, which is
            ' above any real mass.
            Return (From par As ClsPareteIcaro In Me.pareti
        From j In Enumerable.Range(1, 9) Where j <> 5 AndAlso par.AreeOrient(j) > 0
        Select CType(par, ClsPareteTermica).MassaSupInt).DefaultIfEmpty(1000000).Min
        End Get
    End Property
    ''' <summary>
    ''' Minima massa superficiale per Yie>0.1
    ''' </summary>
    ''' <returns>Minima massa superficiale (kg)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MsMinYie As Double 'kg/m2
        Get
            ' Same as MsMin, but only walls with Yie above 0.1 count.
            Return (From par As ClsPareteIcaro In Me.pareti
        From j In Enumerable.Range(1, 9) Where j <> 5 AndAlso par.AreeOrient(j) > 0 AndAlso CType(par, ClsPareteTermica).Yie > 0.1
        Select CType(par, ClsPareteTermica).MassaSupInt).DefaultIfEmpty(1000000).Min
        End Get
    End Property

    ''' <summary>
    ''' somma delle superfici apribili
    ''' </summary>
    ''' <returns>superficie apribile (m2)</returns>
    ''' <remarks>definita come proprietà ReadOnly</remarks>
    Public ReadOnly Property Aw As Double
        Get
            ' Gives the same total as the window part of Sup, because no window is filtered out.
            Return (From fin As ClsFinestra In Me.finestre Select fin.AreaTot).Sum
        End Get
    End Property
    ''' <summary>
    ''' Slots 6 to 8 read the irradiance of slots 4 to 2 (10 - j, e.g. 7 gives 3), and slot 5 is
    ''' skipped. Prog.climaOra must be set before this is read.
    ''' </summary>
    Public ReadOnly Property PhiSolOp(ByVal mese As Integer) As Double
        Get
            Return (From par As ClsPareteIcaro In Me.pareti
                    Select (From j In Enumerable.Range(0, 9)
                            Where j <> 5
                            Select Prog.climaOra.Irr(mese, If(j > 5, 10 - j, j)) *
                               par.Ombre.Fsh(j, mese) * par.Asol(j) / 0.024).Sum).Sum
        End Get
    End Property
    ''' <summary>
    ''' Same slot mapping as PhiSolOp, but a window's Asol also depends on the month.
    ''' </summary>
    Public ReadOnly Property PhiSolW(ByVal mese As Integer) As Double
        Get
            Return (From fin As ClsFinestra In Me.finestre
                    Select (From j In Enumerable.Range(0, 9)
                            Where j <> 5
                            Select Prog.climaOra.Irr(mese, If(j > 5, 10 - j, j)) *
                               fin.Ombre.Fsh(j, mese) * fin.Asol(j, mese) / 0.024).Sum).Sum
        End Get
    End Property
    ''' <summary>
    ''' A VB upper bound of 8760 gives 8761 elements, indexed from 0 to 8760.
    ''' </summary>
    Public BtrVe(8760) As Double
    Public HuTot(8760) As Double
    Public PhiGn(8760) As Double
    Public ThetaE As Double
    Public Btr As Double
    Public Brisc As Byte
    Public Braffr As Byte
#End Region
End Class
