' Wall model that turns its layer data into a lumped thermal network of Nd nodes, with link
' conductances in mHpl and node capacities in mCpl, laid out according to the discretisation mode
' Prog.edif.Buni. CalcNd sets the node count and refreshes both arrays once they exist. The U,
' Chi, ClassMassa and Bint setters route through CalcNd, CalcCpl or CalcHpl, so changing any of
' them keeps the network current. Clone and CloneDiv build copies, optionally mirrored, and
' CloneDiv also halves the heat capacity. The remaining methods load and save walls, orientation
' areas, shading and mass class through OleDb or SQLite, and fill an import grid.
Imports System.Collections.ObjectModel
Imports System.Data.OleDb
Imports System.Data.SQLite

Partial Public Class ClsPareteIcaro
    Inherits it.anit.base.ClsPareteLeto

    ''' <summary>
    ''' Mass class that chooses where CalcCpl places the capacity in the STARIA3D layout; values
    ''' outside 1 to 5 leave all five capacities at zero.
    ''' </summary>
    Private mClassMassa As Byte
    ''' <summary>
    ''' Link conductances: entry k joins node k to node k + 1. CalcNd refreshes this array only
    ''' after CalcHpl has allocated it.
    ''' </summary>
    Private mHpl() As Double
    ''' <summary>
    ''' Node capacities, each 1000 times the share of Chi given to that node.
    ''' </summary>
    Private mCpl() As Double
    Private mNd As Integer
    ''' <summary>
    ''' mRg, mChiG and mRc are copied from a ClsElemTerra and are read only by the STARIA3D branches
    ''' when Bint is above 1.
    ''' </summary>
    Private mRg As Double
    Private mChiG As Double
    Private mRc As Double

    ''' <summary>
    ''' Nine hourly shading objects: index 0 faces up and indices 1 to 8 are vertical faces 45
    ''' degrees apart, as InitOmbreOra sets them.
    ''' </summary>
    Public ombreOra() As it.anit.base.ClsOmbreOra

    Private Sub InitOmbreOra(ByVal cli As it.anit.base.ClsClimaOra)

        ' Angles are assigned in radians. Gamma steps by -π/4 from 0, and any value below -π is
        ' raised by 2π, so i = 5 keeps -π while i = 6 gets 3π/4 instead of -5π/4.
        For i As Integer = 0 To 8
            ombreOra(i) = New it.anit.base.ClsOmbreOra(cli)
            If i = 0 Then
                ombreOra(i).Beta = 0
            Else
                ombreOra(i).Beta = Math.PI / 2
                ombreOra(i).Gamma = (-(i - 1)) * Math.PI / 4
                If ombreOra(i).Gamma < -Math.PI Then
                    ombreOra(i).Gamma = (9 - i) * Math.PI / 4
                End If
            End If
        Next

    End Sub

    Public Sub New(ByVal cli As it.anit.base.ClsClimaOra)
        MyBase.New(cli)
        ' The array must be sized before InitOmbreOra fills indices 0 to 8.
        ReDim ombreOra(8)
        InitOmbreOra(cli)
        ' CalcNd rebuilds mHpl and mCpl only if they are already allocated, so this call may only
        ' set the node count.
        CalcNd()
    End Sub

    ''' <summary>
    ''' Equivalent wall of a ground element: its layers and data, with the ground resistances and
    ''' capacity that the STARIA3D split reads when Bint is above 1.
    ''' </summary>
    Public Sub New(ByVal cli As it.anit.base.ClsClimaOra, ByVal elem As it.anit.base.ClsElemTerra)
        Me.New(cli)
        Descr = elem.Descr
        Orient = elem.Orient
        For Each mat In elem.materiali
            materiali.Add(mat.Clone)
        Next
        Rse = elem.Rse
        Rsi = elem.Rsi
        ' The ground values must be stored before Bint is set at the end, because the Bint setter
        ' runs CalcCpl and CalcHpl, and these read mRg, mRc and mChiG when Bint is above 1.
        mRg = elem.Rg
        mChiG = elem.ChiG
        mRc = elem.Rc
        ' Without layers, the element's U is taken as given; the U setter then reruns CalcNd.
        If materiali.Any Then CalcTot() Else U = elem.U
        Area = elem.Area
        Bint = 2
    End Sub

    ''' <summary>
    ''' Binv=1 builds the mirrored wall: layer order reversed, inner and outer Rs and Chi swapped,
    ''' ClassMassa values below 3 become 3 minus the value, so 1 and 2 swap, and a floor becomes a
    ''' ceiling (Orient 0 and -1 swap, -2 becomes 1), as FrmStrutt mirrors it.
    ''' </summary>
    Public Shadows Function Clone(Optional ByVal Binv As Byte = 0) As ClsPareteIcaro

        ' The copy takes its climate from ombreOra(1), which the constructor fills on every
        ' instance.
        Dim par As New ClsPareteIcaro(ombreOra(1).Clima)
        par.Descr = Me.Descr
        ' When mirroring, an Orient o ≤ 0 maps to -1 - o, so 0 becomes -1, -1 becomes 0 and -2
        ' becomes 1; positive values are kept.
        par.Orient = If(Binv = 1 AndAlso Orient <= 0, -1 - Orient, Orient)
        For Each mat In materiali
            Dim mat1 As it.anit.base.ClsMateriale = mat.Clone
            If Binv = 1 Then
                ' Inserting each clone at the front reverses the layer order.
                par.materiali.Insert(0, mat1)
            Else
                par.materiali.Add(mat1)
            End If
        Next
        ' Surface mass and U are refreshed on this wall, not on the copy, so the values copied
        ' below are current.
        If materiali.Any Then
            CalcMassaSup()
        End If
        par.Spess = Me.Spess
        par.MassaSup = Me.MassaSup
        If materiali.Any Then CalcU()
        If Binv = 1 Then
            par.Rse = Me.Rsi
            par.Rsi = Me.Rse
            par.ChiInt = Me.ChiEst
            par.ChiEst = Me.ChiInt
        Else
            par.Rse = Me.Rse
            par.Rsi = Me.Rsi
            par.ChiInt = Me.ChiInt
            par.ChiEst = Me.ChiEst
        End If
        ' U is assigned after the layers, so the CalcNd run by the U setter counts the copied
        ' layers.
        par.U = Me.U
        par.Yie = Me.Yie
        par.tipoDato = tipoDato
        par.bChius = Me.bChius

        par.bDivInt = bDivInt

        par.SupEst = SupEst.Clone

        For i As Integer = 0 To 8
            par.AreeOrient(i) = Me.AreeOrient(i)
        Next
        par.Ombre = Ombre.Clone
        ' Assigning through the properties recomputes capacities (ClassMassa), node count (Chi)
        ' and node links (Bint) on the copy.
        par.ClassMassa = Me.ClassMassa
        If Binv = 1 Then
            ' 3 - x makes 1 and 2 swap and 0 become 3; classes 3 to 5 keep the value assigned
            ' above.
            If Me.ClassMassa < 3 Then par.ClassMassa = 3 - Me.ClassMassa
        End If

        par.Chi = Me.Chi
        par.Bint = Me.Bint

        ' Index 0, the upward face, keeps the object that the copy's own constructor built.
        For i As Integer = 1 To 8
            par.ombreOra(i) = Me.ombreOra(i).Clone
        Next

        Return par

    End Function

    ''' <summary>
    ''' Returns a copy holding about half the heat capacity. Whole layers are stripped from the
    ''' front while Chi stays at or above half, then a slice of the last layer removed is put
    ''' back, sized to the missing capacity.
    ''' </summary>
    Public Shadows Function CloneDiv(ByVal Binv As Byte) As ClsPareteIcaro

        ' Halving starts from a full copy. Layers are stripped from the front of the copy's list,
        ' which is the end of this wall's list when Binv is 1.
        Dim par As ClsPareteIcaro = Me.Clone(Binv)

        ' tolgo materiali dalla nuova parete fino a che dimezzo la capacità termica
        Dim ok As Double = Me.Chi / 2
        Dim im As Integer = 0
        ' Each pass drops the front layer and reruns CalcU so that par.Chi reflects what remains,
        ' and im counts the removed layers. If no layers are left, the loop stops and the
        ' description is restored.
        Do While par.Chi >= ok
            If Not par.materiali.Any Then
                par.Descr = Me.Descr
                Exit Do
            End If
            par.materiali.RemoveAt(0)
            par.CalcU()
            im += 1
        Loop
        ' im now indexes the last layer removed, counted from the front of the copy.
        im -= 1
        If im >= 0 Then
            ' Example: ok = 100 and par.Chi = 60 after stripping, so ss = 40. A layer with Rho
            ' 2000 and C 1000 then gets Spess = 1000 × 40 / 2 000 000 = 0.02, which makes Rho × C
            ' × Spess / 1000 equal to ss.
            Dim ss As Double = ok - par.Chi
            ' In a mirrored copy the front of par.materiali is the end of this wall's list, hence
            ' the index Count - 1 - im.
            Dim mat As it.anit.base.ClsMateriale = materiali(If(Binv = 1, materiali.Count - 1 - im, im)).Clone
            mat.Spess = 1000 * ss / (mat.Rho * mat.C)
            par.materiali.Insert(0, mat)
            par.CalcTot()
        End If
        ' The half wall's entire area is placed on orientation slot 0.
        par.AreeOrient(0) = Me.Area
        With par
            .ClassMassa = Me.ClassMassa
            ' When mirrored: 1 becomes 2, 2 and 3 become 1, 5 becomes 2, and 4 is kept. Otherwise
            ' 3 becomes 1 and 5 becomes 2. Each assignment reruns CalcCpl.
            If Binv = 1 Then
                If .ClassMassa = 1 Then
                    .ClassMassa = 2
                ElseIf .ClassMassa = 2 Or .ClassMassa = 3 Then
                    .ClassMassa = 1
                ElseIf .ClassMassa = 5 Then
                    .ClassMassa = 2
                End If
            Else
                If .ClassMassa = 3 Then .ClassMassa = 1
                If .ClassMassa = 5 Then .ClassMassa = 2
            End If
        End With

        Return par

    End Function

    ''' <summary>
    ''' Conductance of the link from node Index to node Index + 1.
    ''' </summary>
    Default Public ReadOnly Property Hpl(ByVal Index As Integer) As Double
        Get
            Return mHpl(Index)
        End Get
    End Property

    ''' <summary>
    ''' Conductance between node Index and node Index + 1, as Hpl.
    ''' </summary>
    Public Overloads ReadOnly Property U(ByVal Index As Integer) As Double
        Get
            Return mHpl(Index)
        End Get
    End Property

    ''' <summary>
    ''' Capacity of node Index, as filled by CalcCpl.
    ''' </summary>
    Public ReadOnly Property Cpl(ByVal Index As Integer) As Double
        Get
            Return mCpl(Index)
        End Get
    End Property

    Public ReadOnly Property Alpha() As Double
        Get
            Return SupEst.Alpha
        End Get
    End Property

    Public ReadOnly Property Nd As Integer
        Get
            Return mNd
        End Get
    End Property

    ''' <summary>
    ''' Allocates and fills mCpl for the current mode. STARIA3D always uses five nodes and places
    ''' 1000 × mChi according to the mass class; the layer modes give each layer's Chi to that
    ''' layer's own nodes.
    ''' </summary>
    Private Sub CalcCpl()
        Select Case Prog.edif.Buni
            Case it.anit.base.byMODODISCRBETA.STARIA3D
                ReDim mCpl(4)
                ' With ground links, node 0 gets no capacity and node 1 holds the ground capacity
                ' mChiG, so the wall's own mass goes on nodes 2 to 4.
                If mBint > 1 Then
                    Select Case mClassMassa
                        Case 1
                            mCpl(4) = 1000 * mChi
                        Case 2
                            mCpl(2) = 1000 * mChi
                        Case 3
                            mCpl(2) = 1000 * mChi / 2
                            mCpl(4) = 1000 * mChi / 2
                        Case 4
                            ' Class 4 splits the mass 1/4, 1/2, 1/4 over nodes 2 to 4.
                            mCpl(2) = 1000 * mChi / 4
                            mCpl(3) = 1000 * mChi / 2
                            mCpl(4) = 1000 * mChi / 4
                        Case 5
                            mCpl(3) = 1000 * mChi
                    End Select
                    mCpl(1) = mChiG
                    mCpl(0) = 0
                Else
                    ' Without ground links, all five nodes can carry mass. Class 4 spreads it 1/8,
                    ' 1/4, 1/4, 1/4, 1/8, so Chi = 200 gives 25 000, 50 000, 50 000, 50 000 and 25
                    ' 000, which sum to 200 000.
                    Select Case mClassMassa
                        Case 1
                            mCpl(4) = 1000 * mChi
                        Case 2
                            mCpl(0) = 1000 * mChi
                        Case 3
                            mCpl(0) = 1000 * mChi / 2
                            mCpl(4) = 1000 * mChi / 2
                        Case 4
                            mCpl(0) = 1000 * mChi / 8
                            mCpl(1) = 1000 * mChi / 4
                            mCpl(2) = 1000 * mChi / 4
                            mCpl(3) = 1000 * mChi / 4
                            mCpl(4) = 1000 * mChi / 8
                        Case 5
                            mCpl(2) = 1000 * mChi
                    End Select
                End If
            Case it.anit.base.byMODODISCRBETA.NORMALE
                ' Each layer's Chi is split evenly over its Nd nodes, starting at index 1. Index 0
                ' and any slot past the last layer node stay zero.
                ReDim mCpl(mNd - 1)
                Dim im As Integer = 0
                For j = 0 To materiali.Count - 1
                    For i = im + 1 To im + materiali(j).Nd
                        mCpl(i) = 1000 * materiali(j).Chi / materiali(j).Nd
                    Next
                    im += materiali(j).Nd
                Next
            Case it.anit.base.byMODODISCRBETA.SUPPLEMENTI
                ' Each layer puts half a node's share on each of its two boundary nodes and a full
                ' share on every interior node; a node shared by two layers adds both halves.
                ' Example: two layers with Nd = 2 and Chi 10 and 20 give 2500, 5000, 7500, 10 000
                ' and 5000, totalling 30 000.
                ReDim mCpl(mNd - 1)
                Dim im As Integer = 0
                mCpl(0) = 0
                For j = 0 To materiali.Count - 1
                    mCpl(im) += 500 * materiali(j).Chi / materiali(j).Nd
                    For i = im + 1 To im + materiali(j).Nd - 1
                        mCpl(i) = 1000 * materiali(j).Chi / materiali(j).Nd
                    Next
                    ' This is assigned rather than added, so the next layer's += at the same index
                    ' completes the shared node.
                    mCpl(im + materiali(j).Nd) = 500 * materiali(j).Chi / materiali(j).Nd
                    im += materiali(j).Nd
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Allocates and fills mHpl. In STARIA3D the array has five entries, but only links 0 to 3,
    ''' between the five nodes, are written.
    ''' </summary>
    Private Sub CalcHpl()

        Select Case Prog.edif.Buni
            Case it.anit.base.byMODODISCRBETA.STARIA3D
                ReDim mHpl(4)
                If mBint > 1 Then
                    ' Ground links are written only when Rc × Rg > 0; otherwise they stay zero.
                    ' The link resistances Rg/2, Rc/4 + Rg/2, Rc/2 and Rc/4 sum to Rg + Rc.
                    If mRc * mRg > 0 Then
                        mHpl(0) = 2 / mRg
                        mHpl(1) = 1 / (mRc / 4 + mRg / 2)
                        mHpl(2) = 2 / mRc
                        mHpl(3) = 4 / mRc
                    End If
                Else
                    ' mRes is split into R/6, R/3, R/3 and R/6, so R = 0.6 gives 10, 5, 5 and 10,
                    ' and the series total is still R.
                    If mRes > 0 Then
                        mHpl(0) = 6 / mRes
                        mHpl(1) = 3 / mRes
                        mHpl(2) = 3 / mRes
                        mHpl(3) = 6 / mRes
                    End If
                End If
            Case it.anit.base.byMODODISCRBETA.NORMALE
                ReDim mHpl(mNd - 2)
                Dim im As Integer = 0
                ' With no layers, a single link carries 1/(1/U - 0.17), and U = 0 gives zero
                ' conductance.
                If Not materiali.Any Then
                    If mU = 0 Then
                        mHpl(0) = 0
                    Else
                        mHpl(0) = 1 / (1 / mU - 0.17)
                    End If
                    Exit Sub
                End If
                ' The first link ends at the middle of the first slice, so it is twice the slice
                ' conductance. A layer with Spess 0.2, Lambda 1 and Nd 2 has slice links of 10,
                ' and this link is 20; the last link is built the same way.
                mHpl(0) = 2 * materiali(0).Nd * materiali(0).Lambda / materiali(0).Spess
                For j = 0 To materiali.Count - 1
                    For i = im + 1 To im + materiali(j).Nd - 1
                        mHpl(i) = materiali(j).Nd * materiali(j).Lambda / materiali(j).Spess
                    Next
                    If j = materiali.Count - 1 Then
                        mHpl(mNd - 2) = 2 * materiali(j).Nd * materiali(j).Lambda / materiali(j).Spess
                    Else
                        ' Between layers, the two half-slices are in series.
                        mHpl(im + materiali(j).Nd) = 1 / (materiali(j).Spess / (2 * materiali(j).Nd * materiali(j).Lambda) +
                            materiali(j + 1).Spess / (2 * materiali(j + 1).Nd * materiali(j + 1).Lambda))
                    End If
                    im += materiali(j).Nd
                Next
            Case it.anit.base.byMODODISCRBETA.SUPPLEMENTI
                ReDim mHpl(mNd - 2)
                Dim im As Integer = 0
                If Not materiali.Any Then
                    ReDim mHpl(0)
                    mHpl(0) = 1 / (1 / mU - 0.17)
                    Exit Sub
                End If
                ' Nodes sit on the slice boundaries, so each layer contributes Nd equal links of
                ' Nd × Lambda / Spess and no half-slices.
                For j = 0 To materiali.Count - 1
                    For i = im To im + materiali(j).Nd - 1
                        mHpl(i) = materiali(j).Nd * materiali(j).Lambda / materiali(j).Spess
                    Next
                    im += materiali(j).Nd
                Next
        End Select
    End Sub

    Public Property ClassMassa As Byte
        Get
            Return mClassMassa
        End Get
        Set(value As Byte)
            mClassMassa = value
            CalcCpl()
        End Set
    End Property

    ''' <summary>
    ''' After the base recomputes U, the node count and arrays follow the current layers.
    ''' </summary>
    Public Overrides Sub CalcU()
        MyBase.CalcU()
        CalcNd()
    End Sub

    Public Overrides Property U() As Double
        Get
            Return MyBase.U
        End Get
        Set(value As Double)
            MyBase.U = value
            CalcNd()
        End Set
    End Property

    Public Overrides Property Chi() As Double
        Get
            Return MyBase.Chi
        End Get
        Set(value As Double)
            MyBase.Chi = value
            CalcNd()
        End Set
    End Property

    ''' <summary>
    ''' Both arrays are rebuilt because the STARIA3D layout depends on whether Bint is above 1.
    ''' </summary>
    Public Overrides Property Bint() As Byte
        Get
            Return MyBase.Bint
        End Get
        Set(value As Byte)
            MyBase.Bint = value
            CalcCpl()
            CalcHpl()
        End Set
    End Property

    ''' <summary>
    ''' Buni 0 fixes five nodes. Buni 1 or 2 adds 2 or 1 to the layers' total Nd, with a minimum of
    ''' 2, so Buni 1 with layers of Nd 2 and 3 gives 7. The arrays are rebuilt only if already
    ''' allocated.
    ''' </summary>
    Public Sub CalcNd()

        Select Case Prog.edif.Buni
            Case 0
                mNd = 5
            Case 1, 2
                mNd = 3 - Prog.edif.Buni
                For i As Integer = 0 To materiali.Count - 1
                    mNd += materiali(i).Nd
                Next
                If mNd < 2 Then mNd = 2
        End Select
        If Not mHpl Is Nothing Then CalcHpl()
        If Not mCpl Is Nothing Then CalcCpl()

    End Sub

    Public Overrides Sub LoadGrdImp(ByRef cmd As IDbCommand, ByRef grdImp As DataGridView)

        cmd.CommandText = "SELECT * FROM pareti ORDER BY IDpar"
        grdImp.Columns(1).Visible = True
        grdImp.Columns(4).Visible = False
        grdImp.Columns(1).HeaderCell.Value = "Tipo"
        grdImp.Columns(3).HeaderCell.Value = "U [W/m²K]"
        Dim DR As IDataReader = cmd.ExecuteReader
        With grdImp.Rows
            .Clear()
            Dim im As Integer = 0

            Do While DR.Read
                .Add()
                With .Item(im)
                    .HeaderCell.Value = DR("IDpar").ToString
                    ' The stored orientation is mapped to a combo item: -2 becomes 3, -1 becomes
                    ' 2, values above 2 become 1, and 0 to 2 are used as they are.
                    Dim ib As Integer = DR("orient")
                    Select Case ib
                        Case -2
                            ib = 3
                        Case -1
                            ib = 2
                        Case Is > 2
                            ib = 1
                    End Select
                    CType(.Cells(1), DataGridViewComboBoxCell).Value = CType(.Cells(1), DataGridViewComboBoxCell).Items(ib).ToString
                    .Cells(2).Value = DR("descr").ToString
                    .Cells(3).Value = CDbl(DR("U")).ToString("0.000")
                End With
                im += 1
            Loop
        End With
        DR.Close()
        ' Clearing the current cell leaves no row selected after loading.
        grdImp.CurrentCell = Nothing

    End Sub

    Public Overrides Function Importa(ByRef cmd As IDbCommand,
                             ByRef grdImp As DataGridView, ByRef prgImporta As ProgressBar,
                             Optional ByVal clima As it.anit.base.ClsClimaOra = Nothing,
                             Optional ByVal bMisInt As Byte = 0) As IEnumerable(Of it.anit.base.ClsInvolucro)

        ' The progress bar advances for every row, but only rows whose first cell is checked are
        ' loaded, each by the ID in its row header.
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        Dim pars As New ObservableCollection(Of it.anit.base.ClsInvolucro)
        For i As Integer = 0 To grdImp.Rows.Count - 1
            prgImporta.Value += 1
            If grdImp.Rows(i).Cells(0).Value Then
                Dim ID As Integer = grdImp.Rows(i).HeaderCell.Value
                Dim par As New ClsPareteIcaro(Prog.climaOra)
                ' The command's type decides whether the OleDb or the SQLite overload of Apri
                ' reads the record.
                If TypeOf cmd Is System.Data.OleDb.OleDbCommand Then
                    par.Apri(CType(cmd.Connection, OleDbConnection), "pareti", "paretiMat", 0, ID)
                Else
                    par.Apri(CType(cmd.Connection, SQLiteConnection), "pareti", "paretiMat", 0, ID)
                End If
                pars.Add(par)
            End If
        Next

        Return pars

    End Function

    Public Overrides Sub Apri(ByVal DR As IDataReader)

        MyBase.Apri(DR)
        ' A record without a classMassa column leaves the current mass class in place.
        Try
            ClassMassa = DR("classMassa")
            CalcCpl()
        Catch

        End Try

    End Sub

    Public Overrides Sub Apri(ByVal cnn As SQLiteConnection, ByVal tabella As String,
                ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")

        MyBase.Apri(cnn, tabella, tabellaMat, ID, IDpar, cat)

    End Sub

    Public Overrides Sub Apri(ByVal cnn As OleDb.OleDbConnection, ByVal tabella As String,
            ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer, Optional ByVal cat As String = "")

        MyBase.Apri(cnn, tabella, tabellaMat, ID, IDpar, cat)

    End Sub

    Public Overrides Sub ApriOrient(ByVal cnn As OleDbConnection, ByVal ID As Integer)

        Dim cmd As New OleDbCommand("SELECT * FROM parOrient WHERE IDpar=" &
                                    ID & " ORDER BY orient", cnn)
        Dim DR As OleDbDataReader = cmd.ExecuteReader

        ' Each row, in orientation order, sets the area of its orientation slot and passes the
        ' same row to Ombre.Apri.
        Do While DR.Read()
            AreeOrient(DR("orient")) = DR("area")
            Ombre.Apri(DR)
        Loop
        DR.Close()

    End Sub

    Public Overrides Sub ApriOrient(ByVal cnn As SQLiteConnection, ByVal ID As Integer)

        Dim cmd As New SQLiteCommand("SELECT * FROM parOrient WHERE IDpar=" &
                                    ID & " ORDER BY orient", cnn)
        Dim DR As SQLiteDataReader = cmd.ExecuteReader

        Do While DR.Read()
            AreeOrient(DR("orient")) = DR("area")
            Ombre.Apri(DR)
        Loop
        DR.Close()

    End Sub

    Public Overrides Sub Salva(ByVal cnn As SQLiteConnection, ByVal tabella As String,
                               ByVal tabellaMat As String, ByVal ID As Integer, ByVal IDpar As Integer)

        MyBase.Salva(cnn, tabella, tabellaMat, ID, IDpar)
        Dim cmd As New SQLiteCommand(cnn)
        ' If the update fails, the classMassa column is added with default 0, every row is set to
        ' 0, and the update is run again.
        Try
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=" & mClassMassa & " WHERE ID=" & ID &
                " AND IDpar=" & IDpar
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.CommandText = "ALTER TABLE " & tabella & " ADD classMassa TINYINT DEFAULT 0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=" & mClassMassa.ToString() &
                " WHERE ID=" & ID & " AND IDpar=" & IDpar
            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try

    End Sub

    Public Overrides Sub Salva(ByVal cnn As OleDbConnection, ByVal IDzona As Integer,
                               ByVal IDstrutt As Integer, ByVal IDpar As Integer, ByVal IDprog As Integer)

        ' OleDb binds parameters by position, so the order of the AddWithValue calls must match
        ' the placeholders.
        Dim cmd As New OleDbCommand("INSERT INTO parProg (IDzona, IDstrutt, IDpar, IDprog, bDivInt) " &
                                    "VALUES (@IDzona, @IDstrutt, @IDpar, @IDprog, @bDivInt)", cnn)
        With cmd.Parameters
            .AddWithValue("@IDzona", IDzona)
            .AddWithValue("@IDstrutt", IDstrutt)
            .AddWithValue("@IDpar", IDpar)
            .AddWithValue("@IDprog", IDprog)
            .AddWithValue("@bDivInt", bDivInt)
        End With
        cmd.ExecuteNonQuery()
        ' Writes one parOrient row for each orientation 0 to 8, clearing and refilling the reused
        ' command's parameters each time.
        For i As Integer = 0 To 8
            cmd.CommandText = "INSERT INTO parOrient (IDpar, orient, area, angOstrEst, angAggOrizz, " &
            "angAggVert) VALUES " &
            "(@IDpar, @orient, @area, @angOstrEst, @angAggOrizz, @angAggVert)"
            With cmd.Parameters
                .Clear()
                .AddWithValue("@IDpar", IDpar)
                .AddWithValue("@orient", i)
                .AddWithValue("@area", AreeOrient(i))
                .AddWithValue("@angOstrEst", Ombre.Ang(0, i))
                .AddWithValue("@angAggOrizz", Ombre.Ang(1, i))
                .AddWithValue("@angAggVert", Ombre.Ang(2, i))
            End With
            cmd.ExecuteNonQuery()
        Next
        ' Each of the nine shading objects is saved under its own orientation index.
        If Not ombreOra Is Nothing Then
            For i As Integer = 0 To 8
                ombreOra(i).Salva(cnn, it.anit.base.ClsPareteLeto.byTIPO_DATO.TSTRUTT, IDpar, i)
            Next
        End If

    End Sub

End Class
