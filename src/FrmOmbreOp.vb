' Dialog that edits the shading settings of a ClsOmbreOra object in place and shows their monthly
' effect in a grid. The caller must set om and area before the form is activated, because the
' Activated handler copies their values into the controls. Each key-up handler parses its text
' box, writes the value straight into om, and calls AggiornaDecl to refresh the grid's third
' column. Width and height are tied through area, so editing one recomputes the other.
Imports it.zenvozo.base

Public Class FrmOmbreOp
    Public om As ClsOmbreOra
    Public area As Double

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Call ColForm(Me, My.Resources.icaro, applCol)
        Call MesiGrd(grdDecl, 0)

        ' Fills columns 0 and 1 for the twelve month rows from Prog.climaOra, converting the mean
        ' declination from radians to degrees (for example 0.4 rad shows as about 22.92).
        For M = 1 To 12
            grdDecl.Rows(M - 1).Cells(0).Value = Prog.climaOra.GiornoDeclMedia(M)
            grdDecl.Rows(M - 1).Cells(1).Value = Prog.climaOra.DeclMedia(M) * 180 / Math.PI
        Next
        grdDecl.CurrentCell = Nothing
    End Sub
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.Close()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub FrmOmbre_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        lblArea.Text = area.ToString("0.00")
        TxtHw.Text = om.Hw.ToString("0.00")
        TxtLw.Text = om.Lw.ToString("0.00")

        ' The handler is detached while the box is reset, so clearing it does not write om.Bobst =
        ' 0.
        RemoveHandler ChkObst.CheckedChanged, AddressOf ChkObst_CheckedChanged
        ChkObst.Checked = False
        GrpObst.Visible = False
        AddHandler ChkObst.CheckedChanged, AddressOf ChkObst_CheckedChanged

        ' With the handler reattached, checking the box here runs ChkObst_CheckedChanged, which
        ' shows the obstruction group and fills its fields.
        ChkObst.Checked = om.Bobst = 1

        Dim listControlli As List(Of RadioButton) = grpOrient.Controls.OfType(Of RadioButton)().ToList()
        ' All orientation buttons are cleared first, so at most one stays checked.
        listControlli.ForEach(Sub(x) x.Checked = False)

        ' Gamma is in radians and split into 45° sectors of half-width π/8. The boundaries are
        ' shared, so the first matching branch wins. For example, 0.5 rad lies between π/8 ≈ 0.393
        ' and 3π/8 ≈ 1.178, which gives SO. A value outside ±9π/8 leaves no button checked.
        Dim gamma As Double = om.Gamma
        If gamma >= -Math.PI / 8 AndAlso gamma <= Math.PI / 8 Then  'S
            rbtOrientS.Checked = True
        ElseIf gamma >= Math.PI / 8 AndAlso gamma <= 3 * Math.PI / 8 Then 'SO
            rbtOrientSO.Checked = True
        ElseIf gamma >= 3 * Math.PI / 8 AndAlso gamma <= 5 * Math.PI / 8 Then 'O
            rbtOrientO.Checked = True
        ElseIf gamma >= 5 * Math.PI / 8 AndAlso gamma <= 7 * Math.PI / 8 Then 'NO
            rbtOrientNO.Checked = True
        ElseIf gamma >= 7 * Math.PI / 8 AndAlso gamma <= 9 * Math.PI / 8 Then 'N
            rbtOrientN.Checked = True

        ElseIf gamma >= -3 * Math.PI / 8 AndAlso gamma <= -Math.PI / 8 Then 'SE
            rbtOrientSE.Checked = True
        ElseIf gamma >= -5 * Math.PI / 8 AndAlso gamma <= -3 * Math.PI / 8 Then 'E
            rbtOrientE.Checked = True
        ElseIf gamma >= -7 * Math.PI / 8 AndAlso gamma <= -5 * Math.PI / 8 Then 'NE
            rbtOrientNE.Checked = True
        ElseIf gamma >= -9 * Math.PI / 8 AndAlso gamma <= -7 * Math.PI / 8 Then 'N
            rbtOrientN.Checked = True
        End If


        Call AggiornaDecl()
    End Sub

    Private Sub AggiornaDecl()
        For M = 1 To 12
            ' Column 2 shows om.FshMedio for each month. It is reread after every edit, so it
            ' always reflects om's current state.
            grdDecl.Rows(M - 1).Cells(2).Value = om.FshMedio(M, 0)
        Next
        grdDecl.CurrentCell = Nothing
    End Sub

    Private Sub ChkObst_CheckedChanged(sender As Object, e As EventArgs) Handles ChkObst.CheckedChanged
        If ChkObst.Checked Then
            ' The product is zero if either window dimension is zero. Unchecking here re-enters
            ' this handler through its Else branch, which sets Bobst to 0.
            If (om.Lw * om.Hw = 0) Then
                ChkObst.Checked = False
                MessageBox.Show("Inserire le dimensioni della struttura")
                TxtLw.Focus()
            Else
                om.Bobst = 1
                GrpObst.Visible = True
                TxtH0.Text = om.H0.ToString
                TxtLobst.Text = om.Lobst.ToString()
                TxtHobst.Text = om.Hobst.ToString
            End If
        Else
            om.Bobst = 0
            GrpObst.Visible = False
        End If
        Call AggiornaDecl()
    End Sub

    Private Sub TxtLobst_KeyUp(sender As Object, e As EventArgs) Handles TxtLobst.KeyUp
        om.Lobst = Val(VirgPunto(TxtLobst.Text))
        Call AggiornaDecl()
    End Sub

    Private Sub TxtHobst_KeyUp(sender As Object, e As EventArgs) Handles TxtHobst.KeyUp
        om.Hobst = Val(VirgPunto(TxtHobst.Text))
        Call AggiornaDecl()
    End Sub

    Private Sub TxtH0_KeyUp(sender As Object, e As EventArgs) Handles TxtH0.KeyUp
        om.H0 = Val(VirgPunto(TxtH0.Text))
        Call AggiornaDecl()
    End Sub

    Private Sub TxtLH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHw.KeyPress, TxtHobst.KeyPress, TxtLw.KeyPress, TxtLobst.KeyPress, TxtH0.KeyPress
        ' Each typed character is replaced by whatever Reali returns for it.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxtLw_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLw.KeyUp
        ' The new width is stored even when it is not positive. Only a positive width recomputes
        ' the height from area (for example, area 2.4 and Lw 1.2 give Hw 2.00) and refreshes the
        ' grid.
        om.Lw = Val(VirgPunto(TxtLw.Text))
        If (om.Lw > 0) Then
            om.Hw = area / om.Lw
            TxtHw.Text = om.Hw.ToString("0.00")
            Call AggiornaDecl()
        End If

    End Sub

    Private Sub TxtHw_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtHw.KeyUp
        ' Mirrors the width handler: a positive height sets Lw = area / Hw.
        om.Hw = Val(VirgPunto(TxtHw.Text))
        If (om.Hw > 0) Then
            om.Lw = area / om.Hw
            TxtLw.Text = om.Lw.ToString("0.00")
            Call AggiornaDecl()
        End If
    End Sub

End Class
