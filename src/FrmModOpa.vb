' Edits one wall object, parete, through a dialog whose controls mirror its properties. Each
' Activated event shows or hides the mass panel and reloads every control from parete through
' Carica, and each control's change handler writes its value straight back into parete through
' casts to its base types. The layers button hands a Clone(0) of parete to FrmParete and takes a
' Clone(0) of whatever that form returns. Cancel blanks the description, while OK requires a
' description and, when Prog.edif.Buni is 0, a mass class.
Imports System.Windows.Forms
Imports it.anit.base

Public Class FrmModOpa

	Public parete As ClsPareteIcaro = New ClsPareteIcaro(Prog.climaOra)
	Private sFil As String = ""
	Private bOr As Byte
	Private Sub TxtDescr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrOpa.TextChanged
		CType(parete, ClsPareteBase).descr = txtDescrOpa.Text
	End Sub
	''' <summary>
	''' The radio button's Tag becomes the colour index, then the Alpha that parete reports
	''' afterwards is shown in txtAlpha.
	''' </summary>
	Private Sub RbtCol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtColChiaro.CheckedChanged, rbtColMedio.CheckedChanged, rbtColScuro.CheckedChanged
		With CType(sender, RadioButton)
			If .Checked Then
				CType(parete, ClsPareteTermica).SupEst.IndCol = CByte(.Tag)
				Me.txtAlpha.Text = CType(parete, ClsPareteTermica).SupEst.Alpha.ToString
			End If
		End With
	End Sub

	Private Sub Txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEps.KeyPress, txtAlpha.KeyPress
		e.KeyChar = AnitUtil.Reali(e.KeyChar)
	End Sub
	Private Sub TxtAlpha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlpha.TextChanged
		' Val stops at the first character it cannot parse, so empty text stores 0.
		CType(parete, ClsPareteTermica).SupEst.Alpha = Val(AnitUtil.VirgPunto(Me.txtAlpha.Text))
	End Sub
	Private Sub TxtEps_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEps.TextChanged
		CType(parete, ClsPareteTermica).SupEst.Eps = Val(AnitUtil.VirgPunto(Me.txtEps.Text))
	End Sub
	''' <summary>
	''' Setting controls here fires their change handlers, which write back into parete. That is why
	''' Bint, Orient and Alpha are read first. A colour radio button replaces Alpha, and txtAlpha is
	''' then reset to the saved dAlpha.
	''' </summary>
	Private Sub Carica()
		Dim bInt As Byte = Me.parete.Bint
		Dim iOr As Integer = CType(parete, ClsPareteTermica).Orient
		Dim dAlpha As Double = CType(parete, ClsPareteTermica).SupEst.Alpha
		Me.txtDescrOpa.Text = CType(parete, ClsPareteBase).descr
		LblU.Text = parete.U.ToString("0.000")
		LblChi.Text = parete.Chi.ToString("0.0")
		LblSpess.Text = CType(parete, ClsPareteBase).Spess.ToString("0.000")
		If bInt = 0 Then
			Me.chkSupEst.Checked = True
			Me.grpColore.Visible = True
		Else
			Me.chkSupEst.Checked = False
			Me.grpColore.Visible = False
		End If
		Select Case CType(parete, ClsPareteTermica).SupEst.IndCol
			Case 1
				Me.rbtColChiaro.Checked = True
			Case 2
				Me.rbtColMedio.Checked = True
			Case 3
				Me.rbtColScuro.Checked = True
		End Select
		Me.txtAlpha.Text = dAlpha.ToString
		Me.txtEps.Text = CType(parete, ClsPareteTermica).SupEst.Eps.ToString
		' Orient 0 or -2 selects horizontal, -1 selects floor, and any other value selects
		' vertical.
		Select Case iOr
			Case 0, -2
				Me.rbtOrientOrizz.Checked = True
			Case -1
				Me.rbtOrientPav.Checked = True
			Case Else
				Me.rbtOrientVert.Checked = True
		End Select
		Me.chkChius.Checked = (parete.bChius = 1)
		' A ClassMassa of 0 gives index -1, which leaves the combo with no selection.
		CboClassMassa.SelectedIndex = parete.ClassMassa - 1
	End Sub

	Public Sub New()

		' La chiamata è richiesta da Progettazione Windows Form.
		InitializeComponent()

		' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
		AnitForm.ColForm(Me, My.Resources.icaro, applCol)

	End Sub
	Private Sub BtnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
		' A blank description is the cancelled state, and BtnOK_Click rejects that same state.
		CType(Me.parete, ClsPareteBase).descr = ""
		Me.Close()
	End Sub
	Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
		If CType(parete, ClsPareteBase).descr = "" Then
			MsgBox("Selezionare la struttura da inserire")
			Exit Sub
		End If
		If Prog.edif.Buni = 0 And parete.ClassMassa = 0 Then
			MsgBox("Selezionare la distribuzione della massa")
			Exit Sub
		End If
		Me.Close()
	End Sub
	''' <summary>
	''' This also runs when FrmParete closes and focus returns, so Carica reloads the controls
	''' again.
	''' </summary>
	Private Sub FrmOpache_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Me.PnlMassa.Visible = (Prog.edif.Buni = 0)
		Me.Carica()
	End Sub

	Private Sub BtnStrat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStrat.Click
		FrmParete.parete = parete.Clone(0)
		FrmParete.ShowDialog()
		' If FrmParete.parete is Nothing after the dialog, the current parete is kept.
		If FrmParete.parete IsNot Nothing Then
			parete = FrmParete.parete.Clone(0)
			Carica()
		End If
	End Sub
	Private Sub ChkSupEst_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSupEst.CheckedChanged
		' A checked box stores Bint 0 (outer surface), and an unchecked box stores 1.
		parete.Bint = Convert.ToByte(Not (Me.chkSupEst.Checked))
		grpColore.Visible = Me.chkSupEst.Checked
	End Sub
	Private Sub RbtOrient_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtOrientOrizz.CheckedChanged, rbtOrientPav.CheckedChanged, rbtOrientVert.CheckedChanged
		With CType(sender, RadioButton)
			If .Checked Then
				CType(parete, ClsPareteTermica).Orient = .Tag
				' Example: a Tag of 0 gives bOr 1, while a floor (Orient -1) is set to 3 below.
				bOr = CType(parete, ClsPareteTermica).Orient + 1
				If CInt(CType(parete, ClsPareteTermica).Orient) = -1 Then
					'pavimento
					bOr = 3
				End If
			End If
		End With
	End Sub
	Private Sub ChkChius_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkChius.CheckedChanged
		parete.bChius = Convert.ToByte(chkChius.Checked)
	End Sub

	Private Sub CboClassMassa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClassMassa.SelectedIndexChanged
		' The stored value is the index plus one, so the first entry gives ClassMassa 1.
		CType(parete, ClsPareteIcaro).ClassMassa = CboClassMassa.SelectedIndex + 1

	End Sub
End Class
