' Simulates one thermal zone hour by hour over a year as a network of temperature nodes. Node 0 is
' the room air, each wall block adds its layer nodes from outer face to inner face, and each
' window adds an outer and an inner pane node. InitApporti prepares hourly solar, internal-gain
' and ventilation inputs; InitCalc counts the nodes, writes two system matrices (one for hours
' with window solar gain, one for hours without) and seeds the start temperatures; Calcola then
' steps CalcPasso through a warm-up and the requested hours. Each step solves the network by
' Gaussian elimination, finds the plant power that brings the operative temperature to the set
' point within the plant's limits, and stores temperatures and flows in arrays indexed 0 to 8760.
' Monthly balances, activity counts and power histograms are built from those arrays afterwards,
' and zone and plant data are saved to and read from an OleDb database.
Imports System.Data.OleDb
Imports it.anit.base, System.Math

Public Class ClsZonaDina
    ''' <summary>
    ''' Exterior envelope. Its walls are entered once for each orientation index 0 to 8 with a
    ''' positive AreeOrient, and its windows once for each index with a positive Nr, so one wall or
    ''' window can own several node blocks.
    ''' </summary>
    Public struttEst As New ClsStrutt
    ''' <summary>
    ''' Structures toward adjacent spaces. Each of their walls and windows forms exactly one block
    ''' whatever its orientation counts, and the far side of each sees the temperature TzonaConf
    ''' returns. A ventilation entry with TipoThetaSup k of 1 or more reads the structure at
    ''' position k - 1.
    ''' </summary>
    Public struttInt As New ObjectModel.Collection(Of ClsStrutt)
    ''' <summary>
    ''' Partitions inside the zone: the far face of each wall gets no film coefficient and no
    ''' boundary temperature, so it exchanges heat only through the wall's own layers.
    ''' </summary>
    Public divInt As New ClsStrutt
    ''' <summary>
    ''' Floor on ground, included only when Ls &gt; 0 and U × Area &gt; 0; its outer face sees the
    ''' monthly ThetaV temperature.
    ''' </summary>
    Public terr As New ClsTerraDina(0)
    ''' <summary>
    ''' Floor over a crawl space, handled the same way as terr with its own ThetaV.
    ''' </summary>
    Public vesp As New ClsTerraDina(1)

    ''' <summary>
    ''' Time step in seconds: every layer capacity Cpl and the air capacity are divided by it, so
    ''' each step covers one hour and W give Wh.
    ''' </summary>
    Private ReadOnly mDeltaT As Double = 3600
    ''' <summary>
    ''' Radiative coefficient added to hce on every outer face that sees outdoor air, ground or
    ''' crawl space.
    ''' </summary>
    Private Const hre As Double = 4.14
    ''' <summary>
    ''' Radiative exchange coefficient between inner faces, spread in proportion to area / mAtot in
    ''' ScriviMatSupI; also added on the far face of internal structures.
    ''' </summary>
    Private Const hri As Double = 5.13
    ''' <summary>
    ''' Convective coefficient on outer faces; its value 20 also serves as the default heating set
    ''' point in most setPoints rows.
    ''' </summary>
    Private Const hce As Double = 20
    ''' <summary>
    ''' Inner convective coefficients chosen by Orient: hciV for values other than -1 and 0, hciOb
    ''' for -1, and the literal 5 for 0. ScriviMatAi writes the same numbers as the literals -2.5,
    ''' -0.7 and -5, so both places must change together.
    ''' </summary>
    Private Const hciV As Double = 2.5
    Private Const hciOa As Double = 5
    Private Const hciOb As Double = 0.7
    ''' <summary>
    ''' Air-node heat capacity per m² of net floor area: ChiA × AreaN / mDeltaT is the storage term
    ''' of node 0, e.g. 100 m² gives 10000 × 100 / 3600 ≈ 278 W/K.
    ''' </summary>
    Private Const ChiA As Double = 10000

    Private _Descr As String
    Property Descr() As String
        Get
            Return _Descr
        End Get
        Set(ByVal value As String)
            _Descr = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a copy whose profiles, structures and ventilation entries are Clones, not shared
    ''' references. BTipoAmbH and BTipoAmbC go through their setters, and the setters' effects on
    ''' the new zone's profiles are then replaced by the cloned ThetaSet and PhiPn profiles assigned
    ''' after them. mDestUso and the emission types go straight into the fields, so no default set
    ''' points or convection factors are recomputed; mfcH and mfcC are copied as they stand. Hourly
    ''' results are not copied, so the clone has to be calculated again.
    ''' </summary>
    Public Function Clone() As ClsZonaDina
        Dim Z As New ClsZonaDina

        Z.Descr = Descr
        Z.mAreaN = mAreaN
        Z.mVolN = mVolN
        Z.mDestUso = mDestUso
        Z.BTipoAmbH = BTipoAmbH
        Z.BTipoAmbC = BTipoAmbC
        Z.ThetaSetH = ThetaSetH.Clone
        Z.ThetaSetC = ThetaSetC.Clone
        Z.struttEst = struttEst.Clone
        For Each S As ClsStrutt In struttInt
            Z.struttInt.Add(S.Clone)
        Next
        Z.divInt = divInt.Clone
        Z.terr = terr.Clone
        Z.vesp = vesp.Clone
        Z.AppInt = AppInt.Clone
        For Each v As ClsVent In Ventilazione
            Z.Ventilazione.Add(v.Clone)
        Next
        Z.PhiPnH = PhiPnH.Clone
        Z.mTipoEmissH = mTipoEmissH
        Z.mfcH = mfcH
        Z.PhiPnC = PhiPnC.Clone
        Z.mTipoEmissC = mTipoEmissC
        Z.mfcC = mfcC
        Return Z
    End Function


    Private mTipo As Byte
    Property Tipo() As Byte
        Get
            Return mTipo
        End Get
        Set(ByVal value As Byte)
            mTipo = value
        End Set
    End Property

    'Destinazione d'uso
    Private mDestUso As Byte
    Property DestUsoDescr() As String
        Get
            Return AnitStringhe.SdestUso(mDestUso)
        End Get
        Set(ByVal value As String)
            ' Stores the 1-based position of the text in mSdestUso. Text that is not found gives
            ' IndexOf -1, so DestUso becomes 0, which the DestUso setter maps to the first
            ' set-point row.
            DestUso = CByte(AnitStringhe.mSdestUso.ToList.IndexOf(value) + 1)
        End Set
    End Property
    Property DestUso() As Byte
        Get
            Return mDestUso
        End Get
        Set(ByVal value As Byte)
            mDestUso = value
            ' Clamps the code to a row of setPoints: codes 0 and 1 both use row 0, code 14 uses
            ' row 13 (28 and 28), and any code above 18 uses the last row.
            Dim i As Integer = Max(1, Min(mDestUso, setPoints.Length)) - 1
            'ripristina valori
            ThetaSetH.ValDef = setPoints(i).ValDefH
            ThetaSetC.ValDef = setPoints(i).ValDefC
        End Set
    End Property

    'Area netta (m²)
    Private mAreaN As Double
    Property AreaN() As Double
        Get
            Return mAreaN
        End Get
        Set(ByVal value As Double)
            mAreaN = value
        End Set
    End Property
    'Volume netto (m³)
    Private mVolN As Double
    Property VolN() As Double
        Get
            Return mVolN
        End Get
        Set(ByVal value As Double)
            mVolN = value
        End Set
    End Property
    'Tipo di emissione riscaldamento impostato
    Private mTipoEmissH As Byte
    Property TipoEmissH As Byte
        Get
            Return mTipoEmissH
        End Get
        Set(ByVal value As Byte)
            mTipoEmissH = value
            ' Setting the emission type recomputes FcH from the table in CalcFcH; assign FcH
            ' afterwards if a stored factor must be kept, as Apri does.
            CalcFcH()
        End Set
    End Property
    'Tipo di emissione raffrescamento impostato
    Private mTipoEmissC As Byte
    Property TipoEmissC As Byte
        Get
            Return mTipoEmissC
        End Get
        Set(ByVal value As Byte)
            mTipoEmissC = value
            ' Setting the cooling emission type recomputes FcC the same way through CalcFcC.
            CalcFcC()
        End Set
    End Property
    Private Sub CalcFcH()
        ' Emission types 1 to 9 pick the matching entry, e.g. type 4 gives 0.75; type 0 or
        ' anything above 9 falls back to entry 0, which is 0.4. Entry 4 takes the value 0.7 from
        ' hciOb.
        Dim fcH As Double() = {0.4, 1, 0.9, 0.75, hciOb, 0.5, 0.5, 0.33, 0.1, 0.1}
        If mTipoEmissH >= 1 AndAlso mTipoEmissH <= 9 Then
            mfcH = fcH(mTipoEmissH)
        Else
            mfcH = fcH(0)
        End If
    End Sub
    'fattore di convezione Riscaldamento (W/K)

    Private Sub CalcFcC()
        ' Cooling has only two factors: type 1 gives 1, every other type 0.4.
        mfcC = If(mTipoEmissC = 1, 1, 0.4)
    End Sub
    ''' <summary>
    ''' Share of the heating power given to the air node in CalcTheta; the rest, 1 - mfcH, is spread
    ''' per m² over the inner faces.
    ''' </summary>
    Private mfcH As Double = 0.4
    Public Property FcH() As Double
        Get
            Return mfcH
        End Get
        Set(ByVal value As Double)
            mfcH = value
        End Set
    End Property
    'fattore di convezione Raffrescamento (W/K)
    Private mfcC As Double = 0.4
    Public Property FcC() As Double
        Get
            Return mfcC
        End Get
        Set(ByVal value As Double)
            mfcC = value
        End Set
    End Property
    'profilo delle appor "interni" (W/m²)
    Public AppInt As New ClsProfilo(1)
    'Profilo delle temp. di set point H
    Public ThetaSetH As New ClsProfilo(3)
    'Profilo delle temp. di set point C
    Public ThetaSetC As New ClsProfilo(4)
    'Profilo delle potenze negative Riscaldamento (W)
    Public PhiPnH As New ClsProfilo(5)
    'Profilo delle potenze negative Raffrescamento (W)
    Public PhiPnC As New ClsProfilo(6)

    ''' <summary>
    ''' Ventilation entries. Each gives an hourly coefficient through its default property, and
    ''' TipoThetaSup picks the supply temperature in CalcVent: 0 outdoor, -1 the entry's fixed
    ''' ThetaSup, k of 1 or more the adjacent space of struttInt(k - 1).
    ''' </summary>
    Public Ventilazione As New ObjectModel.Collection(Of ClsVent)

    Private mbTipoAmbH As Byte
    Private mbTipoAmbC As Byte

    ''' <summary>
    ''' Default heating and cooling set points for one use code.
    ''' </summary>
    Public Structure SetPoint
        Public ValDefH As Double
        Public ValDefC As Double
    End Structure
    ''' <summary>
    ''' One row per use code 1 to 18, read at index code - 1 after clamping; most rows hold 20 (from
    ''' hce) and 26.
    ''' </summary>
    Private setPoints() As SetPoint =
        {
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = 28, .ValDefC = 28},
            New SetPoint With {.ValDefH = 18, .ValDefC = 24},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = hce, .ValDefC = 26},
            New SetPoint With {.ValDefH = 18, .ValDefC = 26}
        }

    Property BTipoAmbH() As Byte
        Get
            Return mbTipoAmbH
        End Get
        Set(ByVal value As Byte)
            ' Acts only on a real change. Mode 0 drops all hourly profiles and returns to the use
            ' default; mode 1 keeps the profiles but resets the default; mode 2 replaces ThetaSetH
            ' and PhiPnH with new objects (profile types 3 and 5), discarding earlier profiles and
            ' the nominal heating power. Every mode then regenerates the hourly set-point values
            ' with CalcVal.
            If Not mbTipoAmbH = value Then
                mbTipoAmbH = value
                Select Case mbTipoAmbH
                    Case 0
                        ThetaSetH.Profili.Clear()
                        ThetaSetH.ValDef = setPoints(Max(1, Min(mDestUso, setPoints.Length)) - 1).ValDefH
                    Case 1
                        ThetaSetH.ValDef = setPoints(Max(1, Min(mDestUso, setPoints.Length)) - 1).ValDefH
                    Case 2
                        ThetaSetH = New ClsProfilo(3)
                        PhiPnH = New ClsProfilo(5)
                        PhiPnH.CalcVal()
                End Select
                ThetaSetH.CalcVal()
            End If
        End Set
    End Property

    Property BTipoAmbC() As Byte
        Get
            Return mbTipoAmbC
        End Get
        Set(ByVal value As Byte)
            ' Same scheme as BTipoAmbH for cooling, with profile types 4 and 6.
            If Not mbTipoAmbC = value Then
                mbTipoAmbC = value
                Select Case mbTipoAmbC
                    Case 0
                        ThetaSetC.Profili.Clear()
                        ThetaSetC.ValDef = setPoints(Max(1, Min(mDestUso, setPoints.Length)) - 1).ValDefC
                    Case 1
                        ThetaSetC.ValDef = setPoints(Max(1, Min(mDestUso, setPoints.Length)) - 1).ValDefC
                    Case 2
                        ThetaSetC = New ClsProfilo(4)
                        PhiPnC = New ClsProfilo(6)
                        PhiPnC.CalcVal()
                End Select
                ThetaSetC.CalcVal()
            End If
        End Set
    End Property
    'Aggiorna il valore TheteA(0). Bisogna assegnarlo prima di richiamare CalcTheta
    Public Sub ChiudiCiclo()
        ' Slot 0 makes the year wrap: TzonaConf at hour 1 reads ThetaOp(0), so without this copy
        ' it would use whatever slot 0 held before.
        mThetaA(0) = mThetaA(8760)
        mThetaMr(0) = mThetaMr(8760)
    End Sub




    ''' <summary>
    ''' Yearly histogram of delivered power, one count per class of nominal power, filled by
    ''' CalcFreqPhi.
    ''' </summary>
    Private mOreFreqPhiH() As Integer, mOreFreqPhiC() As Integer
    ''' <summary>
    ''' Monthly histograms, 12 months by 4 classes of a quarter of nominal power each.
    ''' </summary>
    Private mOrexMeseFreqPhiH(11, 3) As Integer, mOrexMeseFreqPhiC(11, 3) As Integer
    Public ReadOnly Property OrexMeseFreqPhiH() As Integer(,)
        Get
            Return mOrexMeseFreqPhiH
        End Get
    End Property
    Public ReadOnly Property OrexMeseFreqPhiC() As Integer(,)
        Get
            Return mOrexMeseFreqPhiC
        End Get
    End Property
    Public ReadOnly Property OreFreqPhiH() As Integer()
        Get
            Return mOreFreqPhiH
        End Get
    End Property
    Public ReadOnly Property OreFreqPhiC() As Integer()
        Get
            Return mOreFreqPhiC
        End Get
    End Property

    ''' <summary>
    ''' Walks every day from dtIni to dtFin, 24 hours each, and sorts each hour with delivered power
    ''' into a class by its ratio to the nominal power ValDef (the default, not the hourly profile).
    ''' Heating and cooling are counted separately; for cooling two negative numbers are divided, so
    ''' the ratio is positive. An hour is counted only when the nominal power has the matching sign,
    ''' and nrDiv must be at least 1 for the yearly arrays to hold a class.
    ''' </summary>
    Public Sub CalcFreqPhi(dtIni As Date, dtFin As Date, nrDiv As Integer)
        Dim PhiH(), PhiC() As Double
        Dim dt As Date, OraFin As Integer


        ReDim mOreFreqPhiH(0 To nrDiv - 1)
        ReDim mOreFreqPhiC(0 To nrDiv - 1)


        ' Monthly counts are cleared on each call, while the yearly arrays are reallocated above
        ' with nrDiv slots.
        Array.Clear(mOrexMeseFreqPhiH, 0, mOrexMeseFreqPhiH.Length)
        Array.Clear(mOrexMeseFreqPhiC, 0, mOrexMeseFreqPhiC.Length)
        ReDim PhiH(0 To 8760)
        ReDim PhiC(0 To 8760)
        ' The hour counter starts 24 below the value DataToOra gives for dtIni and advances once
        ' per hour; Mod 8760 + 1 folds it into 1 to 8760, so a period crossing the year end wraps
        ' to its start.
        OraFin = AnitUtil.DataToOra(dtIni) - 24
        dt = dtIni
        While dt <= dtFin
            For j = 1 To 24
                Dim indice As Integer = OraFin Mod 8760 + 1
                If PhiDel(indice) > 0 Then
                    ' PhiH starts at zero on each call, so this is the hour's delivered power
                    ' unless a period longer than a year visits the same index twice, in which
                    ' case the values add up.
                    PhiH(indice) += PhiDel(indice)
                    If PhiPnH.ValDef > 0 Then
                        ' Example: nrDiv = 10, delivered 5000 W, nominal 10000 W. The yearly class
                        ' is Fix(10 * 0.5) = 5 (50 to 60%) and the monthly class is Fix(4 * 0.5)
                        ' = 2 (50 to 75%). Full power is clamped to the last class, 9 and 3.
                        Dim k As Integer = Min(Fix(nrDiv * PhiH(indice) / PhiPnH.ValDef), nrDiv - 1)
                        Dim k1 As Integer = Min(Fix(4 * PhiH(indice) / PhiPnH.ValDef), 3)
                        mOreFreqPhiH(k) += 1
                        ' The month comes from the date being walked, not from the hour index.
                        mOrexMeseFreqPhiH(dt.Month - 1, k1) += 1
                    End If
                ElseIf PhiDel(indice) < 0 Then
                    PhiC(indice) += PhiDel(indice)
                    ' Cooling classes need a negative nominal cooling power; otherwise the hour is
                    ' left out of the histograms.
                    If PhiPnC.ValDef < 0 Then
                        Dim k As Integer = Min(Fix(nrDiv * PhiC(indice) / PhiPnC.ValDef), nrDiv - 1)
                        Dim k1 As Integer = Min(Fix(4 * PhiC(indice) / PhiPnC.ValDef), 3)
                        mOreFreqPhiC(k) += 1
                        mOrexMeseFreqPhiC(dt.Month - 1, k1) += 1
                    End If
                End If
                OraFin += 1
            Next
            dt = dt.AddDays(1)
        End While
    End Sub

    'Inizializza i contatori per il calcolo della zona
    Public Sub InitSomme()
        mOreH = 0 : mOreC = 0
        mQHnd = 0 : mQCnd = 0
        mPhiCndMax = 0 : mPhiHndMax = 0
        ' Surface temperatures are reallocated for mNsup surfaces, so CalcNmat (through InitCalc)
        ' must have run first.
        ReDim mThetaSupI(0 To mNsup - 1, 0 To 8760)
    End Sub


    ''' <summary>
    ''' Runs the hours oraIni + 1 to oraFin after a 744-hour warm-up taken across the year end. For
    ''' oraIni = 100 it steps hours 8117 to 8760, copies hour 8760 to slot 0, then steps hours 1 to
    ''' 100; with oraIni = 0 only hours 8017 to 8760 run. An oraIni above 744 leaves the first loop
    ''' empty and warms up with all of hours 1 to oraIni. InitApporti and InitCalc must have run
    ''' before.
    ''' </summary>
    Public Sub Calcola(ByVal oraIni As Integer, ByVal oraFin As Integer)
        Dim i As Integer, nDay As Integer, GGn As Byte, SpControl As Byte
        InitSomme()
        For i = oraIni - 744 + 8760 + 1 To 8760
            CalcPasso(i)
        Next
        ' The first warm-up hour at the start of the year continues from the end of the year, as
        ' in ChiudiCiclo.
        mThetaA(0) = mThetaA(8760)
        mThetaMr(0) = mThetaMr(8760)
        For i = 1 To oraIni
            CalcPasso(i)
        Next
        ' The main loop counts days of 24 stepped hours in which any hour needed heating or
        ' cooling.
        mGiorniC = 0 : mGiorniH = 0
        mOreC = 0 : mOreH = 0
        For i = oraIni + 1 To oraFin
            nDay += 1
            CalcPasso(i)
            Dim somme As Byte() = CalcSomme(i)
            GGn += somme(0) 'Giorni in cui si è avuto bisogno di riscaldamento
            SpControl += somme(1) 'Giorni in cui si è avuto bisogno di raffrescamento
            ' A day closes after every 24 stepped hours counted from oraIni + 1, so days match
            ' calendar days only when oraIni is a multiple of 24.
            If nDay = 24 Then
                If GGn > 0 Then mGiorniH += 1
                If SpControl > 0 Then mGiorniC += 1
                GGn = 0 : SpControl = 0 : nDay = 0
            End If
            ' Inner face temperatures are stored only for main hours; warm-up hours keep the zeros
            ' from InitSomme.
            CalcThetaSupI(i)
        Next
        ' CalcOreAttiv recounts hours and days over the whole array 1 to 8760, replacing the
        ' counts gathered in the loop, while the energies and peaks from CalcSomme stay.
        CalcOreAttiv()
        CalcBilancioMese()

    End Sub

    ''' <summary>
    ''' Copies the inner face temperatures of the last solve into column Index, one row per surface
    ''' in node order.
    ''' </summary>
    Public Sub CalcThetaSupI(ByVal Index As Integer)
        Dim i As Integer, appo() As Double
        appo = TemperSupInt()
        For i = 0 To mNsup - 1
            mThetaSupI(i, Index) = appo(i)
        Next
    End Sub

    ''' <summary>
    ''' Counts hours with delivered heating (PhiDel &gt; 0) or cooling (&lt; 0) over hours 1 to 8760
    ''' in blocks of 24; a day counts once if any of its hours is active. It covers the whole array,
    ''' including hours outside the simulated range.
    ''' </summary>
    Private Sub CalcOreAttiv()
        Dim nG As Integer, i As Integer, j As Integer
        Dim bAtt, bAttC As Boolean
        mOreH = 0 : mGiorniH = 0
        mOreC = 0 : mGiorniC = 0
        For j = 1 To 365
            bAtt = False : bAttC = False
            For i = 1 To 24
                nG += 1
                If mPhiDel(nG) > 0 Then
                    mOreH += 1
                    bAtt = True
                ElseIf mPhiDel(nG) < 0 Then
                    mOreC += 1
                    bAttC = True
                End If
            Next
            ' Convert.ToByte turns True into 1 and False into 0.
            mGiorniH += Convert.ToByte(bAtt)
            mGiorniC += Convert.ToByte(bAttC)
        Next
    End Sub

    Private mOreH As Integer
    Public ReadOnly Property OreH() As Integer
        Get
            Return mOreH
        End Get
    End Property
    Private mOreC As Integer
    Public ReadOnly Property OreC() As Integer
        Get
            Return mOreC
        End Get
    End Property
    Private mGiorniH As Integer
    Public ReadOnly Property GiorniH() As Integer
        Get
            Return mGiorniH
        End Get
    End Property
    Private mGiorniC As Integer
    Public ReadOnly Property GiorniC() As Integer
        Get
            Return mGiorniC
        End Get
    End Property

    ''' <summary>
    ''' One hourly step with a thermostat. It first solves with no plant power; if the free-running
    ''' operative temperature lies within ThetaSetH to ThetaSetC, the hour is stored as is.
    ''' Otherwise it solves with a test power, finds the power that reaches the set point by linear
    ''' interpolation, limits it to PhiPnC to PhiPnH and solves a third time with the power actually
    ''' delivered. mTheta0 carries the node temperatures from hour to hour, so hours must be stepped
    ''' in order.
    ''' </summary>
    Public Sub CalcPasso(ByVal i As Integer)
        Dim j As Integer, nG As Integer
        Dim ven() As Double, bShut As Byte
        Dim Ta, ThetaOpMean As Double
        nG = Fix(i / 24) + 1
        If i - 24 * (nG - 1) = 0 And i > 0 Then nG -= 1
        ' bShut is 1 in hours with no solar gain through windows; it picks mMat1 and the window
        ' conductance Hpl(1), otherwise mMat0 and Hpl(0).
        bShut = Convert.ToByte(mPhiSolW(i) = 0)
        ven = CalcVent(i, 0)
        ' First solve: plant off, ventilation supply temperatures taken for zero plant power.
        CalcTheta(i, 0, ven(0), ven(1), bShut)
        Ta = TemperMediaRad()
        ' Operative temperature as the plain mean of air and mean radiant temperature, the same
        ' rule ThetaOp uses.
        ThetaOpMean = 0.5 * (mTheta(0) + Ta)
        If ThetaOpMean >= ThetaSetH(i) And ThetaOpMean <= ThetaSetC(i) Then
            mThetaMr(i) = Ta
            mThetaA(i) = mTheta(0)
            mPhiDel(i) = 0
            mPhiNd(i) = 0
        Else
            Dim PhiMn, Theta0 As Double
            ' Below the heating set point the heating power and set point are used, otherwise the
            ' cooling ones.
            If ThetaOpMean < ThetaSetH(i) Then
                PhiMn = PhiPnH(i)
                Theta0 = ThetaSetH(i)
            Else
                PhiMn = PhiPnC(i)
                Theta0 = ThetaSetC(i)
            End If
            ' Ventilation is recomputed with the test power, since an adjacent space held at a set
            ' point depends on its sign.
            ven = CalcVent(i, PhiMn)
            ' With no plant power available, a large test power of ±1000000 W still gives a
            ' measurable response for the interpolation.
            If PhiMn = 0 Then PhiMn = If(ThetaOpMean < ThetaSetH(i), 1000000, -1000000)
            CalcTheta(i, PhiMn, ven(0), ven(1), bShut)
            Ta = TemperMediaRad()
            Dim ThetaOp As Double = 0.5 * (mTheta(0) + Ta)
            If ThetaOp <> ThetaOpMean Then
                ' The network is linear in the plant power, so the needed power scales with the
                ' temperature shift. Example: free-running 16, set point 20, test power 10000 W
                ' raises the operative temperature to 24, so the need is 10000 × (20 - 16) / (24 -
                ' 16) = 5000 W. If the test power changes nothing, the test power itself stays as
                ' the need.
                PhiMn = PhiMn * (Theta0 - ThetaOpMean) / (ThetaOp - ThetaOpMean)
            End If
            ' mPhiNd keeps the unlimited need even when the plant cannot deliver it.
            mPhiNd(i) = PhiMn
            ' Inside the plant range the need is delivered as is; the bounds are strict, so a need
            ' equal to a limit goes to the other branch, which gives the same value.
            If PhiMn > PhiPnC(i) And PhiMn < PhiPnH(i) Then
                ven = CalcVent(i, PhiMn)
                CalcTheta(i, PhiMn, ven(0), ven(1), bShut)
                mThetaA(i) = mTheta(0)
                mThetaMr(i) = TemperMediaRad()
                mPhiDel(i) = PhiMn
            Else
                ' Takes the limit on the need's side: a need at or below PhiPnC gets PhiPnC,
                ' anything else PhiPnH. With zero heating power and a positive need, PhiDel
                ' becomes 0 while PhiNd still records the need.
                PhiMn = If(PhiMn <= PhiPnC(i), PhiPnC(i), PhiPnH(i))
                ven = CalcVent(i, PhiMn)
                CalcTheta(i, PhiMn, ven(0), ven(1), bShut)
                mThetaA(i) = mTheta(0)
                mThetaMr(i) = TemperMediaRad()
                mPhiDel(i) = PhiMn

            End If
        End If
        ' Ventilation loss against the stored operative temperature, Σ H × ThetaOp - Σ H ×
        ' Tsupply, with the coefficients of the last CalcVent call.
        mPhiVe(i) = ven(0) * Me.ThetaOp(i) - ven(1)
        ' Transmission is the residual of the balance: need minus ventilation loss plus window
        ' solar and internal gains.
        mPhiTr(i) = mPhiNd(i) - mPhiVe(i) + mPhiSolW(i) + AppInt(i)
        ' Saves the node temperatures as the previous state that the storage terms of the next
        ' CalcTheta use.
        For j = 0 To mNmat
            mTheta0(j) = mTheta(j)
        Next
    End Sub

    Public Sub InitApporti()
        ' Prepares the hourly inputs that do not depend on the zone temperature: window and opaque
        ' solar gains, internal gain values and the outdoor ventilation coefficient.
        CalcPhiSol()
        AppInt.CalcVal()
        CalcHve()
    End Sub

    'Calcola il coefficiente per apporti esterni verso l'esterno
    Private Sub CalcHve()
        For i As Integer = 0 To 8760
            ' Sums, hour by hour, only the entries fed from outdoors (TipoThetaSup 0); entries fed
            ' from fixed or adjacent temperatures are left out of mHve.
            mHve(i) = Me.Ventilazione.Where(Function(ve) ve.TipoThetaSup = 0).Sum(Function(ve) ve(i))
        Next
    End Sub


    ''' <summary>
    ''' Returns {Σ H, Σ H × Tsupply} over all ventilation entries for the hour. CalcTheta adds the
    ''' first to the air-node diagonal and the second to the air-node right-hand side, so each entry
    ''' pulls the air toward its supply temperature. PhiHCld is passed to TzonaConf so that an
    ''' adjacent space held at its set point follows the heating or cooling case.
    ''' </summary>
    Private Function CalcVent(ByVal Index As Integer, ByVal PhiHCld As Double) As Double()
        Dim Ven As Double, ThetaVen As Double, Ts As Double
        For Each vent In Ventilazione
            Ven += vent(Index)
            Select Case vent.TipoThetaSup
                Case 0
                    ThetaVen += vent(Index) * Prog.climaOra.TeOra(Index)
                Case -1
                    ThetaVen += vent(Index) * vent.ThetaSup
                Case Else
                    ' TipoThetaSup counts from 1, so entry k reads struttInt at position k - 1.
                    Dim stru As ClsStrutt = struttInt(vent.TipoThetaSup - 1)
                    Ts = TzonaConf(stru, Index, PhiHCld)
                    ThetaVen += vent(Index) * Ts
            End Select
        Next
        Return {Ven, ThetaVen}
    End Function

    ''' <summary>
    ''' Adds the hour's delivered power to the heating or cooling energy (W over one hour gives Wh),
    ''' tracks the peak heating power and the most negative cooling power, and returns flags
    ''' {heating, cooling} for the day counter in Calcola. An hour with zero power adds nothing and
    ''' sets no flag.
    ''' </summary>
    Public Function CalcSomme(ByVal Index As Integer) As Byte()
        Dim out As Byte()
        If mPhiDel(Index) < 0 Then
            mQCnd -= mPhiDel(Index)
        Else
            mQHnd += mPhiDel(Index)
        End If
        out = {0, 0}
        If mPhiDel(Index) > 0 Then
            If mPhiHndMax < mPhiDel(Index) Then mPhiHndMax = mPhiDel(Index)
            out(0) = 1 : mOreH += 1
        ElseIf mPhiDel(Index) < 0 Then
            ' Cooling power is negative, so its peak is the smallest value and mPhiCndMax stays at
            ' or below zero.
            If mPhiCndMax > mPhiDel(Index) Then mPhiCndMax = mPhiDel(Index)
            out(1) = 1 : mOreC += 1
        End If
        Return out
    End Function

    Public Sub InitCalc(ByVal oraIni As Integer)
        ' Must run after CalcHue, because CalcHtr reads mHue, and before Calcola. Any change to
        ' the structures needs a new call, since every node index depends on the counts made here.
        CalcHtr() : CalcNmat() : ScriviMat()
        InitTheta(oraIni)
    End Sub

    ''' <summary>
    ''' Collects the inner face temperature of each surface in node order: for a wall block the
    ''' index moves by Nd to the block's last node, for a window by 2 to its inner pane. The walk
    ''' must visit elements in the same order and with the same inclusion tests as CalcNmat and the
    ''' matrix writers, or temperatures land on the wrong surface.
    ''' </summary>
    Private Function TemperSupInt() As Double()
        Dim i As Integer, iInd As Integer, iMat As Integer
        Dim theta(mNsup) As Double
        For Each p1 In struttEst.pareti
            For i = 0 To 8
                If p1.AreeOrient(i) > 0 Then
                    ' The array grows one slot per surface, so its final length is the number of
                    ' surfaces found.
                    ReDim Preserve theta(iInd)
                    iMat += p1.Nd
                    theta(iInd) = mTheta(iMat)
                    iInd += 1
                End If
            Next
        Next
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                ReDim Preserve theta(iInd)
                iMat += p1.Nd
                theta(iInd) = mTheta(iMat)
                iInd += 1
            Next
        Next

        For Each pint In divInt.pareti
            ReDim Preserve theta(iInd)
            iMat += pint.Nd
            theta(iInd) = mTheta(iMat)
            iInd += 1
        Next

        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                ReDim Preserve theta(iInd)
                iMat += pavT.Nd
                theta(iInd) = mTheta(iMat)
                iInd += 1
            End If
        End If

        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                ReDim Preserve theta(iInd)
                iMat += pavT.Nd
                theta(iInd) = mTheta(iMat)
                iInd += 1
            End If
        End If


        For Each f1 In struttEst.finestre
            For i = 0 To 8
                If f1.Nr(i) > 0 Then
                    ReDim Preserve theta(iInd)
                    iMat += 2
                    theta(iInd) = mTheta(iMat)  'superficie filtrante (superficie del vetro)
                    iInd += 1
                End If
            Next
        Next
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                ReDim Preserve theta(iInd)
                iMat += 2
                theta(iInd) = mTheta(iMat)  'superficie filtrante (superficie del vetro)
                iInd += 1
            Next
        Next
        Return theta
    End Function

    'Calcola la temperatura media radiante 
    Private Function TemperMediaRad() As Double
        Dim Sum As Double, j As Integer
        ' Returns 0 while mAtot is 0, that is before ScriviMatAi has run or for a zone with no
        ' surfaces; otherwise each inner face is weighted by its area (oriented area, Area × Nr or
        ' AreaTot) over mAtot.
        If mAtot = 0 Then Return 0
        j = 0
        For Each p1 In struttEst.pareti
            Dim i As Integer
            For i = 0 To 8
                If p1.AreeOrient(i) > 0 Then
                    j += p1.Nd
                    Sum += p1.AreeOrient(i) * mTheta(j)
                End If
            Next
        Next
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                j += p1.Nd
                Sum += p1.Area * mTheta(j)
            Next
        Next

        For Each p1 In divInt.pareti
            j += p1.Nd
            Sum += p1.Area * mTheta(j)
        Next

        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                j += pavT.Nd
                Sum += pavT.Area * mTheta(j)
            End If
        End If

        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                j += pavT.Nd
                Sum += pavT.Area * mTheta(j)
            End If
        End If


        For Each f1 In struttEst.finestre
            For i = 0 To 8
                If f1.Nr(i) > 0 Then
                    j += 2
                    'superficie filtrante (superficie del vetro)
                    Sum += f1.Area * f1.Nr(i) * mTheta(j)
                End If
            Next

        Next

        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                j += 2
                Sum += f1.AreaTot * mTheta(j)
            Next
        Next
        Return Sum / mAtot
    End Function

    ''' <summary>
    ''' Resets the node arrays and picks one start temperature for all nodes. When the plant has no
    ''' power range, or the outdoor temperature lies between the set points, the zone starts at the
    ''' outdoor value; otherwise at the set point if the plant can act in that direction, else at
    ''' the outdoor value. Example: outdoor 5, ThetaSetH 20, PhiPnH 8000 gives 20 for every node.
    ''' </summary>
    Private Sub InitTheta(ByVal oraIni As Integer)
        Dim i As Integer

        ReDim mTheta(0 To mNmat)
        ReDim mTheta0(0 To mNmat)

        'Cerca se siamo nel caso di free-running:
        If PhiPnH(oraIni) - PhiPnC(oraIni) = 0 Or (Prog.climaOra.TeOra(oraIni) > ThetaSetH(oraIni) And Prog.climaOra.TeOra(oraIni) < ThetaSetC(oraIni)) Then
            'caso di free-running
            mThetaA(0) = Prog.climaOra.TeOra(oraIni)
        Else
            'Caso di termostato. 
            'Riscaldamento
            If Prog.climaOra.TeOra(oraIni) <= ThetaSetH(oraIni) Then
                'Verifica se PhiPnH > 0
                If PhiPnH(oraIni) > 0 Then
                    mThetaA(0) = ThetaSetH(oraIni) 'Si sa che siamo in riscaldamento
                Else
                    mThetaA(0) = Prog.climaOra.TeOra(oraIni)
                End If
            End If
            'raffrescamento
            If Prog.climaOra.TeOra(oraIni) >= ThetaSetC(oraIni) Then
                'Verifica se PhiPnC < 0
                If PhiPnC(oraIni) < 0 Then
                    mThetaA(0) = ThetaSetC(oraIni) 'Si sa che siamo in raffrescamento
                Else
                    mThetaA(0) = Prog.climaOra.TeOra(oraIni)
                End If
            End If
        End If
        ' Every node, air included, starts at the same temperature as the previous state of the
        ' first step.
        For i = 0 To mNmat : mTheta0(i) = mThetaA(0) : Next
        mThetaMr(0) = mThetaA(0)
        ' 1000 marks an adjacent space as not fixed, so TzonaConf computes its temperature each
        ' hour instead of returning ThetaE.
        For Each stru In struttInt
            stru.ThetaE = 1000
        Next
    End Sub

    'Metodo di eliminazione di Gauss
    Protected Sub RisolviSL(ByRef TN() As Double, ByVal bShut As Byte)
        'Risolve un sistema lineare di ordine n col metodo di eliminazione di Gauss
        Dim val, a As Double, i, j, k As Integer
        ' Works on a copy of the chosen matrix so that the stored matrices stay intact for the
        ' next hour; only the right-hand side TN changes in place. Elimination has no pivoting, so
        ' every diagonal reached must be non-zero. Rows whose entry below the pivot is already
        ' zero are skipped, which keeps the cost low for a mostly banded matrix.
        Dim TX(0 To mNmat, 0 To mNmat) As Double
        'riduce a 0
        If bShut = 1 Then
            For i = 0 To mNmat
                For j = 0 To mNmat
                    TX(i, j) = mMat1(i, j)
                Next
            Next
        Else
            For i = 0 To mNmat
                For j = 0 To mNmat
                    TX(i, j) = mMat0(i, j)
                Next
            Next
        End If
        For i = 0 To mNmat - 1
            For j = i + 1 To mNmat
                If TX(j, i) <> 0 Then
                    a = TX(j, i) / TX(i, i)
                    For k = i To mNmat
                        TX(j, k) = TX(j, k) - TX(i, k) * a
                    Next
                    TN(j) -= TN(i) * a
                End If
            Next
        Next
        'Sostituzione all'indietro
        For i = mNmat To 0 Step -1
            val = 0
            For k = i + 1 To mNmat
                val += TX(i, k) * mTheta(k)
            Next
            ' Back substitution writes the solution straight into mTheta, the current node
            ' temperatures.
            mTheta(i) = (TN(i) - val) / TX(i, i)
        Next
    End Sub

    ''' <summary>
    ''' For every hour 0 to 8760 with some sun, computes the gain through exterior windows
    ''' (mPhiSolW) and the share absorbed by opaque walls that reaches the room (mPhiSolOp).
    ''' mPhiSolOp feeds only the monthly balance and PhiSolTot; the node model applies wall
    ''' radiation on the outer face nodes in CalcTheta instead. Orientation index 0 is horizontal
    ''' and unshaded; indices 1 to 8 are vertical, each with its own shading.
    ''' </summary>
    Private Sub CalcPhiSol()
        Dim sh, W As Double
        Dim gSh As Double = 0.9
        For t = 0 To 8760
            mPhiSolW(t) = 0 : mPhiSolOp(t) = 0

            If Prog.climaOra.RadDirHora(t) + Prog.climaOra.RadDiffHora(t) > 0 Then
                Dim ogg1 As Date = AnitUtil.OraToData(t)
                Dim giornoAnno As Integer = ogg1.DayOfYear
                Dim oraGiorno As Integer = ogg1.Hour
                Dim Sole() As Double = Prog.climaOra.PosSole(giornoAnno, oraGiorno)
                ' Reference radiation: half the diffuse plus half the ground-reflected global
                ' radiation; only the part above it is reduced by shading.
                Dim radRif As Double = 0.5 * Prog.climaOra.RadDiffHora(t) + 0.5 * Prog.climaOra.Albedo * (Prog.climaOra.RadDirHora(t) + Prog.climaOra.RadDiffHora(t))
                For Each finestra In struttEst.finestre
                    For i = 0 To 8
                        If finestra.Nr(i) > 0 Then
                            Dim Rad, gn As Double
                            ' Window g value with hysteresis: below 200 the unshaded value, above
                            ' 300 the shaded value, in between the unshaded value while radiation
                            ' rises against the previous hour and the shaded one while it falls.
                            If Prog.climaOra.RadOraOrient(t, i) < 200 Then
                                gn = finestra.Trasp.Ggln
                            ElseIf Prog.climaOra.RadOraOrient(t, i) > 300 Then
                                gn = finestra.GglSh
                            ElseIf Prog.climaOra.RadOraOrient(t, i) > Prog.climaOra.RadOraOrient(t - 1, i) Then
                                gn = finestra.Trasp.Ggln
                            Else
                                gn = finestra.GglSh
                            End If

                            If i = 0 Then
                                W = Prog.climaOra.AngSole(Sole(0), Sole(1), 0, 0)
                                gSh = 0.9
                                ' Horizontal windows use a fixed factor 0.9 and no shading object.
                                mPhiSolW(t) += gSh * gn * Prog.climaOra.RadOraOrient(t, 0) * finestra.Area * finestra.Nr(0) * (1 - finestra.Ff)
                            Else
                                sh = finestra.OmbreOra(i).FshDir(giornoAnno, oraGiorno, 1, 1, 1)
                                If sh < 0 Then sh = 0
                                ' Example: 400 on the façade, radRif 100 and shading 0.5 give Rad
                                ' = 150, so Rad + radRif = 250 enters the gain.
                                Rad = (Prog.climaOra.RadOraOrient(t, i) - radRif) * sh
                                If Rad < 0 Then Rad = 0

                                ' With BfWuni = 1 the factor comes from Fw with the sun's angle on
                                ' this vertical azimuth: index 1 gives 0, 3 gives -π/2, 5 gives π,
                                ' 7 gives π/2. Otherwise gSh keeps the last value set in this
                                ' loop: 0.9 at the start or after a horizontal window, or the last
                                ' Fw result.
                                If Prog.edif.BfWuni = 1 Then
                                    Dim phi, theta As Double
                                    If i < 5 Then
                                        phi = -(i - 1) * PI / 4
                                    Else
                                        phi = (9 - i) * PI / 4
                                    End If
                                    theta = PI / 2
                                    W = Prog.climaOra.AngSole(Sole(0), Sole(1), phi, theta)
                                    gSh = finestra.Fw(radRif, Rad, W)
                                End If
                                mPhiSolW(t) += gSh * gn * (Rad + radRif) * finestra.Area * finestra.Nr(i) * (1 - finestra.Ff)
                            End If
                        End If
                    Next
                Next

                For Each p In struttEst.pareti
                    For i = 0 To 8
                        If p.AreeOrient(i) > 0 Then
                            If i = 0 Then
                                ' Opaque gain per oriented area: absorptance × outer surface
                                ' resistance × U × incident radiation.
                                mPhiSolOp(t) += p.SupEst.Alpha * p.Rse * p.U * Prog.climaOra.RadOraOrient(t, i) * p.AreeOrient(0)
                            Else
                                sh = p.ombreOra(i).FshDir(giornoAnno, oraGiorno, 1, 1, 1)
                                If sh < 0 Then sh = 0
                                mPhiSolOp(t) += p.SupEst.Alpha * p.Rse * p.U * p.AreeOrient(i) *
                                    ((Prog.climaOra.RadOraOrient(t, i) - radRif) * p.ombreOra(i).FshDir(giornoAnno, oraGiorno, 1, 1, 1) + radRif)
                            End If
                        End If
                    Next
                Next
            End If
        Next
    End Sub

    'Restituisce la temperatura dei locali confinanti
    'In un secondo tempo andranno calcolati nel caso di riscaldamento o raffrescamento con emissivtà maggiore di 1
    Private Function TzonaConf(ByRef stru As ClsStrutt, ByVal IndT As Integer, ByVal Phi As Double) As Double
        ' Temperature of the space beyond an internal structure. A ThetaE other than 1000 is a
        ' fixed value. Otherwise it lies between the zone's previous-hour operative temperature
        ' and the outdoor temperature by BtrVe: zone 20, outdoor 0, BtrVe 0.4 gives 12, and that
        ' space's gains add PhiGn / HuTot. If the space is heated (Brisc = 1) in a heating hour or
        ' cooled (Braffr = 1) in a cooling hour, the zone's set point is used. Reading hour IndT -
        ' 1 is why slot 0 must be filled before hour 1.
        If stru.ThetaE <> 1000 Then Return stru.ThetaE

        Dim Ts As Double
        Ts = ThetaOp(IndT - 1) - stru.BtrVe(IndT) * (ThetaOp(IndT - 1) - Prog.climaOra.TeOra(IndT))
        'Apporti gratutiti interni alla struttura   
        If stru.HuTot(IndT) > 0 Then Ts += stru.PhiGn(IndT) / stru.HuTot(IndT)
        If stru.Brisc = 1 And Phi > 0 Then Ts = ThetaSetH(IndT)
        If stru.Braffr = 1 And Phi < 0 Then Ts = ThetaSetC(IndT)

        Return Ts
    End Function

    ''' <summary>
    ''' Builds the right-hand side of the node equations for hour indT and solves them into mTheta.
    ''' Each node gets its storage term mTheta0 × capacity / mDeltaT. Internal gains and window
    ''' solar split into convective shares (alfac 0.4, alfar 0.1) for the air node and the rest per
    ''' m² over all inner faces; plant power splits the same way with fcH or fcC. Outer faces get
    ''' outdoor, ground, crawl-space or adjacent temperatures through their film coefficients,
    ''' filled in three passes in the matrix writers' element order.
    ''' </summary>
    Private Sub CalcTheta(ByVal indT As Integer, ByVal PhiHCld As Double, ByVal Hve As Double, ByVal PhiVe As Double, ByVal bShut As Byte)
        Dim alfac As Double = 0.4, alfar As Double = 0.1
        Dim nGiorno, nOra As Integer
        nGiorno = Fix(indT / 24) + 1
        nOra = indT - 24 * (nGiorno - 1)
        ' Day and hour of day from the hour index, with hours running 1 to 24: indT = 48 gives day
        ' 2, hour 24, and indT = 25 gives day 2, hour 1.
        If nOra = 0 And indT > 0 Then nGiorno -= 1 : nOra = 24

        Dim nMese As Integer = 1
        Dim nGiorniCum As Integer = AnitUtil.GiorniMese(1)
        ' Month found by adding month lengths until they reach the day; used for the monthly
        ' ground and crawl-space temperatures.
        While nGiorniCum < nGiorno
            nMese += 1
            nGiorniCum += AnitUtil.GiorniMese(nMese)
        End While

        Dim PhiNd() As Double
        Dim nDati As Integer, i, j As Integer
        ReDim PhiNd(0 To mNmat)
        ' Theta_o e Theta_i contribuiscono alle equazioni
        If bShut = 1 Then mMat1(0, 0) = mMat00 + Hve Else mMat0(0, 0) = mMat00 + Hve
        ' Air node: air storage, ventilation supply, thermal bridges to outdoors (mHtrTb × Te) and
        ' the convective shares of the gains.
        PhiNd(0) = mTheta0(0) * mAreaN * ChiA / mDeltaT + PhiVe + mHtrTb * Prog.climaOra.TeOra(indT) + alfac * AppInt(indT) + alfar * mPhiSolW(indT)
        If PhiHCld < 0 Then
            PhiNd(0) += mfcC * PhiHCld
        Else
            PhiNd(0) += mfcH * PhiHCld
        End If
        ' Pareti perimetrali
        For Each p1 In struttEst.pareti
            For i = 0 To 8
                If p1.AreeOrient(i) > 0 Then
                    ' First pass: nDati moves by Nd to the last node of each block, the inner
                    ' face, whose equation is per m²; hence the division by mAtot.
                    nDati += p1.Nd
                    PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(p1.Nd - 1) / mDeltaT + ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                    If PhiHCld < 0 Then
                        PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                    Else
                        PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                    End If
                End If
            Next
        Next
        'Qui andremo a porre per ogni struttura interna
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                nDati += p1.Nd
                PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(p1.Nd - 1) / mDeltaT + ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                If PhiHCld < 0 Then
                    PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                Else
                    PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                End If
            Next
        Next
        ' Pareti interne
        For Each p1 In divInt.pareti
            nDati += p1.Nd
            PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(p1.Nd - 1) / mDeltaT + ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
            If PhiHCld < 0 Then
                PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
            Else
                PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
            End If
        Next
        ' Terra
        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                nDati += pavT.Nd
                PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(pavT.Nd - 1) / mDeltaT + ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                If PhiHCld < 0 Then
                    PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                Else
                    PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                End If
            End If
        End If
        'vuoto sanitario
        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                nDati += pavT.Nd
                PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(pavT.Nd - 1) / mDeltaT + ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                If PhiHCld < 0 Then
                    PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                Else
                    PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                End If
            End If
        End If
        'Finestre
        For Each f1 In struttEst.finestre
            For i = 0 To 8
                If f1.Nr(i) > 0 Then
                    ' A window block has two nodes; moving by 2 lands on the inner pane, which has
                    ' no storage term.
                    nDati += 2
                    PhiNd(nDati) = ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                    If PhiHCld < 0 Then
                        PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                    Else
                        PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                    End If
                End If
            Next

        Next
        'Qui andremo a porre per ogni struttura interna
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                nDati += 2
                PhiNd(nDati) = ((1 - alfac) * AppInt(indT) + (1 - alfar) * mPhiSolW(indT)) / mAtot
                If PhiHCld < 0 Then
                    PhiNd(nDati) += (1 - mfcC) * PhiHCld / mAtot
                Else
                    PhiNd(nDati) += (1 - mfcH) * PhiHCld / mAtot
                End If
            Next
        Next
        'Sistema procedtura di risoluzione della matrice 
        'nodi interni delle pareti
        nDati = 1
        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    For i = 1 To p1.Nd - 2
                        nDati += 1
                        PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(i) / mDeltaT
                    Next
                    nDati += 2
                End If
            Next
        Next
        'Qui andremo a porre per ogni struttura interna        
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                For i = 1 To p1.Nd - 2
                    nDati += 1
                    PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(i) / mDeltaT
                Next
                nDati += 2
            Next
        Next

        For Each p1 In divInt.pareti
            For i = 1 To p1.Nd - 2
                nDati += 1
                PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(i) / mDeltaT
            Next
            nDati += 2
        Next

        'terra
        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                For i = 1 To pavT.Nd - 2
                    nDati += 1
                    PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(i) / mDeltaT
                Next
                nDati += 2
            End If
        End If

        'vuoto sanitario
        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                For i = 1 To pavT.Nd - 2
                    nDati += 1
                    PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(i) / mDeltaT
                Next
                nDati += 2
            End If
        End If


        'inserimento della seconda parte dei vettori tn e H
        'Temperature esterne e finestre
        nDati = 1
        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    ' Outer face: storage plus (hce + hre) × outdoor temperature.
                    PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(0) / mDeltaT + (hce + hre) * Prog.climaOra.TeOra(indT)
                    ' mPhiSky is subtracted in full for Orient 0, by half for positive Orient, and
                    ' not at all for negative Orient.
                    If p1.Orient = 0 Then
                        PhiNd(nDati) -= mPhiSky
                    ElseIf p1.Orient > 0 Then
                        PhiNd(nDati) -= (mPhiSky / 2)
                    End If
                    ' Absorbed radiation with the same split as CalcPhiSol: the part above half
                    ' the diffuse is shaded, the rest is not.
                    PhiNd(nDati) += p1.SupEst.Alpha * ((Prog.climaOra.RadOraOrient(indT, j) - 0.5 * Prog.climaOra.RadDiffHora(indT)) * p1.ombreOra(j).FshDir(nGiorno, nOra, 1, 1, 1) + 0.5 * Prog.climaOra.RadDiffHora(indT))
                    nDati += p1.Nd
                End If
            Next
        Next
        'Qui andremo a porre per ogni struttura interna
        For Each stru As ClsStrutt In struttInt
            Dim Ts As Double
            Ts = TzonaConf(stru, indT, PhiHCld)
            For Each p1 In stru.pareti
                Dim key As Integer = p1.Orient
                Dim hci As Double
                Select Case key
                    Case -1 : hci = hciOb
                    Case 0 : hci = 5
                    Case Else : hci = hciV
                End Select
                ' The far face of an internal structure sees the adjacent space through the same
                ' hci + hri that ScriviMatSupE puts on its diagonal.
                PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(0) / mDeltaT + (hci + hri) * Ts
                nDati += p1.Nd
            Next
        Next

        For Each p1 In divInt.pareti
            ' Partitions get only storage on the far face, matching the matrix row, which has no
            ' film coefficient there.
            PhiNd(nDati) = mTheta0(nDati) * p1.Cpl(0) / mDeltaT
            nDati += p1.Nd
        Next

        'terra
        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                ' The ground side uses the month's ThetaV with the outdoor film coefficients.
                PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(0) / mDeltaT + (hce + hre) * terr.ThetaV(nMese)
                nDati += pavT.Nd
            End If
        End If

        'vuoto sanitario
        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                PhiNd(nDati) = mTheta0(nDati) * pavT.Cpl(0) / mDeltaT + (hce + hre) * vesp.ThetaV(nMese)
                nDati += pavT.Nd
            End If
        End If

        'Finestre
        For Each f1 In struttEst.finestre
            For i = 0 To 8
                If f1.Nr(i) > 0 Then
                    ' Outer pane: no storage, only the outdoor temperature minus the sky term, in
                    ' full for index 0 and by half otherwise.
                    PhiNd(nDati) = (hce + hre) * Prog.climaOra.TeOra(indT)
                    If i = 0 Then
                        PhiNd(nDati) -= mPhiSky
                    Else
                        PhiNd(nDati) -= (mPhiSky / 2)
                    End If
                    nDati += 2
                End If
            Next
        Next
        ' The outer pane of a window toward an adjacent space sees that space's temperature.
        For Each stru As ClsStrutt In struttInt
            Dim Ts As Double = TzonaConf(stru, indT, PhiHCld)
            For Each f1 In stru.finestre
                PhiNd(nDati) = (hce + hre) * Ts
                nDati += 2
            Next
        Next

        'ora tento di risolvere il sistema
        RisolviSL(PhiNd, bShut)

    End Sub

    Private mNsup As Integer
    Public ReadOnly Property Nsup() As Integer
        Get
            Return mNsup
        End Get
    End Property

    ''' <summary>
    ''' Counts nodes and surfaces, letting each element recompute its layer count with CalcNd. mNmat
    ''' is the highest node index, node 0 being the air, so the matrices are mNmat + 1 square.
    ''' Exterior walls add one block per orientation with area, windows two nodes per block. Every
    ''' routine that walks nodes must use the same order and tests, or the indices shift.
    ''' </summary>
    Private Sub CalcNmat()
        Dim n As Integer
        mNmat = 0 : mNsup = 0
        For Each p1 In struttEst.pareti
            p1.CalcNd()
            For n = 0 To 8
                If p1.AreeOrient(n) > 0 Then
                    mNmat += p1.Nd
                    mNsup += 1
                End If
            Next
        Next
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                p1.CalcNd()
                mNmat += p1.Nd
                mNsup += 1
            Next
        Next

        For Each p1 In divInt.pareti
            p1.CalcNd()
            mNmat += p1.Nd
            mNsup += 1
        Next

        If terr.Ls > 0 AndAlso terr.Pavimento.Area * terr.Pavimento.U > 0 Then
            terr.PavTerra.CalcNd()
            mNmat += terr.PavTerra.Nd
            mNsup += 1
        End If
        'vuoto sanitario
        If vesp.Ls > 0 AndAlso vesp.PavSosp.Area * vesp.PavSosp.U > 0 Then
            vesp.PavTerra.CalcNd()
            mNmat += vesp.PavTerra.Nd
            mNsup += 1
        End If

        For Each f1 In struttEst.finestre
            For n = 0 To 8
                If f1.Nr(n) > 0 Then mNmat += 2 : mNsup += 1
            Next
        Next
        ' A window of an inner structure is one pair of nodes whatever its counts, as ScriviMatAi
        ' and the other routines write it.
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                mNmat += 2 : mNsup += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes row 0, the air node, in W/K. The diagonal mMat00 holds the air storage, the
    ''' convective coefficient × area of every inner face and the thermal bridge total Σ length ×
    ''' Psi; the off-diagonals tie the air to each inner face node with -hc × area. It also sets
    ''' mAtot, the inner area every per-m² term divides by, so it must run first. Example: 100 m²
    ''' floor and one 30 m² vertical wall give 277.8 + 2.5 × 30 = 352.8 W/K before bridges.
    ''' </summary>
    Private Sub ScriviMatAi(ByVal bShut As Byte)
        mMat00 = ChiA * mAreaN / mDeltaT : mAtot = 0

        For Each p1 In struttEst.pareti
            Select Case p1.Orient
                Case -1 : mMat00 += hciOb * p1.Area
                Case 0 : mMat00 += 5 * p1.Area
                Case Else : mMat00 += hciV * p1.Area
            End Select
            mAtot += p1.Area
        Next

        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                Select Case p1.Orient
                    Case -1 : mMat00 += hciOb * p1.Area
                    Case 0 : mMat00 += 5 * p1.Area
                    Case Else : mMat00 += hciV * p1.Area
                End Select
                mAtot += p1.Area
            Next
        Next

        For Each p1 In divInt.pareti
            Select Case p1.Orient
                Case -1 : mMat00 += hciOb * p1.Area
                Case 0 : mMat00 += 5 * p1.Area
                Case Else : mMat00 += hciV * p1.Area
            End Select
            mAtot += p1.Area
        Next

        If terr.Ls > 0 Then
            Dim pavS = terr.PavTerra
            mMat00 += hciOb * pavS.Area
            mAtot += pavS.Area
        End If

        If vesp.Ls > 0 Then
            Dim pavS = vesp.PavTerra
            mMat00 += hciOb * pavS.Area
            mAtot += pavS.Area
        End If


        For Each f1 In struttEst.finestre
            ' The diagonal counts a window's full area over NrTot, while the off-diagonals below
            ' use the area per orientation, Area × Nr.
            mMat00 += hciV * f1.Area * f1.NrTot
            mAtot += f1.Area * f1.NrTot
        Next

        'Nel caso di finestre incorporate nella struttura
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                mMat00 += hciV * f1.Area * f1.NrTot
                mAtot += f1.Area * f1.NrTot
            Next
        Next

        'Componete relativa ai giunti
        mHtrTb = 0
        For Each p1 In struttEst.ponti
            mHtrTb += p1.LunghTot * p1.Psi
        Next

        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.ponti
                mHtrTb += p1.LunghTot * p1.Psi
            Next
        Next

        For Each p1 In terr.ponti
            mHtrTb += p1.LunghTot * p1.Psi
        Next

        For Each p1 In vesp.ponti
            mHtrTb += p1.LunghTot * p1.Psi
        Next

        mMat00 += mHtrTb


        Dim mMAt(,) As Double
        ' Arrays are reference types, so writing through mMAt fills mMat1 or mMat0 directly.
        If bShut = 1 Then mMAt = mMat1 Else mMAt = mMat0
        mMAt(0, 0) = mMat00

        Dim i = 0

        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    i += p1.Nd
                    Select Case p1.Orient
                        ' The literals -0.7, -5 and -2.5 equal hciOb, 5 and hciV; an exterior wall
                        ' uses the area of this orientation only.
                        Case -1 : mMAt(0, i) = -0.7 * p1.AreeOrient(j)
                        Case 0 : mMAt(0, i) = -5 * p1.AreeOrient(j)
                        Case Else : mMAt(0, i) = -2.5 * p1.AreeOrient(j)
                    End Select
                End If
            Next
        Next

        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                i += p1.Nd
                Select Case p1.Orient
                    Case -1 : mMAt(0, i) = -0.7 * p1.Area
                    Case 0 : mMAt(0, i) = -5 * p1.Area
                    Case Else : mMAt(0, i) = -2.5 * p1.Area
                End Select
            Next
        Next

        For Each p1 In divInt.pareti
            i += p1.Nd

            Select Case p1.Orient
                Case -1 : mMAt(0, i) = -0.7 * p1.Area
                Case 0 : mMAt(0, i) = -5 * p1.Area
                Case Else : mMAt(0, i) = -2.5 * p1.Area
            End Select

        Next

        'pavimento terra
        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.Area * pavT.U > 0 Then
                i += pavT.Nd
                mMAt(0, i) = -0.7 * pavT.Area
            End If
        End If

        'vuoto sanitario
        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.Area * pavT.U > 0 Then
                i += pavT.Nd
                mMAt(0, i) = -0.7 * pavT.Area
            End If
        End If


        For Each f1 In struttEst.finestre
            For j = 0 To 8
                If f1.Nr(j) > 0 Then i += 2 : mMAt(0, i) = -2.5 * f1.Area * f1.Nr(j)
            Next
        Next
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                ' A window of an internal structure is one block weighted by all its pieces,
                ' NrTot.
                i += 2 : mMAt(0, i) = -2.5 * f1.Area * f1.NrTot
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes the inner face rows, per m²: convection to the air (-hc in column 0, +hc on the
    ''' diagonal), storage, conduction to the layer node before, and radiation with every inner
    ''' face. The radiation loop adds hri × Ak / mAtot to the diagonal and subtracts it in column k
    ''' for every face k, itself included, so the self term cancels and, storage apart, each row
    ''' sums to zero. Example: faces of 10 and 30 m² give the first face a net 5.13 × 0.75 ≈ 3.85 on
    ''' the diagonal and -3.85 toward the other.
    ''' </summary>
    Private Sub ScriviMatSupI(ByVal bShut As Byte)
        Dim i, j As Integer
        Dim mMAt(,) As Double
        If bShut = 1 Then mMAt = mMat1 Else mMAt = mMat0
        i = 0
        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    i += p1.Nd
                    Select Case p1.Orient
                        ' The diagonal is assigned here, before the += terms below; the radiation
                        ' loop must come after this assignment or the self term would be lost.
                        Case -1 : mMAt(i, 0) = -0.7 : mMAt(i, i) = hciOb 'Inclinate verso l'esterno
                        Case 0 : mMAt(i, 0) = -5 : mMAt(i, i) = 5
                        Case Else : mMAt(i, 0) = -2.5 : mMAt(i, i) = hciV
                    End Select
                    ' Storage of the inner layer plus the conductance U(Nd - 2) to the layer node
                    ' before it.
                    mMAt(i, i) += (p1.Cpl(p1.Nd - 1) / mDeltaT + p1.U(p1.Nd - 2))
                    mMAt(i, i - 1) = -p1.U(p1.Nd - 2)
                    ' k retraces the node order from the start to reach every inner face, this one
                    ' included.
                    Dim k As Integer = 0
                    For Each p2 In struttEst.pareti
                        For z = 0 To 8
                            If p2.AreeOrient(z) > 0 Then
                                k += p2.Nd
                                mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                                mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                            End If
                        Next
                    Next
                    'Qui andremo a porre per ogni struttura interna
                    For Each stru As ClsStrutt In struttInt
                        For Each p2 In stru.pareti
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.Area / mAtot
                            mMAt(i, k) -= hri * p2.Area / mAtot
                        Next
                    Next
                    For Each p2 In divInt.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next

                    If terr.Ls > 0 Then
                        Dim pavT = terr.PavTerra
                        If pavT.U * pavT.Area > 0 Then
                            k += pavT.Nd
                            mMAt(i, i) += hri * pavT.Area / mAtot
                            mMAt(i, k) -= hri * pavT.Area / mAtot
                        End If
                    End If

                    If vesp.Ls > 0 Then
                        Dim pavT = vesp.PavTerra
                        If pavT.U * pavT.Area > 0 Then
                            k += pavT.Nd
                            mMAt(i, i) += hri * pavT.Area / mAtot
                            mMAt(i, k) -= hri * pavT.Area / mAtot
                        End If
                    End If


                    For Each f1 In struttEst.finestre
                        For z = 0 To 8
                            If f1.Nr(z) > 0 Then
                                k += 2
                                mMAt(i, i) += hri * f1.Area * f1.Nr(z) / mAtot
                                mMAt(i, k) -= hri * f1.Area * f1.Nr(z) / mAtot
                            End If
                        Next
                    Next
                    'Qui andremo a porre per ogni struttura interna
                    For Each stru As ClsStrutt In struttInt
                        For Each f2 In stru.finestre
                            k += 2
                            mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                            mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                        Next
                    Next
                End If
            Next
        Next

        'qui c'è un ciclo for each per le interne
        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                i += p1.Nd
                Select Case p1.Orient
                    Case -1 : mMAt(i, 0) = -0.7 : mMAt(i, i) = hciOb 'Inclinate verso l'esterno
                    Case 0 : mMAt(i, 0) = -5 : mMAt(i, i) = 5
                    Case Else : mMAt(i, 0) = -2.5 : mMAt(i, i) = hciV
                End Select
                mMAt(i, i) += (p1.Cpl(p1.Nd - 1) / mDeltaT + p1.U(p1.Nd - 2))
                mMAt(i, i - 1) = -p1.U(p1.Nd - 2)
                Dim k As Integer = 0
                For Each p2 In struttEst.pareti
                    For z = 0 To 8
                        If p2.AreeOrient(z) > 0 Then
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                            mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru2 As ClsStrutt In struttInt
                    For Each p2 In stru2.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next
                Next

                For Each p2 In divInt.pareti
                    k += p2.Nd
                    mMAt(i, i) += hri * p2.Area / mAtot
                    mMAt(i, k) -= hri * p2.Area / mAtot
                Next

                If terr.Ls > 0 Then
                    Dim pavT = terr.PavTerra
                    If pavT.U * pavT.Area > 0 Then
                        k += pavT.Nd
                        mMAt(i, i) += hri * pavT.Area / mAtot
                        mMAt(i, k) -= hri * pavT.Area / mAtot
                    End If
                End If

                If vesp.Ls > 0 Then
                    Dim pavT = vesp.PavTerra
                    If pavT.U * pavT.Area > 0 Then
                        k += pavT.Nd
                        mMAt(i, i) += hri * pavT.Area / mAtot
                        mMAt(i, k) -= hri * pavT.Area / mAtot
                    End If
                End If

                For Each f1 In struttEst.finestre
                    For z = 0 To 8
                        If f1.Nr(z) > 0 Then
                            k += 2
                            mMAt(i, i) += hri * f1.Area * f1.Nr(z) / mAtot
                            mMAt(i, k) -= hri * f1.Area * f1.Nr(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru3 As ClsStrutt In struttInt
                    For Each f2 In stru3.finestre
                        k += 2
                        mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                        mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                    Next
                Next
            Next
        Next

        'settare terra e vuoto sanitario superiore
        For Each p1 In divInt.pareti
            i += p1.Nd
            Select Case p1.Orient
                Case -1 : mMAt(i, 0) = -0.7 : mMAt(i, i) = hciOb 'Inclinate verso l'esterno
                Case 0 : mMAt(i, 0) = -5 : mMAt(i, i) = 5
                Case Else : mMAt(i, 0) = -2.5 : mMAt(i, i) = hciV
            End Select
            mMAt(i, i) += (p1.Cpl(p1.Nd - 1) / mDeltaT + p1.U(p1.Nd - 2))
            mMAt(i, i - 1) = -p1.U(p1.Nd - 2)
            Dim k As Integer = 0
            For Each p2 In struttEst.pareti
                For z = 0 To 8
                    If p2.AreeOrient(z) > 0 Then
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                        mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                    End If
                Next
            Next
            'Qui andremo a porre per ogni struttura interna
            For Each stru As ClsStrutt In struttInt
                For Each p2 In stru.pareti
                    k += p2.Nd
                    mMAt(i, i) += hri * p2.Area / mAtot
                    mMAt(i, k) -= hri * p2.Area / mAtot
                Next
            Next

            For Each p2 In divInt.pareti
                k += p2.Nd
                mMAt(i, i) += hri * p2.Area / mAtot
                mMAt(i, k) -= hri * p2.Area / mAtot
            Next

            If terr.Ls > 0 Then
                Dim pavT = terr.PavTerra
                If pavT.U * pavT.Area > 0 Then
                    k += pavT.Nd
                    mMAt(i, i) += hri * pavT.Area / mAtot
                    mMAt(i, k) -= hri * pavT.Area / mAtot
                End If
            End If

            If vesp.Ls > 0 Then
                Dim pavT = vesp.PavTerra
                If pavT.U * pavT.Area > 0 Then
                    k += pavT.Nd
                    mMAt(i, i) += hri * pavT.Area / mAtot
                    mMAt(i, k) -= hri * pavT.Area / mAtot
                End If
            End If

            For Each f1 In struttEst.finestre
                For z = 0 To 8
                    If f1.Nr(z) > 0 Then
                        k += 2
                        mMAt(i, i) += hri * f1.Area * f1.Nr(z) / mAtot
                        mMAt(i, k) -= hri * f1.Area * f1.Nr(z) / mAtot
                    End If
                Next
            Next
            'Qui andremo a porre per ogni struttura interna
            For Each stru As ClsStrutt In struttInt
                For Each f2 In stru.finestre
                    k += 2
                    mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                    mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                Next
            Next
        Next


        'settare terra e vuoto sanitario inferiore
        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                i += pavT.Nd
                ' Ground and crawl-space floors use hciOb on the diagonal and -0.7 toward the air.
                mMAt(i, 0) = -0.7 : mMAt(i, i) = hciOb
                mMAt(i, i) += (pavT.Cpl(pavT.Nd - 1) / mDeltaT + pavT.U(pavT.Nd - 2))
                mMAt(i, i - 1) = -pavT.U(pavT.Nd - 2)
                Dim k As Integer = 0
                For Each p2 In struttEst.pareti
                    For z = 0 To 8
                        If p2.AreeOrient(z) > 0 Then
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                            mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru As ClsStrutt In struttInt
                    For Each p2 In stru.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next
                Next
                For Each p2 In divInt.pareti
                    k += p2.Nd
                    mMAt(i, i) += hri * p2.Area / mAtot
                    mMAt(i, k) -= hri * p2.Area / mAtot
                Next

                If terr.Ls > 0 Then
                    Dim pavT2 = terr.PavTerra
                    If pavT2.U * pavT2.Area > 0 Then
                        k += pavT2.Nd
                        mMAt(i, i) += hri * pavT2.Area / mAtot
                        mMAt(i, k) -= hri * pavT2.Area / mAtot
                    End If
                End If

                If vesp.Ls > 0 Then
                    Dim pavT2 = vesp.PavTerra
                    If pavT2.U * pavT2.Area > 0 Then
                        k += pavT2.Nd
                        mMAt(i, i) += hri * pavT2.Area / mAtot
                        mMAt(i, k) -= hri * pavT2.Area / mAtot
                    End If
                End If

                For Each f1 In struttEst.finestre
                    For z = 0 To 8
                        If f1.Nr(z) > 0 Then
                            k += 2
                            mMAt(i, i) += hri * f1.Area * f1.Nr(z) / mAtot
                            mMAt(i, k) -= hri * f1.Area * f1.Nr(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru As ClsStrutt In struttInt
                    For Each f2 In stru.finestre
                        k += 2
                        mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                        mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                    Next
                Next
            End If
        End If

        'vuoto sanitario inferiore
        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                i += pavT.Nd
                mMAt(i, 0) = -0.7 : mMAt(i, i) = hciOb
                mMAt(i, i) += (pavT.Cpl(pavT.Nd - 1) / mDeltaT + pavT.U(pavT.Nd - 2))
                mMAt(i, i - 1) = -pavT.U(pavT.Nd - 2)
                Dim k As Integer = 0
                For Each p2 In struttEst.pareti
                    For z = 0 To 8
                        If p2.AreeOrient(z) > 0 Then
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                            mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru As ClsStrutt In struttInt
                    For Each p2 In stru.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next
                Next

                For Each p2 In divInt.pareti
                    k += p2.Nd
                    mMAt(i, i) += hri * p2.Area / mAtot
                    mMAt(i, k) -= hri * p2.Area / mAtot
                Next

                If terr.Ls > 0 Then
                    Dim pavT2 = terr.PavTerra
                    If pavT2.U * pavT2.Area > 0 Then
                        k += pavT2.Nd
                        mMAt(i, i) += hri * pavT2.Area / mAtot
                        mMAt(i, k) -= hri * pavT2.Area / mAtot
                    End If
                End If

                If vesp.Ls > 0 Then
                    Dim pavT2 = vesp.PavTerra
                    If pavT2.U * pavT2.Area > 0 Then
                        k += pavT2.Nd
                        mMAt(i, i) += hri * pavT2.Area / mAtot
                        mMAt(i, k) -= hri * pavT2.Area / mAtot
                    End If
                End If

                For Each f1 In struttEst.finestre
                    For z = 0 To 8
                        If f1.Nr(z) > 0 Then
                            k += 2
                            mMAt(i, i) += hri * f1.Area * f1.Nr(z) / mAtot
                            mMAt(i, k) -= hri * f1.Area * f1.Nr(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru As ClsStrutt In struttInt
                    For Each f2 In stru.finestre
                        k += 2
                        mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                        mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                    Next
                Next
            End If
        End If

        For Each f1 In struttEst.finestre
            For j = 0 To 8
                If f1.Nr(j) > 0 Then
                    i += 2 : mMAt(i, 0) = -2.5 : mMAt(i, i) = hciV
                    ' Inner pane: tied to the outer pane by Hpl(bShut), the only term that differs
                    ' between the two matrices.
                    mMAt(i, i) += f1.Hpl(bShut) : mMAt(i, i - 1) = -f1.Hpl(bShut)
                    Dim k As Integer = 0
                    For Each p2 In struttEst.pareti
                        For z = 0 To 8
                            If p2.AreeOrient(z) > 0 Then
                                k += p2.Nd
                                mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                                mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                            End If
                        Next
                    Next
                    'Qui andremo a porre per ogni struttura interna
                    For Each stru As ClsStrutt In struttInt
                        For Each p2 In stru.pareti
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.Area / mAtot
                            mMAt(i, k) -= hri * p2.Area / mAtot
                        Next
                    Next

                    For Each p2 In divInt.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next
                    If terr.Ls > 0 Then
                        Dim pavT = terr.PavTerra
                        If pavT.U * pavT.Area > 0 Then
                            k += pavT.Nd
                            mMAt(i, i) += hri * pavT.Area / mAtot
                            mMAt(i, k) -= hri * pavT.Area / mAtot
                        End If
                    End If

                    If vesp.Ls > 0 Then
                        Dim pavT = vesp.PavTerra
                        If pavT.U * pavT.Area > 0 Then
                            k += pavT.Nd
                            mMAt(i, i) += hri * pavT.Area / mAtot
                            mMAt(i, k) -= hri * pavT.Area / mAtot
                        End If
                    End If

                    For Each f3 In struttEst.finestre
                        For z = 0 To 8
                            If f3.Nr(z) > 0 Then
                                k += 2
                                mMAt(i, i) += hri * f3.Area * f3.Nr(z) / mAtot
                                mMAt(i, k) -= hri * f3.Area * f3.Nr(z) / mAtot
                            End If
                        Next
                    Next
                    'Qui andremo a porre per ogni struttura interna
                    For Each stru As ClsStrutt In struttInt
                        For Each f2 In stru.finestre
                            k += 2
                            mMAt(i, i) += hri * f2.Area * f2.NrTot / mAtot
                            mMAt(i, k) -= hri * f2.Area * f2.NrTot / mAtot
                        Next
                    Next
                End If
            Next
        Next

        'Qui andremo a porre per ogni struttura interna
        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                i += 2 : mMAt(i, 0) = -2.5 : mMAt(i, i) = hciV
                mMAt(i, i) += f1.Hpl(bShut) : mMAt(i, i - 1) = -f1.Hpl(bShut)
                Dim k As Integer = 0
                For Each p2 In struttEst.pareti
                    For z = 0 To 8
                        If p2.AreeOrient(z) > 0 Then
                            k += p2.Nd
                            mMAt(i, i) += hri * p2.AreeOrient(z) / mAtot
                            mMAt(i, k) -= hri * p2.AreeOrient(z) / mAtot
                        End If
                    Next
                Next
                For Each stru2 As ClsStrutt In struttInt
                    For Each p2 In stru2.pareti
                        k += p2.Nd
                        mMAt(i, i) += hri * p2.Area / mAtot
                        mMAt(i, k) -= hri * p2.Area / mAtot
                    Next
                Next
                For Each p2 In divInt.pareti
                    k += p2.Nd
                    mMAt(i, i) += hri * p2.Area / mAtot
                    mMAt(i, k) -= hri * p2.Area / mAtot
                Next

                If terr.Ls > 0 Then
                    Dim pavT = terr.PavTerra
                    If pavT.U * pavT.Area > 0 Then
                        k += pavT.Nd
                        mMAt(i, i) += hri * pavT.Area / mAtot
                        mMAt(i, k) -= hri * pavT.Area / mAtot
                    End If
                End If
                If vesp.Ls > 0 Then
                    Dim pavT = vesp.PavTerra
                    If pavT.U * pavT.Area > 0 Then
                        k += pavT.Nd
                        mMAt(i, i) += hri * pavT.Area / mAtot
                        mMAt(i, k) -= hri * pavT.Area / mAtot
                    End If
                End If
                For Each f2 In struttEst.finestre
                    For z = 0 To 8
                        If f2.Nr(z) > 0 Then
                            k += 2
                            mMAt(i, i) += hri * f2.Area * f2.Nr(z) / mAtot
                            mMAt(i, k) -= hri * f2.Area * f2.Nr(z) / mAtot
                        End If
                    Next
                Next
                'Qui andremo a porre per ogni struttura interna
                For Each stru3 As ClsStrutt In struttInt
                    For Each f3 In stru3.finestre
                        k += 2
                        mMAt(i, i) += hri * f3.Area * f3.NrTot / mAtot
                        mMAt(i, k) -= hri * f3.Area * f3.NrTot / mAtot
                    Next
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes the layer nodes 1 to Nd - 2 of each block: storage Cpl(k) / mDeltaT plus the
    ''' conductances U(k - 1) to the node before and U(k) to the node after. i starts at node 1, the
    ''' first block's outer face, and after each block jumps 2 over the inner face to the next outer
    ''' face. A block with Nd = 2 has no layer nodes, so only the jump applies; windows come last
    ''' and are not walked.
    ''' </summary>
    Private Sub ScriviMatInt(ByVal bShut As Byte)
        'Scrive le equazioni dei nodi interni delle pareti
        Dim i, j, k As Integer
        Dim mMat(,) As Double
        If bShut = 1 Then mMat = mMat1 Else mMat = mMat0
        i = 1

        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    For k = 1 To p1.Nd - 2
                        i += 1
                        'Gsx & Gdx ==> 2 equazioni
                        mMat(i, i) = p1.Cpl(k) / mDeltaT + p1.U(k) + p1.U(k - 1)
                        mMat(i, i - 1) = -p1.U(k - 1)
                        mMat(i, i + 1) = -p1.U(k)
                    Next
                    i += 2
                End If
            Next
        Next

        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                For k = 1 To p1.Nd - 2
                    i += 1
                    'Gsx & Gdx ==> 2 equazioni
                    mMat(i, i) = p1.Cpl(k) / mDeltaT + p1.U(k) + p1.U(k - 1)
                    mMat(i, i - 1) = -p1.U(k - 1)
                    mMat(i, i + 1) = -p1.U(k)
                Next
                i += 2
            Next
        Next

        For Each p1 In divInt.pareti

            For k = 1 To p1.Nd - 2
                i += 1
                'Gsx & Gdx ==> 2 equazioni
                mMat(i, i) = p1.Cpl(k) / mDeltaT + p1.U(k) + p1.U(k - 1)
                mMat(i, i - 1) = -p1.U(k - 1)
                mMat(i, i + 1) = -p1.U(k)
            Next
            i += 2
        Next

        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                For k = 1 To pavT.Nd - 2
                    i += 1
                    'Gsx & Gdx ==> 2 equazioni
                    mMat(i, i) = pavT.Cpl(k) / mDeltaT + pavT.U(k) + pavT.U(k - 1)
                    mMat(i, i - 1) = -pavT.U(k - 1)
                    mMat(i, i + 1) = -pavT.U(k)
                Next
                i += 2
            End If
        End If

        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                For k = 1 To pavT.Nd - 2
                    i += 1
                    'Gsx & Gdx ==> 2 equazioni
                    mMat(i, i) = pavT.Cpl(k) / mDeltaT + pavT.U(k) + pavT.U(k - 1)
                    mMat(i, i - 1) = -pavT.U(k - 1)
                    mMat(i, i + 1) = -pavT.U(k)
                Next
                i += 2
            End If
        End If
    End Sub


    ''' <summary>
    ''' Writes the outer face rows: storage Cpl(0) / mDeltaT, conductance U(0) to the next node, and
    ''' a film term for the boundary. Exterior walls, ground and crawl-space floors and all windows
    ''' use hce + hre; internal structures use their orientation's hci + hri; partitions get no film
    ''' term. Example: Cpl(0) = 36000 and U(0) = 10 give 10 + 10 + 24.14 = 44.14 for an exterior
    ''' wall.
    ''' </summary>
    Private Sub ScriviMatSupE(ByVal bShut As Byte)
        'Scrive le superfici esterne
        Dim i, j As Integer, b, mHe As Double
        Dim mMat(,) As Double
        If bShut = 1 Then mMat = mMat1 Else mMat = mMat0
        i = 1
        For Each p1 In struttEst.pareti
            For j = 0 To 8
                If p1.AreeOrient(j) > 0 Then
                    b = p1.Cpl(0) / mDeltaT + p1.U(0) + hce + hre
                    mMat(i, i) = b
                    mMat(i, i + 1) = -p1.U(0)
                    i += p1.Nd
                End If
            Next
        Next

        For Each stru As ClsStrutt In struttInt
            For Each p1 In stru.pareti
                Select Case p1.Orient
                    Case -1 : mHe = hciOb 'Inclinate verso l'esterno
                    Case 0 : mHe = 5
                    Case Else : mHe = hciV
                End Select
                b = p1.Cpl(0) / mDeltaT + p1.U(0) + mHe + hri
                mMat(i, i) = b
                mMat(i, i + 1) = -p1.U(0)
                i += p1.Nd
            Next
        Next

        For Each p1 In divInt.pareti
            b = p1.Cpl(0) / mDeltaT + p1.U(0)
            mMat(i, i) = b
            mMat(i, i + 1) = -p1.U(0)
            i += p1.Nd
        Next

        If terr.Ls > 0 Then
            Dim pavT = terr.PavTerra
            If pavT.U * pavT.Area > 0 Then
                b = pavT.Cpl(0) / mDeltaT + pavT.U(0) + hce + hre
                mMat(i, i) = b
                mMat(i, i + 1) = -pavT.U(0)
                i += pavT.Nd
            End If
        End If

        If vesp.Ls > 0 Then
            Dim pavT = vesp.PavTerra
            If pavT.U * pavT.Area > 0 Then
                b = pavT.Cpl(0) / mDeltaT + pavT.U(0) + hce + hre
                mMat(i, i) = b
                mMat(i, i + 1) = -pavT.U(0)
                i += pavT.Nd
            End If
        End If

        'Finestre
        For Each f1 In struttEst.finestre
            For j = 0 To 8
                If f1.Nr(j) > 0 Then
                    ' The outer pane has no storage, only the pane conductance and the outdoor
                    ' film.
                    mMat(i, i) = f1.Hpl(bShut) + hce + hre
                    mMat(i, i + 1) = -f1.Hpl(bShut)
                    i = i + 2
                End If
            Next
        Next

        For Each stru As ClsStrutt In struttInt
            For Each f1 In stru.finestre
                mMat(i, i) = f1.Hpl(bShut) + hce + hre
                mMat(i, i + 1) = -f1.Hpl(bShut)
                i = i + 2
            Next
        Next

    End Sub

    ''' <summary>
    ''' Allocates both matrices zeroed and fills them in this order: air row first, because it sets
    ''' mAtot and mMat00, then inner faces, layer nodes and outer faces. Matrix 0 uses Hpl(0) for
    ''' windows and matrix 1 Hpl(1); all else is the same.
    ''' </summary>
    Private Sub ScriviMat()
        'Scrive la componente di matrice relativa alla tempertaura dell'ambiente interno
        'Riconosce dalle aree orientate se la parete è esterna
        'O in contatto col terreno

        ReDim mMat0(0 To mNmat, 0 To mNmat)
        ScriviMatAi(0)
        ScriviMatSupI(0)
        ScriviMatInt(0)
        ScriviMatSupE(0)

        ReDim mMat1(0 To mNmat, 0 To mNmat)
        ScriviMatAi(1)
        ScriviMatSupI(1)
        ScriviMatInt(1)
        ScriviMatSupE(1)

    End Sub

    Public Sub CalcHue()
        ' Sums the envelope conductance Ht and the ground and crawl-space Hg after recomputing
        ' their Ls; must run before InitCalc, whose CalcHtr reads mHue.
        mHue = struttEst.Ht
        terr.CalcLs() : vesp.CalcLs()
        mHue += terr.Hg + vesp.Hg
    End Sub

    Private Sub CalcHtr()
        ' Adds each internal structure with positive Ht, weighted by its Btr.
        mHtr = mHue + struttInt.Where(Function(stru) stru.Ht > 0).Sum(Function(stru) stru.Ht * stru.Btr)
    End Sub

    Private mHue As Double
    Public ReadOnly Property Hue() As Double
        Get
            Return mHue
        End Get
    End Property
    Private mHiu As Double
    Public Property Hiu() As Double
        Get
            Return mHiu
        End Get
        Set(ByVal value As Double)
            mHiu = value
        End Set
    End Property

    Private mHtr As Double
    ''' <summary>
    ''' Outdoor ventilation coefficient for each hour, from CalcHve.
    ''' </summary>
    Private mHve(8760) As Double
    ''' <summary>
    ''' Monthly sums indexed by month 1 to 12; slot 0 is never filled.
    ''' </summary>
    Private mQtr(12), mQtrNeg(12), mQve(12), mQveNeg(12), mQsolOp(12), mQsolW(12), mQint(12) As Double
    Private mQtrH(12), mQtrNegH(12), mQveH(12), mQveNegH(12), mQsolOpH(12), mQsolWH(12), mQintH(12) As Double
    Private mQndH(12), mQdelH(12) As Double
    Private mQtrC(12), mQtrNegC(12), mQveC(12), mQveNegC(12), mQsolOpC(12), mQsolWC(12), mQintC(12) As Double
    Private mQndC(12), mQdelC(12) As Double

    ''' <summary>
    ''' Sums the hourly results into months; the hour counter ora runs through 1 to 8760 month by
    ''' month using GiorniMese. An hour goes into the heating subset when ThetaOp ≤ ThetaSetH or the
    ''' need is positive, and into the cooling subset when ThetaOp ≥ ThetaSetC or the need is
    ''' negative. The two tests are independent, so a free-running hour between the set points goes
    ''' into neither.
    ''' </summary>
    Public Sub CalcBilancioMese()
        Dim ora As Integer, i, j As Integer
        For i = 1 To 12
            mQtr(i) = 0 : mQtrNeg(i) = 0 : mQve(i) = 0 : mQveNeg(i) = 0 : mQsolOp(i) = 0 : mQsolW(i) = 0 : mQint(i) = 0
            mQtrH(i) = 0 : mQtrNegH(i) = 0 : mQveH(i) = 0 : mQveNegH(i) = 0 : mQsolOpH(i) = 0 : mQsolWH(i) = 0 : mQintH(i) = 0
            mQtrC(i) = 0 : mQtrNegC(i) = 0 : mQveC(i) = 0 : mQveNegC(i) = 0 : mQsolOpC(i) = 0 : mQsolWC(i) = 0 : mQintC(i) = 0
            mQndH(i) = 0 : mQdelH(i) = 0 : mQndC(i) = 0 : mQdelC(i) = 0
            For k = 1 To AnitUtil.GiorniMese(i)
                For j = 1 To 24
                    ora += 1
                    ' A positive transmission or ventilation value counts as a loss in mQtr or
                    ' mQve; a negative one goes, as a magnitude, to the Neg arrays.
                    mQtr(i) += If(mPhiTr(ora) >= 0, mPhiTr(ora), 0)
                    mQtrNeg(i) += If(mPhiTr(ora) < 0, -mPhiTr(ora), 0)
                    mQve(i) += If(mPhiVe(ora) >= 0, mPhiVe(ora), 0)
                    mQveNeg(i) += If(mPhiVe(ora) < 0, -mPhiVe(ora), 0)
                    mQsolOp(i) += mPhiSolOp(ora)
                    mQsolW(i) += mPhiSolW(ora)
                    mQint(i) += AppInt(ora)

                    If ThetaOp(ora) <= ThetaSetH(ora) Or mPhiNd(ora) > 0 Then
                        mQtrH(i) += If(mPhiTr(ora) >= 0, mPhiTr(ora), 0)
                        mQtrNegH(i) += If(mPhiTr(ora) < 0, -mPhiTr(ora), 0)
                        mQveH(i) += If(mPhiVe(ora) >= 0, mPhiVe(ora), 0)
                        mQveNegH(i) += If(mPhiVe(ora) < 0, -mPhiVe(ora), 0)
                        mQsolOpH(i) += mPhiSolOp(ora)
                        mQsolWH(i) += mPhiSolW(ora)
                        mQintH(i) += AppInt(ora)
                        mQndH(i) += mPhiNd(ora)
                        mQdelH(i) += mPhiDel(ora)
                    End If
                    If ThetaOp(ora) >= ThetaSetC(ora) Or mPhiNd(ora) < 0 Then
                        mQtrC(i) += If(mPhiTr(ora) >= 0, mPhiTr(ora), 0)
                        mQtrNegC(i) += If(mPhiTr(ora) < 0, -mPhiTr(ora), 0)
                        mQveC(i) += If(mPhiVe(ora) >= 0, mPhiVe(ora), 0)
                        mQveNegC(i) += If(mPhiVe(ora) < 0, -mPhiVe(ora), 0)
                        mQsolOpC(i) += mPhiSolOp(ora)
                        mQsolWC(i) += mPhiSolW(ora)
                        mQintC(i) += AppInt(ora)
                        mQndC(i) += mPhiNd(ora)
                        mQdelC(i) += mPhiDel(ora)
                    End If
                Next
            Next
        Next
        'massimi
        mQgMax = Enumerable.Range(1, 12).Max(Function(m) mQsolOp(m) + mQsolW(m) + mQint(m) + mQtrNeg(m) + mQveNeg(m))
        ' Peak monthly losses; mQgMax above is the peak of monthly gains, counting the negative
        ' transmission and ventilation parts as gains.
        mQlMax = Enumerable.Range(1, 12).Max(Function(m) mQtr(m) + mQve(m))
    End Sub
    Private mQlHmax, mQgHmax As Double
    Public ReadOnly Property QgHmax() As Double
        Get
            Return mQgHmax
        End Get
    End Property
    Private mQlCmax, mQgCmax As Double
    Public ReadOnly Property QgCmax() As Double
        Get
            Return mQgCmax
        End Get
    End Property
    Private mQgMax As Double
    Public ReadOnly Property QgMax() As Double
        Get
            Return mQgMax
        End Get
    End Property
    Private mQlMax As Double
    Public ReadOnly Property QlHmax() As Double
        Get
            Return mQlHmax
        End Get
    End Property
    Public ReadOnly Property QlCmax() As Double
        Get
            Return mQlCmax
        End Get
    End Property
    Public ReadOnly Property QlMax() As Double
        Get
            Return mQlMax
        End Get
    End Property

    Public ReadOnly Property QtrH() As Double()
        Get
            Return mQtrH
        End Get
    End Property
    Public ReadOnly Property QtrNegH() As Double()
        Get
            Return mQtrNegH
        End Get
    End Property
    Public ReadOnly Property QveH() As Double()
        Get
            Return mQveH
        End Get
    End Property
    Public ReadOnly Property QveNegH() As Double()
        Get
            Return mQveNegH
        End Get
    End Property
    Public ReadOnly Property QsolOpH() As Double()
        Get
            Return mQsolOpH
        End Get
    End Property
    Public ReadOnly Property QsolWH() As Double()
        Get
            Return mQsolWH
        End Get
    End Property
    Public ReadOnly Property QintH() As Double()
        Get
            Return mQintH
        End Get
    End Property
    Public ReadOnly Property QtrC() As Double()
        Get
            Return mQtrC
        End Get
    End Property
    Public ReadOnly Property QtrNegC() As Double()
        Get
            Return mQtrNegC
        End Get
    End Property
    Public ReadOnly Property QveC() As Double()
        Get
            Return mQveC
        End Get
    End Property
    Public ReadOnly Property QveNegC() As Double()
        Get
            Return mQveNegC
        End Get
    End Property
    Public ReadOnly Property QsolOpC() As Double()
        Get
            Return mQsolOpC
        End Get
    End Property
    Public ReadOnly Property QsolWC() As Double()
        Get
            Return mQsolWC
        End Get
    End Property
    Public ReadOnly Property QintC() As Double()
        Get
            Return mQintC
        End Get
    End Property
    Public ReadOnly Property Qtr() As Double()
        Get
            Return mQtr
        End Get
    End Property
    Public ReadOnly Property QtrNeg() As Double()
        Get
            Return mQtrNeg
        End Get
    End Property
    Public ReadOnly Property Qve() As Double()
        Get
            Return mQve
        End Get
    End Property
    Public ReadOnly Property QveNeg() As Double()
        Get
            Return mQveNeg
        End Get
    End Property
    Public ReadOnly Property QsolOp() As Double()
        Get
            Return mQsolOp
        End Get
    End Property
    Public ReadOnly Property QsolW() As Double()
        Get
            Return mQsolW
        End Get
    End Property
    Public ReadOnly Property Qint() As Double()
        Get
            Return mQint
        End Get
    End Property
    Public ReadOnly Property QndH() As Double()
        Get
            Return mQndH
        End Get
    End Property
    Public ReadOnly Property QndC() As Double()
        Get
            Return mQndC
        End Get
    End Property
    Public ReadOnly Property QdelH() As Double()
        Get
            Return mQdelH
        End Get
    End Property
    Public ReadOnly Property QdelC() As Double()
        Get
            Return mQdelC
        End Get
    End Property

    ''' <summary>
    ''' mTheta holds node temperatures of the current solve and mTheta0 those of the previous hour;
    ''' InitTheta sizes both 0 to mNmat.
    ''' </summary>
    Private mTheta0(), mTheta() As Double

    Private mMat00 As Double
    ''' <summary>
    ''' The two system matrices: 0 for hours with window solar gain, 1 for hours without. RisolviSL
    ''' copies the one it needs.
    ''' </summary>
    Private mMat0(,), mMat1(,) As Double
    Private mNmat As Integer

    ''' <summary>
    ''' Hourly arrays indexed by hour 1 to 8760; slot 0 of mThetaA and mThetaMr is filled from hour
    ''' 8760 before hour 1 is stepped.
    ''' </summary>
    Private mPhiVe(8760) As Double
    Private mPhiSolW(8760) As Double
    Private mPhiSolOp(8760) As Double
    Private mPhiTr(8760) As Double
    ''' <summary>
    ''' Delivered plant power, positive for heating and negative for cooling; mPhiNd below is the
    ''' unlimited need.
    ''' </summary>
    Private mPhiDel(8760) As Double
    Private mPhiNd(8760) As Double
    Private mThetaA(8760) As Double
    Private mThetaMr(8760) As Double
    Private mAtot As Double = 0, mHtrTb As Double = 0
    Private mThetaSupI(,) As Double
    ''' <summary>
    ''' Sky term subtracted from outer faces in CalcTheta.
    ''' </summary>
    Private Const mPhiSky As Double = 45.54

    Public Comfort As New ClsComfort

    Public ReadOnly Property ThetaSupI(ByVal IndSup As Integer, ByVal IndOra As Integer) As Double
        Get
            ' Inner face temperature of surface IndSup in node order; filled only for hours of the
            ' main loop in Calcola.
            Return mThetaSupI(IndSup, IndOra)
        End Get
    End Property
    Public ReadOnly Property ThetaSupI(ByVal Index As Integer) As Double()
        Get
            ' Builds a new array of 8761 values for one surface on each call.
            Return Enumerable.Range(0, 8761).Select(Function(i) mThetaSupI(Index, i)).ToArray
        End Get
    End Property

    'Temperatura dell'aria del'ambiente interno
    Public ReadOnly Property ThetaA() As Double()
        Get
            Return mThetaA
        End Get
    End Property

    'Temperatura media radiante
    Public ReadOnly Property ThetaMr() As Double()
        Get
            Return mThetaMr
        End Get
    End Property
    Public ReadOnly Property ThetaOp(ByVal Index As Integer) As Double
        Get
            ' Operative temperature as the mean of air and mean radiant temperature; TzonaConf and
            ' the monthly balance read it.
            Return (mThetaA(Index) + mThetaMr(Index)) / 2
        End Get
    End Property
    ''' <summary>
    ''' Default property, so zone(i) gives the operative temperature of hour i.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Double
        Get
            Return ThetaOp(Index)
        End Get
    End Property
    'Temperatura operativa
    Public ReadOnly Property ThetaOp() As Double()
        Get
            ' Builds a new array on each call; TopMax and TopMin each build one.
            Return Enumerable.Range(0, 8761).Select(Function(i) (mThetaA(i) + mThetaMr(i)) / 2).ToArray
        End Get
    End Property
    'Potenza fornita dall'impianto
    Public ReadOnly Property PhiDel(ByVal Index As Integer) As Double
        Get
            Return mPhiDel(Index)
        End Get
    End Property
    Public ReadOnly Property PhiDel() As Double()
        Get
            Return mPhiDel
        End Get
    End Property
    Public ReadOnly Property PhiNd(ByVal Index As Integer) As Double
        Get
            Return mPhiNd(Index)
        End Get
    End Property
    Public ReadOnly Property PhiNd() As Double()
        Get
            Return mPhiNd
        End Get
    End Property
    Private mQHnd As Double
    Public ReadOnly Property QHnd() As Double
        Get
            Return mQHnd
        End Get
    End Property
    Private mQCnd As Double
    Public ReadOnly Property QCnd() As Double
        Get
            Return mQCnd
        End Get
    End Property


    Public ReadOnly Property TopMax() As Double
        Get
            ' Taken over all 8761 slots, slot 0 and warm-up hours included, not only the simulated
            ' range.
            Return ThetaOp.Max
        End Get
    End Property
    Public ReadOnly Property TopMin() As Double
        Get
            Return ThetaOp.Min
        End Get
    End Property
    Private mPhiCndMax As Double
    Public ReadOnly Property PhiCndMax() As Double
        Get
            Return mPhiCndMax
        End Get
    End Property
    Private mPhiHndMax As Double
    Public ReadOnly Property PhiHndMax() As Double
        Get
            Return mPhiHndMax
        End Get
    End Property
    Public ReadOnly Property PhiVe(ByVal Index As Integer) As Double
        Get
            Return mPhiVe(Index)
        End Get
    End Property
    Public ReadOnly Property Hve(ByVal Index As Integer) As Double
        Get
            Return mHve(Index)
        End Get
    End Property


    Public ReadOnly Property PhiVe() As Double()
        Get
            Return mPhiVe
        End Get
    End Property
    Public ReadOnly Property PhiTr() As Double()
        Get
            Return mPhiTr
        End Get
    End Property
    Public ReadOnly Property PhiTr(ByVal Index As Integer) As Double
        Get
            Return mPhiTr(Index)
        End Get
    End Property
    Public ReadOnly Property PhiSolTot(ByVal Index As Integer) As Double
        Get
            Return mPhiSolW(Index) + mPhiSolOp(Index)
        End Get
    End Property
    Public ReadOnly Property PhiSolW() As Double()
        Get
            Return mPhiSolW
        End Get
    End Property
    Public ReadOnly Property PhiSolOp() As Double()
        Get
            Return mPhiSolOp
        End Get
    End Property

    Public ReadOnly Property PhiSolW(ByVal Index As Integer) As Double
        Get
            Return mPhiSolW(Index)
        End Get
    End Property
    Public ReadOnly Property PhiSolOp(ByVal Index As Integer) As Double
        Get
            Return mPhiSolOp(Index)
        End Get
    End Property

    ''' <summary>
    ''' Fills one grid row; powers and energies are shown divided by 1000, and cooling values are
    ''' negated so that they appear positive.
    ''' </summary>
    Public Sub ScriviRigaCalc(ByRef grd As DataGridView, ByVal index As Integer)
        With grd.Rows(index)
            .HeaderCell.Value = (index + 1).ToString
            .Cells(0).Value = Descr
            .Cells(1).Value = PhiPnH.ValDef / 1000
            .Cells(2).Value = PhiHndMax / 1000
            .Cells(3).Value = QHnd / 1000
            .Cells(4).Value = TopMin
            .Cells(5).Value = OreH
            .Cells(6).Value = -PhiPnC.ValDef / 1000
            .Cells(7).Value = -PhiCndMax / 1000
            .Cells(8).Value = QCnd / 1000
            .Cells(9).Value = TopMax
            .Cells(10).Value = OreC
        End With
    End Sub

    ''' <summary>
    ''' Inserts the zone row, then each hourly profile with its type code (3 heating set point, 4
    ''' cooling set point, 1 internal gains, the codes the profiles are created with) and its
    ''' 1-based position, then each ventilation entry. OleDb binds parameters by position, so their
    ''' order must match the column list.
    ''' </summary>
    Public Sub SalvaHU(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        Dim cmdZone As New OleDbCommand("", cnn)
        With cmdZone
            .CommandText = "INSERT INTO zoneHU (ID, descr, destUso, areaN, volN, thetaSetH, thetaSetC, PhiIntDef, bTipoAmbH, bTipoAmbC) VALUES (@ID, @descr, @destUso, @areaN, @volN, @thetaSetH, @thetaSetC, @PhiIntDef, @bTipoAmbH, @bTipoAmbC)"
            With .Parameters
                .AddWithValue("@ID", ID)
                .AddWithValue("@descr", Descr)
                .AddWithValue("@destUso", DestUso)
                .AddWithValue("@areaN", AreaN)
                .AddWithValue("@volN", VolN)
                .AddWithValue("@thetaSetH", ThetaSetH.ValDef)
                .AddWithValue("@thetaSetC", ThetaSetC.ValDef)
                .AddWithValue("@PhiIntDef", AppInt.ValDef)
                .AddWithValue("@bTipoAmbH", BTipoAmbH)
                .AddWithValue("@bTipoAmbC", BTipoAmbC)
            End With
            .ExecuteNonQuery()
        End With
        For Each pf As ClsProfiloOrario In ThetaSetH.Profili
            pf.Salva(cnn, ID, 0, ThetaSetH.Profili.IndexOf(pf) + 1, 3)
        Next
        For Each pf As ClsProfiloOrario In ThetaSetC.Profili
            pf.Salva(cnn, ID, 0, ThetaSetC.Profili.IndexOf(pf) + 1, 4)
        Next
        For Each pf As ClsProfiloOrario In AppInt.Profili
            pf.Salva(cnn, ID, 0, AppInt.Profili.IndexOf(pf) + 1, 1)
        Next
        For Each v As ClsVent In Ventilazione
            v.Salva(cnn, ID, Ventilazione.IndexOf(v) + 1)
        Next
    End Sub

    ''' <summary>
    ''' Same scheme for the plant: nominal powers, emission types and factors, then the PhiPnH and
    ''' PhiPnC profiles with codes 5 and 6.
    ''' </summary>
    Public Sub SalvaImp(ByVal cnn As OleDbConnection, ByVal ID As Integer)
        Dim CmdImp As New OleDbCommand("", cnn)
        With CmdImp
            .CommandText = "INSERT INTO impianti (IDzona, PhiHpn, PhiCpn, tipoEmissH, tipoEmissC, fcH, fcC) VALUES (@IDzona, @PhiHpn, @PhiCpn, @tipoEmissH, @tipoEmissC, @fcH, @fcC)"
            With .Parameters
                .AddWithValue("@IDzona", ID)
                .AddWithValue("@PhiHpn", PhiPnH.ValDef)
                .AddWithValue("@PhiCpn", PhiPnC.ValDef)
                .AddWithValue("@tipoEmissH", TipoEmissH)
                .AddWithValue("@tipoEmissC", TipoEmissC)
                .AddWithValue("@fcH", FcH)
                .AddWithValue("@fcc", FcC)
            End With
            .ExecuteNonQuery()
        End With

        For Each pf As ClsProfiloOrario In PhiPnH.Profili
            pf.Salva(cnn, ID, 0, PhiPnH.Profili.IndexOf(pf) + 1, 5)
        Next

        For Each pf As ClsProfiloOrario In PhiPnC.Profili
            pf.Salva(cnn, ID, 0, PhiPnC.Profili.IndexOf(pf) + 1, 6)
        Next

    End Sub


    Public Sub Apri(ByVal DR As IDataReader, bLeto As Boolean, ByRef nZh As Integer)
        ' When bLeto is true, nZh counts the zones with Tipo 0 across calls.
        If bLeto Then
            Tipo = DR.Item("tipo")
            If Tipo = 0 Then nZh += 1
        End If
        Descr = DR.Item("descr").ToString
        ' DestUso is set before the set points because its setter resets them to defaults; stored
        ' values then overwrite them, and a column that cannot be read leaves the default.
        DestUso = DR.Item("destUso")

        AreaN = DR.Item("areaN")
        Try : VolN = DR.Item("volN") : Catch : End Try
        Try : ThetaSetH.ValDef = DR.Item("thetaSetH") : Catch : End Try
        Try : ThetaSetC.ValDef = DR.Item("thetaSetC") : Catch : End Try
        Try : AppInt.ValDef = DR.Item("PhiIntDef") : Catch : End Try
        Try
            ' The fields are set directly, so the mode setters do not clear or replace profiles;
            ' if either column fails, both modes become 1.
            mbTipoAmbH = DR.Item("bTipoAmbH")
            mbTipoAmbC = DR.Item("bTipoAmbC")
        Catch
            mbTipoAmbH = 1
            mbTipoAmbC = 1
        End Try

    End Sub

    ''' <summary>
    ''' Reads the plant row, with the nominal powers required. Emission types come before the
    ''' factors because their setters recompute FcH and FcC; if any later column fails, the
    ''' remaining reads are skipped and the factors computed from the types stay.
    ''' </summary>
    Public Sub Apri(ByVal DR As IDataReader)
        PhiPnH.ValDef = DR.Item("PhiHpn")
        PhiPnC.ValDef = DR.Item("PhiCpn")
        Try
            TipoEmissH = DR.Item("tipoEmissH")
            TipoEmissC = DR.Item("tipoEmissC")
            FcH = DR.Item("fcH")
            FcC = DR.Item("fcC")
        Catch
        End Try
    End Sub
End Class
