' Extends a wall with a lumped thermal model: a node count mNd, a capacity per node in mCpl and a
' conductance between adjacent nodes in mHpl, each built according to Buni. The setters of U, Chi,
' Bint and ClassMassa, together with CalcU, recompute these values so they stay consistent with
' the current data. CalcNd refreshes Hpl and Cpl only once those arrays have been allocated. Clone
' copies a wall, optionally with its sides swapped, and CloneDiv builds on it to keep only the
' part holding half of the heat capacity. Apri and Salva handle classMassa on top of the base
' persistence.
Option Strict Off
Option Explicit On

Imports it.zenvozo.base

Partial Public Class ClsPareteIcaro
    Inherits ClsPareteLeto

    ''' <summary>
    ''' With Binv = 1 the copy is mirrored: each cloned layer is inserted at index 0, so the layer
    ''' order is reversed, and the inner and outer resistances and capacities are swapped as well.
    ''' </summary>
    Public Function Clone(ByVal Binv As Byte) As ClsPareteIcaro
        Dim d As ClsPareteIcaro
        Dim dm As ClsMateriale

        ' The copy takes its climate from hourly shadow 1; slots 1 to 8 are cloned further down.
        d = New ClsPareteIcaro(ombreOra(1).Clima)
        d.descr = descr
        d.Orient = mOrient
        For Each dm In materiali
            dm = dm.Clone
            If Binv = 1 Then
                d.materiali.Insert(0, dm)
            Else
                d.materiali.Add(dm)
            End If
        Next
        If materiali.Count > 0 Then
            ' These recalculations run on the source wall, not on d, so that mMassaSup and mU are
            ' current before they are copied.
            CalcMassaSup()
        End If

        d.Spess = mSpess
        d.MassaSup = mMassaSup

        'Tutto ciò e' rifatto tra poco in CalcU, però se non ci sono 
        'materiali la CalcU non viene eseguita e si obbliga a mettere
        ' assai prima la UTen
        'ma però è un problema avere U e Utot che possono non coincidere 
        'forse la UTen andrebbe messa separata da U
        If materiali.Count > 0 Then
            CalcU()
        End If
        If Binv = 1 Then
            d.Rse = mRsi
            d.Rsi = mRse
            d.ChiInt = mChiEst
            d.ChiEst = mChiInt
        Else
            d.Rse = mRse
            d.Rsi = mRsi
            d.ChiInt = mChiInt
            d.ChiEst = mChiEst
        End If

        ' U and Chi are assigned after d's layers are in place, because their setters run CalcNd
        ' on d, and CalcNd reads d.materiali.
        d.U = mU
        d.Yie = mYie

        d.tipoDato = tipoDato
        d.bChius = bChius
        d.bDivInt = bDivInt

        d.SupEst = SupEst.Clone
        For i = 0 To 8
            d.AreeOrient(i) = mAreeOrient(i)
        Next
        d.Ombre = Ombre.Clone
        d.ClassMassa = mClassMassa
        ' Under inversion classes 1 and 2 swap (1 becomes 2, 2 becomes 1), a class of 0 becomes 3,
        ' and classes 3 and above are kept.
        If Binv = 1 AndAlso mClassMassa < 3 Then
            d.ClassMassa = 3 - mClassMassa
        End If
        d.Chi = mChi

        For i = 1 To 8
            d.ombreOra(i) = ombreOra(i).Clone
        Next

        Return d
    End Function

    Public Function CloneDiv(ByVal Binv As Byte) As ClsPareteIcaro
        Dim d As ClsPareteIcaro
        Dim i As Integer
        Dim chin As Double
        Dim ds As Double
        Dim dm As ClsMateriale

        ' Layers are removed from the front of the clone, re-running CalcU each time, until the
        ' remaining Chi drops below half of the source's. The last removed layer is then put back
        ' with a thickness that makes up exactly the missing capacity.
        d = Clone(Binv)

        'taglio della parete composita
        chin = mChi / 2
        i = 0
        'in questa repeat viene fatto il taglio della parete, la condizione di uscita su "d.Chi < chin"
        'che va letta come condizione di uscita fino a che chin di d non è minore di chi della parete/2,
        'i=0 rimane su piano ambiente, poi con una serie di remove si scende fino al piano successivo che contiene
        'chin compreso nel materiale daccapo sommerso.
        Do Until d.Chi < chin
            ' When every layer has gone and Chi is still not below half, the loop exits without
            ' counting that pass. The last layer is then the one that gets reinserted.
            If d.materiali.Count = 0 Then
                d.descr = d.descr
                Exit Do
            Else
                d.materiali.RemoveAt(0)
                d.CalcU()
            End If
            i = i + 1
        Loop
        ' After the decrement, i indexes the last layer removed. It is -1 when nothing was
        ' removed, for example when the source has no layers.
        i = i - 1
        If i >= 0 Then
            ds = chin - d.Chi
            ' When Binv = 1, d holds the layers in reverse order, so d's i-th front layer is
            ' source layer Count-1-i.
            dm = If(Binv = 1, materiali(materiali.Count - 1 - i), materiali(i)).Clone
            ' Trace: source Chi 200, so chin is 100, with layers of 60, 80 and 60. Two removals
            ' leave 60, i becomes 1 and ds is 40. Layer 1 is reinserted, scaled to carry 40 of its
            ' 80.
            dm.Spess = 1000 * ds / (dm.Rho * dm.C)
            d.materiali.Insert(0, dm)
            d.CalcTot()
        End If
        d.AreeOrient(0) = mArea
        With d
            .ClassMassa = mClassMassa
            ' The suffix is "-1" for a direct cut and "-2" for an inverted one.
            .descr = descr & "-" & (Binv + 1)
            ' Classes 3 and 5 of the whole wall are mapped to 1 and 2 for the half wall.
            If .ClassMassa = 3 Then .ClassMassa = 1
            If .ClassMassa = 5 Then .ClassMassa = 2
        End With
        Return d
    End Function

    Public ReadOnly Property Nd() As Integer
        Get
            Nd = mNd
        End Get
    End Property

    Default Public ReadOnly Property Hpl(ByVal Index As Integer) As Double
        Get
            Hpl = mHpl(Index)
        End Get
    End Property


    Public ReadOnly Property Cpl(ByVal Index As Integer) As Double
        Get
            Cpl = mCpl(Index)
        End Get
    End Property

    Public Property ClassMassa() As Byte
        Get
            ClassMassa = mClassMassa
        End Get
        Set(ByVal Value As Byte)
            mClassMassa = Value
            ' Only Cpl depends on the mass class, so Hpl is left as it is.
            CalcCpl()
        End Set
    End Property
    Public Overrides Property U() As Double
        Get
            U = MyBase.U
        End Get
        Set(ByVal Value As Double)
            MyBase.U = Value
            ' Changing U can change mNd and the conductances, so the node model is rebuilt.
            CalcNd()
        End Set
    End Property

    Public Overrides Property Chi() As Double
        Get
            Chi = MyBase.Chi
        End Get
        Set(ByVal Value As Double)
            MyBase.Chi = Value
            CalcNd()
        End Set
    End Property


    Public Overrides Property Bint() As Byte
        Get
            Bint = MyBase.Bint
        End Get
        Set(ByVal Value As Byte)
            MyBase.Bint = Value
            CalcCpl()
            ' Bint selects between the two Buni 0 distributions in both CalcCpl and CalcHpl.
            ' Setting it is therefore what allocates both arrays in the first place.
            CalcHpl()
        End Set
    End Property

    Public Overrides Sub CalcU()
        MyBase.CalcU()
        CalcNd()
    End Sub

    Public Sub CalcNd()
        Dim i As Integer

        Select Case Buni
            Case 0 'usa normativa UNI TS 11300/1
                mNd = 5
            Case 1, 2
                ' Buni 1 gives 2 plus the layers' Nd; Buni 2 gives 1 plus that sum. Trace: Buni 1
                ' with layers of Nd 2 and 3 gives 7. Any other Buni leaves mNd unchanged.
                mNd = 3 - Buni
                For i = 0 To materiali.Count - 1
                    mNd += materiali(i).Nd
                Next
                If mNd < 2 Then mNd = 2
        End Select
        ' Arrays that have not yet been allocated are skipped here; they are first created by the
        ' ClassMassa, Bint or Apri paths.
        If mHpl IsNot Nothing Then CalcHpl()
        If mCpl IsNot Nothing Then CalcCpl()
    End Sub

    Private Sub CalcCpl()
        Dim i As Integer
        Dim j As Integer

        Select Case Buni
            Case 0 'usa normativa UNI TS 11300/1
                ReDim mCpl(4)
                ' Five nodes, 0 to 4. The class decides how 1000·Chi is shared among them. With
                ' Bint > 1, node 1 takes mChiG and node 0 stays 0. In the other branch, class 4
                ' sums to 1/8 + 3/4 + 1/8.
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
                            mCpl(2) = 1000 * mChi / 4
                            mCpl(3) = 1000 * mChi / 2
                            mCpl(4) = 1000 * mChi / 4
                        Case 5
                            mCpl(3) = 1000 * mChi
                    End Select
                    mCpl(1) = mChiG
                    mCpl(0) = 0
                Else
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
            Case 1 'nd=matdiv/nstr +1
                ' Each layer's capacity is split evenly over its Nd nodes, starting at index 1.
                ' Node 0 and the last node stay 0.
                ReDim mCpl(0 To mNd - 1)
                j = 0
                For i = 0 To materiali.Count - 1
                    For k = j + 1 To j + materiali(i).Nd
                        mCpl(k) = 1000 * materiali(i).Chi / materiali(i).Nd
                    Next k
                    j += materiali(i).Nd
                Next i
            Case 2 'nd=matdiv/nstr +1  (era 3)
                ReDim mCpl(0 To mNd - 1)
                j = 0
                ' Each layer gives half a slice to its two boundary nodes and a full slice to the
                ' nodes in between. A node shared by two layers adds both halves through +=.
                ' Trace: one layer with Nd 2 and Chi 0.1 gives 25, 50, 25.
                mCpl(0) = 0
                For i = 0 To materiali.Count - 1
                    mCpl(j) += 500 * materiali(i).Chi / materiali(i).Nd
                    For k = j + 1 To j + materiali(i).Nd - 1
                        mCpl(k) = 1000 * materiali(i).Chi / materiali(i).Nd
                    Next k
                    mCpl(j + materiali(i).Nd) = 500 * materiali(i).Chi / materiali(i).Nd
                    j += materiali(i).Nd
                Next i
        End Select
    End Sub

    Private Sub CalcHpl()
        Dim i As Integer
        Dim j As Integer

        Select Case Buni
            Case 0 'usa normativa UNI TS 11300/1

                ReDim mHpl(4)
                If mBint > 1 Then
                    ' If the product is not positive, all five conductances keep their ReDim value
                    ' of 0. Index 4 is never assigned.
                    If mRc * mRg > 0 Then
                        mHpl(0) = 2 / mRg
                        mHpl(1) = 1 / (mRc / 4 + mRg / 2)
                        mHpl(2) = 2 / mRc
                        mHpl(3) = 4 / mRc
                    End If
                Else
                    If mRes > 0 Then
                        mHpl(0) = 6 / mRes
                        mHpl(1) = 3 / mRes
                        mHpl(2) = 3 / mRes
                        mHpl(3) = 6 / mRes
                    End If
                End If
            Case 1
                ' mNd-1 conductances. The two outer links are half slices, at 2·Nd·λ/s, the inner
                ' links are whole slices, and layer joints are half slices in series. Trace: Nd 2,
                ' λ 1, s 0.2 gives 20, 10, 20, whose resistances sum to 0.2 = s/λ.
                ReDim mHpl(0 To mNd - 2)
                j = 0
                'Caso della parete senza materiali!
                If materiali.Any = False Then
                    If mU = 0 Then
                        mHpl(0) = 0
                        Exit Sub
                    Else
                        ' With no layers mNd is 2, so there is one conductance, taken from 1/U
                        ' minus the fixed 0.17.
                        mHpl(0) = 1 / (1 / mU - 0.17)
                        Exit Sub
                    End If
                End If

                mHpl(0) = 2 * materiali(0).Nd * materiali(0).Lambda / materiali(0).Spess
                For i = 0 To materiali.Count - 1
                    For k = j + 1 To j + materiali(i).Nd - 1
                        mHpl(k) = materiali(i).Nd * materiali(i).Lambda / materiali(i).Spess
                    Next k
                    If i = materiali.Count - 1 Then
                        mHpl(mNd - 2) = 2 * materiali(i).Nd * materiali(i).Lambda / materiali(i).Spess
                    Else
                        mHpl(j + materiali(i).Nd) = 1 / (materiali(i).Spess / (2 * materiali(i).Nd * materiali(i).Lambda) + materiali(i + 1).Spess / (2 * materiali(i + 1).Nd * materiali(i + 1).Lambda))
                    End If
                    j += materiali(i).Nd
                Next i
            Case 2
                ' Here each of the mNd-1 links is a whole slice, Nd·λ/s, with no half slices at
                ' the surfaces.
                ReDim mHpl(0 To mNd - 2)
                j = 0
                'Caso della parete senza materiali!
                If Not materiali.Any Then
                    ' With no layers mNd is 1, and the ReDim above leaves an empty array, so one
                    ' slot is allocated explicitly.
                    ReDim mHpl(0)
                    mHpl(0) = 1 / (1 / mU - 0.17)
                    Exit Sub
                End If
                For i = 0 To materiali.Count - 1
                    For k = j To j + materiali(i).Nd - 1
                        mHpl(k) = materiali(i).Nd * materiali(i).Lambda / materiali(i).Spess
                    Next k
                    j += materiali(i).Nd
                Next i
        End Select
    End Sub

    Public Overloads Overrides Sub Apri(DR As IDataReader)
        MyBase.Apri(DR)
        Try
            ' If classMassa cannot be read, the error is swallowed, and the mass class and Cpl
            ' keep their previous values.
            mClassMassa = DR("classMassa")
            CalcCpl()
        Catch

        End Try
    End Sub

    Public Overloads Overrides Sub Apri(cnn As SQLite.SQLiteConnection, tabella As String, tabellaMat As String, ID As Integer, IDpar As Integer, Optional cat As String = "")
        MyBase.Apri(cnn, tabella, tabellaMat, ID, IDpar, cat)
    End Sub

    Public Overloads Overrides Sub Apri(cnn As OleDb.OleDbConnection, tabella As String, tabellaMat As String, ID As Integer, IDpar As Integer, Optional cat As String = "")
        MyBase.Apri(cnn, tabella, tabellaMat, ID, IDpar, cat)
    End Sub

    Public Overrides Sub Salva(cnn As SQLite.SQLiteConnection, tabella As String, tabellaMat As String, ID As Integer, IDpar As Integer)
        Dim cmd As SQLite.SQLiteCommand
        MyBase.Salva(cnn, tabella, tabellaMat, ID, IDpar)
        cmd = New SQLite.SQLiteCommand(cnn)
        Try
            ' If the UPDATE fails for any reason, the catch adds the classMassa column with
            ' default 0, zeroes it in every row, and then retries this row's update. The command
            ' is disposed in every case.
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=" & mClassMassa & " WHERE ID=" & ID & " AND IDpar=" & IDpar
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            'provo ad aggiungere il campo correttivo e poi il valore
            cmd.CommandText = "ALTER TABLE " & tabella & " ADD classMassa TINYINT DEFAULT 0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE " & tabella & " SET classMassa=" & mClassMassa.ToString & " WHERE ID=" & ID & " AND IDpar=" & IDpar
            cmd.ExecuteNonQuery()
        Finally
            cmd.Dispose()
        End Try

    End Sub

End Class
