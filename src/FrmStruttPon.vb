' Dialog for choosing one entry from Prog.edif.PonProg and giving it a length, with the public
' field ponte holding the working copy. Each activation refills the grid from PonProg and shows
' ponte; clicking a row replaces ponte with a clone of that entry. OK closes with DialogResult.OK
' only once a description and a nonzero length are set.
Imports it.zenvozo.base

Public Class FrmStruttPon
    Public ponte As New ClsGiunto

    Private Sub TxtLungh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLungh.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)

    End Sub

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.icaro, applCol)
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FrmPonti_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ponte = ponte.Clone()
        With grdPon.Rows
            .Clear()
            Dim p As ClsGiunto
            For Each p In Prog.edif.PonProg
                .Add()
                ' The header holds the 1-based list position, which GrdPon_CellClick turns back
                ' into an index.
                .Item(.Count - 1).HeaderCell.Value = (Prog.edif.PonProg.IndexOf(p) + 1).ToString
                .Item(.Count - 1).Cells(0).Value = p.Descr
                .Item(.Count - 1).Cells(1).Value = p.Psi
            Next
        End With
        ' Clears the current cell so no row looks selected before the user clicks.
        grdPon.CurrentCell = Nothing

        ScriviPon()

    End Sub
    Private Sub ScriviPon()
        With ponte
            lblDescr.Text = .Descr
            lblPsi.Text = .Psi.ToString("0.000")
            txtLungh.Text = .LunghTot.ToString("0.00")
        End With
    End Sub

    Private Sub TxtLungh_TextChanged(sender As Object, e As EventArgs) Handles txtLungh.TextChanged
        ' Val reads only the leading number, so empty or non-numeric text sets 0, which
        ' BtnOK_Click rejects.
        ponte.LunghTot = Val(ZenvozoUtil.VirgPunto(txtLungh.Text))
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If ponte.Descr = "" Then
            MessageBox.Show("Selezionare il ponte termico da inserire")
            Exit Sub
        ElseIf ponte.LunghTot = 0 Then
            MessageBox.Show("Inserire la lunghezza del ponte termico")
            txtLungh.Focus()
            Exit Sub
        End If
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GrdPon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPon.CellClick
        ' RowIndex -1 is the header row, and clicks in columns 0 and 1 are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 2 Then
            ' A header of "3" gives index 2.
            Dim i As Integer = CInt(grdPon.Rows(e.RowIndex).HeaderCell.Value) - 1
            ponte = Prog.edif.PonProg(i).Clone
            ScriviPon()
        End If
    End Sub
End Class
