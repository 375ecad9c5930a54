' A dialog that edits one ClsProfiloOrario held in the public field profilo. Tipo decides the
' label, the unit and how the value is scaled. On activation the form swaps profilo for a clone
' and fills every control from it. The change handlers then write each edit straight back into
' that clone. Handlers are detached while the code sets the values, so filling the controls does
' not feed back into profilo.
Imports System.Windows.Forms
Imports it.zenvozo.base
Public Class FrmProfilo

    ''' <summary>
    ''' Replaced by a clone on every activation, so edits land on the clone, not on the object
    ''' assigned before the form was shown.
    ''' </summary>
    Public profilo As New ClsProfiloOrario
    ''' <summary>
    ''' Compared against Graph.TipoGrafico members; selects caption, unit and the scaling between
    ''' the typed text and profilo.Valore.
    ''' </summary>
    Public Tipo As Byte

    Public Sub New()
        InitializeComponent()
        ColForm(Me, My.Resources.icaro, applCol)
    End Sub
    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        profilo.DataInizio = DtpIni.Value
    End Sub
    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        profilo.DataFine = DtpFin.Value
    End Sub
    Private Sub OraIni_ValueChanged(sender As Object, e As EventArgs) Handles OraIni.ValueChanged
        profilo.OraInizio = OraIni.Value
    End Sub
    Private Sub OraFin_ValueChanged(sender As Object, e As EventArgs) Handles OraFin.ValueChanged
        profilo.OraFine = OraFin.Value
    End Sub
    Private Sub ChkGioTutti_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGioTutti.CheckedChanged
        ' Except leaves out the "all" box itself; each day box it changes raises
        ' ChkGio_CheckedChanged, which updates BgiornoSett.
        For Each chk As CheckBox In GrpGiorni.Controls.OfType(Of CheckBox).Except({ChkGioTutti})
            chk.Checked = ChkGioTutti.Checked
        Next
    End Sub
    Private Sub ChkGio_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGioLu.CheckedChanged, ChkGioMa.CheckedChanged, ChkGioMe.CheckedChanged, ChkGioGio.CheckedChanged, ChkGioVe.CheckedChanged, ChkGioSa.CheckedChanged, ChkGioDo.CheckedChanged
        With CType(sender, CheckBox)
            ' TabIndex doubles as the day index into BgiornoSett, 0 to 6 as in the loop in
            ' Activated; Convert.ToByte stores 1 when checked and 0 when not.
            profilo.BgiornoSett(.TabIndex) = Convert.ToByte(.Checked)
        End With
    End Sub
    Private Sub TxtAppInt_TextChanged(sender As Object, e As EventArgs) Handles TxtValore.TextChanged
        Select Case Tipo
            Case Graph.TipoGrafico.PortAria
                ' Example: PortAria typed 360 stores 360 / 3600 = 0.1; PotElett typed 2.5 stores
                ' 2500; PotFrig typed 2 stores -2000. Text Val cannot read as a number gives 0.
                profilo.Valore = Val(VirgPunto(TxtValore.Text)) / 3600
                Exit Select
            Case Graph.TipoGrafico.PotElett
                profilo.Valore = Val(VirgPunto(TxtValore.Text)) * 1000
                Exit Select
            Case Graph.TipoGrafico.PotFrig
                profilo.Valore = Val(VirgPunto(TxtValore.Text)) * -1000
                Exit Select
            Case Else
                profilo.Valore = Val(VirgPunto(TxtValore.Text))
                Exit Select
        End Select
    End Sub
    Private Sub TxtDescr_KeyUp(sender As Object, e As EventArgs) Handles TxtDescr.KeyUp
        profilo.descr = TxtDescr.Text
    End Sub
    Private Sub TxtAppInt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValore.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub
    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        Close()
        DialogResult = DialogResult.Cancel
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Close()
        DialogResult = DialogResult.OK
    End Sub
    Private Sub FrmProfilo_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Working on a copy means the object assigned before showing is not altered.
        profilo = profilo.Clone
        Select Case Tipo
            Case Graph.TipoGrafico.ApportiInterni
                LblVal.Text = "Apporti interni"
                LblUMval.Text = "W"
                Exit Select
            Case Graph.TipoGrafico.PortAria
                LblVal.Text = "Portata d'aria"
                LblUMval.Text = "m³/ora"
                Exit Select
            Case Graph.TipoGrafico.SetPointMan, Graph.TipoGrafico.SetPointNat
                LblVal.Text = "Temperatura"
                LblUMval.Text = "°C"
                Exit Select
            Case Graph.TipoGrafico.PotElett, Graph.TipoGrafico.PotFrig
                LblVal.Text = "Potenza"
                LblUMval.Text = "kW"
                Exit Select
            Case Else
                LblVal.Text = ""
                LblUMval.Text = ""
        End Select
        TxtDescr.Text = profilo.descr
        DtpIni.Value = profilo.DataInizio
        DtpFin.Value = profilo.DataFine
        OraIni.Value = profilo.OraInizio
        OraFin.Value = profilo.OraFine
        ' Detached so clearing the "all" box does not clear every day box that is loaded below.
        RemoveHandler ChkGioTutti.CheckedChanged, AddressOf ChkGioTutti_CheckedChanged
        ChkGioTutti.Checked = False
        AddHandler ChkGioTutti.CheckedChanged, AddressOf ChkGioTutti_CheckedChanged
        For tl As Integer = 0 To 6
            ' Day boxes are matched by TabIndex, so a day box whose TabIndex is outside 0 to 6 is
            ' never loaded.
            GrpGiorni.Controls.OfType(Of CheckBox).Where(Function(x) x.TabIndex = tl).ToList.ForEach(
            Sub(chk)
                ' Only a stored value of exactly 1 shows as checked.
                chk.Checked = profilo.BgiornoSett(tl) = 1
            End Sub)
        Next
        RemoveHandler TxtValore.TextChanged, AddressOf TxtAppInt_TextChanged
        Select Case Tipo
            Case Graph.TipoGrafico.PortAria
                ' Inverse of the conversions in TxtAppInt_TextChanged. The handler is detached here
                ' so that the displayed text does not rewrite Valore.
                TxtValore.Text = (profilo.Valore * 3600).ToString
                Exit Select
            Case Graph.TipoGrafico.PotElett
                ' Three decimals in kW. A stored 2500 shows 2.500 in the current culture's number
                ' format.
                TxtValore.Text = (profilo.Valore / 1000).ToString("0.000")
                Exit Select
            Case Graph.TipoGrafico.PotFrig
                TxtValore.Text = (profilo.Valore / -1000).ToString("0.000")
                Exit Select
            Case Else
                ' SetPoint and ApportiInterni values are stored unscaled and shown with one
                ' decimal.
                TxtValore.Text = profilo.Valore.ToString("0.0")
                Exit Select
        End Select
        ' Reattached so later typing updates Valore again.
        AddHandler TxtValore.TextChanged, AddressOf TxtAppInt_TextChanged
    End Sub
End Class
