''' <summary>
''' "Dati del progetto": the project's registry data and the building's description, which no other
''' screen edits. Each box writes its value back as it changes.
''' </summary>
Public Class FrmProg

    Public Sub New()
        InitializeComponent()
        Inizializza(Me)
        txtDescr.Text = Prog.edif.descr
        With Prog.Anagr
            txtCommittente.Text = .Committente
            txtProgettista.Text = .Progettista
            txtIndirizzo.Text = .Indirizzo
            txtNote.Text = .Note
        End With
    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        Prog.edif.descr = txtDescr.Text
    End Sub

    Private Sub TxtCommittente_TextChanged(sender As Object, e As EventArgs) Handles txtCommittente.TextChanged
        Prog.Anagr.Committente = txtCommittente.Text
    End Sub

    Private Sub TxtProgettista_TextChanged(sender As Object, e As EventArgs) Handles txtProgettista.TextChanged
        Prog.Anagr.Progettista = txtProgettista.Text
    End Sub

    Private Sub TxtIndirizzo_TextChanged(sender As Object, e As EventArgs) Handles txtIndirizzo.TextChanged
        Prog.Anagr.Indirizzo = txtIndirizzo.Text
    End Sub

    Private Sub TxtNote_TextChanged(sender As Object, e As EventArgs) Handles txtNote.TextChanged
        Prog.Anagr.Note = txtNote.Text
    End Sub

End Class
