' Lets the user edit a width and height whose product stays at a fixed Area. The caller sets the
' public fields, each keystroke in one box recomputes the other, and the edited values are left in
' Lw and Hw when the form closes.
Imports it.anit.base.AnitForm
Imports it.anit.base.AnitUtil

Public Class FrmAreaFin

    Public Area As Double
    Public Lw As Double
    Public Hw As Double
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Inserire il codice di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.icaro, applCol)
    End Sub
    ''' <summary>
    ''' Activated fires each time the form regains focus, so the boxes are rewritten from the fields
    ''' every time.
    ''' </summary>
    Private Sub FrmAreaFin_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        TxtLw.Text = Lw.ToString("0.00")
        TxtHw.Text = Hw.ToString("0.00")
        lblArea.Text = Area.ToString("0.00")
    End Sub

    Private Sub Txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHw.KeyPress, TxtLw.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub TxLwW_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtLw.KeyUp
        Lw = Val(VirgPunto(TxtLw.Text))
        If Lw > 0 Then
            ' With Area 2 and a typed width of 0.5, Hw becomes 4.00. A zero or negative width
            ' leaves Hw unchanged.
            Hw = Area / Lw
            TxtHw.Text = Hw.ToString("0.00")
        End If
    End Sub

    Private Sub TxtHw_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtHw.KeyUp
        Hw = Val(VirgPunto(TxtHw.Text))
        If Hw > 0 Then
            Lw = Area / Hw
            TxtLw.Text = Lw.ToString("0.00")
        End If

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' The product is zero when either dimension is zero. Answering No keeps the form open.
        If Lw * Hw = 0 Then
            If MessageBox.Show("Dimensione nulla. Continuare?", "", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        End If
        Me.Close()
    End Sub
End Class
