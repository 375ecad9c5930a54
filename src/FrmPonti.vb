' Lets the user pick a thermal bridge from Prog.edif.ponProg or type one, and give its length, all
' held in the public ponte. Each activation rebuilds the grid and reloads the fields from ponte.
' The TextChanged handlers write each edit back into ponte. OK closes only when a description and
' a nonzero length are set.
Imports it.zenvozo.base
Public Class FrmPonti


    ''' <summary>
    ''' Registered on lblPsi; each typed character is replaced by whatever ZenvozoUtil.Reali returns
    ''' for it.
    ''' </summary>
    Private Sub TxtPsiP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblPsi.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtLungh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLungh.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub

    Sub New()
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()


        ZenvozoForm.ColForm(Me, My.Resources.icaro, modCom.applCol)
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub

    Public ponte As New ClsGiunto
    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' An empty description is the state BtnOK_Click rejects as unselected.
        ponte.descr = ""
        Me.Close()
    End Sub


    Private Sub FrmPonti_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Dim colRig As Integer
        Dim giu As ClsGiunto
        With grdPon.Rows
            .Clear()
            For Each giu In Prog.edif.ponProg
                colRig = colRig + 1
                .Add()
                ' The header holds the 1-based position in ponProg, which GrdPon_CellClick turns
                ' back into an index.
                .Item(colRig - 1).HeaderCell.Value = colRig.ToString
                .Item(colRig - 1).Cells(0).Value = giu.descr
                .Item(colRig - 1).Cells(1).Value = giu.psi.ToString("0.000")
            Next
        End With
        ' Setting these texts raises the TextChanged handlers, which store the same values back
        ' into ponte.
        With ponte
            lblDescr.Text = .descr
            lblPsi.Text = .psi.ToString()
            txtLungh.Text = .LunghTot.ToString
        End With
    End Sub

    ''' <summary>
    ''' A bridge of the catalogue is typed here, or taken from the list and changed.
    ''' </summary>
    Private Sub LblDescr_TextChanged(sender As Object, e As EventArgs) Handles lblDescr.TextChanged
        ponte.Descr = lblDescr.Text
    End Sub

    Private Sub LblPsi_TextChanged(sender As Object, e As EventArgs) Handles lblPsi.TextChanged
        ' Val reads the leading number with a dot separator, so empty or non-numeric text gives 0.
        ponte.Psi = Val(ZenvozoUtil.VirgPunto(lblPsi.Text))
    End Sub

    Private Sub TxtLungh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLungh.TextChanged
        ponte.LunghTot = Val(ZenvozoUtil.VirgPunto(txtLungh.Text))
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If ponte.descr = "" Then
            MessageBox.Show("Selezionare il ponte termico")
            grdPon.Focus()
            Exit Sub
        End If
        ' An empty or non-numeric length box leaves LunghTot at 0 and blocks closing.
        If ponte.LunghTot = 0 Then
            MessageBox.Show("Inserire la lunghezza")
            txtLungh.Focus()
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on a listed bridge takes it (a row merely entered would replace the one modified).
    ''' </summary>
    Private Sub GrdPon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPon.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim headRow As Integer = CInt(grdPon.Rows(e.RowIndex).HeaderCell.Value)
        ' A header without a value converts to 0 and is ignored.
        If headRow = 0 Then Exit Sub
        ponte = Prog.edif.ponProg(headRow - 1).Clone
        With ponte
            lblDescr.Text = .descr
            lblPsi.Text = .psi.ToString()
            ' The chosen bridge takes the length already typed rather than its own listed length.
            .LunghTot = Val(ZenvozoUtil.VirgPunto(txtLungh.Text))
        End With

    End Sub
End Class
