' Works out the dynamic ground heat exchange for a floor on ground or, when bVsp is 1, a suspended
' floor over a ventilated crawl space, building on the inherited steady-state results. CalcLs
' drives everything in order: the base class sets mLs, then the Rc resistances are set, CalcHp
' finds the periodic depth and the Hpi/Hpe coefficients, CalcThetaV fills the monthly flow and
' virtual-temperature arrays, and DefPavTerra builds an equivalent layered floor. Salva stores the
' floor, the wall and, for a crawl space, the suspended floor as rows of the SQLite terra table.
Imports System.Data.SQLite
Imports it.anit.base

''' <summary>
''' definizione delle proprieta' flusso termico dal terreno 
''' EN ISO 13370:2018
''' </summary>
''' <remarks></remarks>
Public Class ClsTerraDina
  Inherits ClsTerra
  Dim mDelta As Double
  Dim mHpi As Double
  Dim mHpe As Double
  ''' <summary>
  ''' DefPavTerra replaces this, but only when mLs is nonzero.
  ''' </summary>
  Dim mPavTerra As New ClsPareteIcaro(Prog.climaOra)
  ''' <summary>
  ''' The virtual layer has thickness 1 and zero heat capacity, so setting Lambda to 1/ru gives it a
  ''' resistance of exactly ru with no thermal mass.
  ''' </summary>
  Dim mStratoVirt As New ClsMateriale()

  ''' <summary>
  ''' Months are indexed 1 to 12, so element 0 is never filled.
  ''' </summary>
  Dim mPhi(12) As Double
  Dim mThetaV(12) As Double

  ''' <summary>
  ''' Soil defaults are 0.5 m thick, c 1000 and rho 2000. A bVsp of 1 picks the crawl-space formulas
  ''' in every method.
  ''' </summary>
  Public Sub New(ByVal bVsp As Byte)
    MyBase.New(bVsp)
    mTerra.Spess = 0.5
    mTerra.C = 1000
    mTerra.Rho = 2000
    mStratoVirt.Spess = 1
    mStratoVirt.C = 0
  End Sub
  ''' <summary>
  ''' Terra is assigned last because its setter copies Chi and Res onto the cloned Pavimento and
  ''' Muri(0); CalcLs then gives the derived values.
  ''' </summary>
  Public Function Clone() As ClsTerraDina
    Dim t As New ClsTerraDina(mBvesp)
    t.Pavimento = Pavimento.Clone
    t.Muri(0) = Muri(0).Clone
    t.PavSosp = PavSosp.Clone
    t.TipoTerr = TipoTerr
    t.TipoScherm = TipoScherm
    t.Fw = Fw
    t.Eps = Eps
    t.Vvent = Vvent
    ' Each thermal bridge is cloned, so the copy does not share bridge objects with the source.
    t.ponti = ponti.Select(Function(p) p.Clone).ToList
    t.Terra = Terra.Clone()
    t.CalcLs()
    Return t
  End Function
  Private Sub DefPavTerra()
    Dim ru As Double
    If mLs = 0 Then Exit Sub
    If mBvesp = 1 Then 'pavimento sospeso su vespaio
      mPavTerra = New ClsPareteIcaro(Prog.climaOra, PavSosp)
      ' ru is the resistance left over so that the equivalent wall's total resistance matches
      ' Area/mLs once the surface resistance, the element's own 1/U and the soil's Res are
      ' accounted for.
      ru = PavSosp.Area / mLs - 1 / PavSosp.U + mPavTerra.Rse - Terra.Res
    Else
      mPavTerra = New ClsPareteIcaro(Prog.climaOra, Pavimento)
      ru = (Pavimento.Area + mP * mZ) / mLs - 1 / Pavimento.U + mPavTerra.Rse - Terra.Res
    End If
    ' The floor area is used even in the crawl-space case.
    mPavTerra.Area = Pavimento.Area
    'aggiungo strato terreno
    mPavTerra.materiali.Insert(0, mTerra)
    'aggiungo strato 
    If ru = 0 Then
      ' A zero ru gives Lambda 0 instead of dividing by zero.
      mStratoVirt.Lambda = 0
    Else
      mStratoVirt.Lambda = mStratoVirt.Spess / ru
    End If
    ' Both inserts go at index 0, so the layer order is virtual layer, then soil, then the
    ' original layers.
    mPavTerra.materiali.Insert(0, mStratoVirt)
    mPavTerra.CalcNd()
  End Sub
  ReadOnly Property PavTerra As ClsPareteIcaro
    Get
      Return mPavTerra
    End Get
  End Property
  Overrides Property Terra As ClsMateriale
    Get
      Return MyBase.Terra
    End Get
    Set(ByVal Value As ClsMateriale)
      MyBase.Terra = Value
      ' Thickness is forced back to 0.5 m after the base setter runs. Chi and Res are then pushed
      ' onto the floor and the wall as their ground values.
      mTerra.Spess = 0.5
      Pavimento.ChiG = Terra.Chi
      Pavimento.Rg = Terra.Res
      Muri(0).ChiG = Terra.Chi
      Muri(0).Rg = Terra.Res
    End Set
  End Property
  Private Sub CalcHp()
    ' With a zero product, delta and the coefficients keep their previous values.
    If mTerra.Rho * mTerra.C * mTerra.Lambda = 0 Then Exit Sub
    ' This is the periodic penetration depth for a one-year period in seconds. For example, lambda
    ' 2, rho 2000 and c 1000 give sqrt(31536000·2/(π·2e6)) ≈ 3.17 m.
    mDelta = Math.Sqrt(365 * 24 * 3600 * mTerra.Lambda / (Math.PI * mTerra.Rho * mTerra.C))
    mHpi = 0
    mHpe = 0
    If mLs = 0 Then Exit Sub
    If mBvesp = 1 Then
      'Vespaio
      mHpi = 1 / (1 / (Pavimento.Area * PavSosp.U) + 1 / ((Pavimento.Area + mZ * mP) * mTerra.Lambda / mDelta + Muri(0).U * mH * mP + mHV))
      ' The suspended floor's conductance Area·U is combined in series with the ground,
      ' buried-wall and ventilation path that also makes up the Hpi denominator.
      mHpe = (Pavimento.Area * PavSosp.U) * (0.37 * mP * mTerra.Lambda * (2 - Math.Exp(-mZ / mDelta)) * Math.Log(1 + mDelta / Pavimento.D) + Muri(0).U * mH * mP + mHV) / ((Pavimento.Area + mZ * mP) * mTerra.Lambda / mDelta + Muri(0).U * mH * mP + mHV + (Pavimento.Area * PavSosp.U))
    Else ' calcolo perimetrale
      '' le relazioni valgono solo D positivo
      If Pavimento.D > 0 Then
        '''calcolo da norma UNI EN ISO 13370
        mHpi += Pavimento.Area * (mTerra.Lambda / Pavimento.D) * Math.Sqrt(2 / (Math.Pow(1 + mDelta / Pavimento.D, 2) + 1))
        ' The floor terms are added only for a positive D, because the log and square-root
        ' relations need it.
        mHpe += 0.37 * mP * mTerra.Lambda * Math.Exp(-mZ / mDelta) * Math.Log(1 + mDelta / Pavimento.D)
      End If
      If Muri(0).D > 0 Then
        ' The buried-wall terms use depth times perimeter as the wall area and also need a
        ' positive D.
        mHpi += mZ * mP * (mTerra.Lambda / Muri(0).D) * Math.Sqrt(2 / (Math.Pow(1 + mDelta / Muri(0).D, 2) + 1))
        mHpe += 0.37 * mP * mTerra.Lambda * 2 * (1 - Math.Exp(-mZ / mDelta)) * Math.Log(1 + mDelta / Muri(0).D)
      End If
    End If
  End Sub

  Overrides Sub CalcLs()
    If Pavimento Is Nothing Then Exit Sub
    MyBase.CalcLs()
    ' Ub is used when it is nonzero; otherwise U is used.
    If Pavimento.Ub = 0 Then
      Pavimento.Rc = 1 / Pavimento.U
    Else
      Pavimento.Rc = 1 / Pavimento.Ub
    End If
    If Muri(0).Ub = 0 Then
      Muri(0).Rc = 1 / Muri(0).U
    Else
      Muri(0).Rc = 1 / Muri(0).Ub
    End If

    If mLs = 0 Then
      PavSosp.Rc = 1 / PavSosp.U
    Else
      ' With a nonzero mLs, the suspended floor's Rc becomes the area per unit ground coefficient.
      PavSosp.Rc = PavSosp.Area / mLs
    End If
    ' CalcThetaV reads mHpe, so CalcHp must run first. DefPavTerra runs last because it rebuilds
    ' the equivalent floor.
    CalcHp()
    CalcThetaV()
    DefPavTerra()
  End Sub
  Private Sub CalcThetaV()
    For i = 1 To 12
      ' The steady part is the same every month: mLs times the gap between the mean of Tint and
      ' TintE and the annual mean Tme.
      mPhi(i) = mLs * ((Prog.climaOra.Tint + Prog.climaOra.TintE) / 2 - Prog.climaOra.Tme)
      If mBvesp = 1 Then ' il vespaio e' sempre riscaldato
        mPhi(i) += mHpe * (Prog.climaOra.Tme - Prog.climaOra.Te(i))
      Else
        ' A floor on ground lags the outside temperature by one month, so January uses December.
        ' The crawl space uses the same month.
        If i = 1 Then
          mPhi(i) += mHpe * (Prog.climaOra.Tme - Prog.climaOra.Te(12))
        Else
          mPhi(i) += mHpe * (Prog.climaOra.Tme - Prog.climaOra.Te(i - 1))
        End If
      End If
      If mLs = 0 Then
        mThetaV(i) = Prog.climaOra.Te(i)
      Else
        ' The virtual temperature is the mean interior temperature minus Phi/mLs. For example, 20
        ' − 300/50 = 14.
        mThetaV(i) = (Prog.climaOra.Tint + Prog.climaOra.TintE) / 2 - mPhi(i) / mLs
      End If
    Next
  End Sub
  ''' <summary>
  ''' As the default property, instance(i) returns month i's flow.
  ''' </summary>
  Default ReadOnly Property Phi(ByVal Index As Integer) As Double
    Get
      Return mPhi(Index)
    End Get
  End Property
  ReadOnly Property ThetaV(ByVal Index As Integer) As Double
    Get
      Return mThetaV(Index)
    End Get
  End Property
  ReadOnly Property Delta As Double
    Get
      Return mDelta
    End Get
  End Property
  ReadOnly Property Hpi As Double
    Get
      Return mHpi
    End Get
  End Property
  ReadOnly Property Hpe As Double
    Get
      Return mHpe
    End Get
  End Property
  Overloads Sub Salva(ByRef cnn As SQLiteConnection, ByVal ID As Integer)
    Using cmd As New SQLiteCommand(cnn)
    Dim e As it.anit.base.ClsElemTerra

    ' Existing rows for this ID and type are deleted first, so saving again replaces them. If the
    ' table is missing, it is created and the delete is retried.
    cmd.CommandText = "DELETE FROM terra WHERE ID=" & ID & " AND tipo=" & mBvesp
    Try
      cmd.ExecuteNonQuery()
    Catch ex As Exception
      If ex.Message Like "*no such table*" Then
        MyBase.CreaTabella(cnn)
        cmd.ExecuteNonQuery()
      Else
        Throw
      End If

    End Try

    e = Pavimento
    ' tipoPar 1 is the floor. lungh holds the perimeter, and numbers go through VirgPunto.
    cmd.CommandText = "INSERT INTO terra (ID,tipo,tipoPar,descr,spess,chi,U,area,lungh,tipoTerr,lambda) VALUES (" & ID & "," & mBvesp & ",1,@descr," & AnitUtil.VirgPunto(e.Spess.ToString) & "," & AnitUtil.VirgPunto(e.Chi.ToString) & "," & AnitUtil.VirgPunto(e.U.ToString) & "," & AnitUtil.VirgPunto(e.Area.ToString) & "," & AnitUtil.VirgPunto(mP.ToString) & "," & mTipoTerr & "," & AnitUtil.VirgPunto(mTerra.Lambda.ToString) & ")"
    cmd.Parameters.Clear()
    cmd.Parameters.AddWithValue("@descr", e.Descr)
    cmd.ExecuteNonQuery()
    Try
      cmd.Parameters.Clear()
      ' Density and heat capacity are written by a separate UPDATE. A failure there is only shown
      ' in a message box, and saving continues.
      cmd.CommandText = "UPDATE terra SET rho=" & AnitUtil.VirgPunto(mTerra.Rho.ToString) & ", cp=" & AnitUtil.VirgPunto(mTerra.C.ToString) & " WHERE ID=" & ID & " AND tipo=" & mBvesp & " AND tipoPar=1"
      cmd.ExecuteNonQuery()
    Catch ex As Exception
      MessageBox.Show(ex.Message)
    End Try
    e = Muri(0)
    ' tipoPar 2 is the wall, and lungh holds the depth mZ.
    cmd.CommandText = "INSERT INTO terra (ID,tipo,tipoPar,descr,spess,chi,U,area,lungh) VALUES (" & ID & "," & mBvesp & ",2,@descr," & AnitUtil.VirgPunto(e.Spess.ToString) & "," & AnitUtil.VirgPunto(e.Chi.ToString) & "," & AnitUtil.VirgPunto(e.U.ToString) & "," & AnitUtil.VirgPunto(e.Area.ToString) & "," & AnitUtil.VirgPunto(mZ.ToString) & ")"
    cmd.Parameters.Clear()
    cmd.Parameters.AddWithValue("@descr", e.Descr)
    cmd.ExecuteNonQuery()
    If mBvesp = 1 Then
      e = PavSosp
      ' tipoPar 3 is written only for a crawl space. Its columns hold mH, mTipoScherm and mFw in
      ' lungh, tipoTerr and lambda.
      cmd.CommandText = "INSERT INTO terra (ID,tipo,tipoPar,descr,spess,chi,U,area,lungh,tipoTerr,lambda,V,eps) VALUES (" & ID & "," & mBvesp & ",3,@descr," & AnitUtil.VirgPunto(e.Spess.ToString) & "," & AnitUtil.VirgPunto(e.Chi.ToString) & "," & AnitUtil.VirgPunto(e.U.ToString) & "," & AnitUtil.VirgPunto(e.Area.ToString) & "," & AnitUtil.VirgPunto(mH.ToString) & "," & mTipoScherm & "," & AnitUtil.VirgPunto(mFw.ToString) & "," & AnitUtil.VirgPunto(mVvent.ToString) & "," & AnitUtil.VirgPunto(mEps.ToString) & ")"
      cmd.Parameters.Clear()
      cmd.Parameters.AddWithValue("@descr", e.Descr)
      cmd.ExecuteNonQuery()
    End If
    End Using
  End Sub


End Class
