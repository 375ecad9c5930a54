Imports System.Reflection

''' <summary>
''' Heating, cooling, internal gains, ventilation, their hourly rules and the archive of profiles,
''' through the zone's screens as the tree opens them.
''' </summary>
Public Class ProfiliTests

    ''' <summary>
    ''' Raises a protected event method of a control (OnKeyUp, OnCellClick...) as the user's key or
    ''' click does.
    ''' </summary>
    Private Shared Sub Evento(ByVal ctl As Control, ByVal metodo As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

    Private Shared Sub Scrivi(ByVal txt As TextBox, ByVal testo As String)
        txt.Text = testo
        Evento(txt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Answers the next FrmProfilo with a rule on the given weekdays (0 = Sunday), dates and
    ''' hours.
    ''' </summary>
    Private Shared Sub Regola(ByVal giorni() As Integer, ByVal dal As Date, ByVal al As Date, ByVal oraDa As Integer, ByVal oraA As Integer, ByVal valore As String)
        AllaProssimaFinestra(Of FrmProfilo)(Sub(f)
                                                Scrivi(f.TxtDescr, "Regola")
                                                f.GrpGiorni.Controls.OfType(Of CheckBox).Where(Function(c) c IsNot f.ChkGioTutti).ToList.ForEach(Sub(c) c.Checked = giorni.Contains(c.TabIndex))
                                                f.DtpIni.Value = dal
                                                f.DtpFin.Value = al
                                                f.OraIni.Value = oraDa
                                                f.OraFin.Value = oraA
                                                f.TxtValore.Text = valore
                                                f.BtnOK.PerformClick()
                                            End Sub)
    End Sub

    <Fact>
    Sub RiscaldamentoConProfiloSettimanale()
        SuFinestre(Sub()
                       Principale()
                       Zone("Giorno")
                       Dim f = Forms.FrmHeating
                       f.indZona = 1
                       f.Show()
                       Application.DoEvents()
                       f.RbtAmb1.Checked = True
                       Scrivi(f.TxtThetaSet, "20")
                       Scrivi(f.TxtPhit, "2.5")
                       f.CboEmiss.SelectedIndex = 2
                       ' Mondays of March, 8 to 17: 18 °C.
                       Regola({1}, #3/1/2015#, #3/31/2015#, 8, 17, "18")
                       f.BtnAgg.PerformClick()
                       Dim zo = Prog.edif.zone(0)
                       Assert.Equal(1, zo.BTipoAmbH)
                       Assert.Equal(2500.0, zo.PhiPnH.ValDef)
                       Assert.Equal(3, zo.TipoEmissH)
                       Assert.Equal(zo.FcH.ToString("0.00"), f.TxtFc.Text)
                       Assert.Equal("Lunedì", f.GrdThetaSet.Rows(0).Cells(3).Value)
                       Dim lun = AnitUtil.DataToOra(#3/2/2015#) - 24
                       Assert.Equal({20.0, 18, 18, 20}, {zo.ThetaSetH(lun + 7), zo.ThetaSetH(lun + 8), zo.ThetaSetH(lun + 17), zo.ThetaSetH(lun + 18)})
                       Assert.Equal(20.0, zo.ThetaSetH(lun + 24 + 12))
                       Assert.Equal(20.0, zo.ThetaSetH(AnitUtil.DataToOra(#2/23/2015#) - 12))
                       Assert.Equal(20.0, zo.ThetaSetH(AnitUtil.DataToOra(#4/6/2015#) - 12))
                       f.rbtAnno.Checked = True
                       Dim punti = f.ChrThetaSet.Series("serieH").Points
                       Assert.Equal(8760, punti.Count)
                       Assert.Equal(18.0, punti.First(Function(p) Date.FromOADate(p.XValue) = #3/2/2015 10:00:00 AM#).YValues(0))
                   End Sub)
    End Sub

End Class
