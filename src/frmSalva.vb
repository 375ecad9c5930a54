''' <summary>
''' Edits the public descr field: showing the form loads it into the text box, OK stores the trimmed
''' text, and Cancel clears it.
''' </summary>
Public Class frmSalva
    Public descr As String

    Private Sub FrmSalva_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then txtDescr.Text = descr
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        descr = Trim(txtDescr.Text)
        ' Hide rather than Close, so the form and descr stay readable afterwards.
        Me.Hide()
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        descr = ""
        Me.Hide()
    End Sub

    Private Sub FrmSalva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AnitForm.ColForm(Me)
    End Sub
End Class
