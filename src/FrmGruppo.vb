''' <summary>
''' A group of zones: its description and the zones it holds (gruppo.zone, zone numbers from 1).
''' </summary>
Public Class FrmGruppo
    Inherits Form
    Public gruppo As ClsGruppo
    Friend WithEvents TxtDescr As New TextBox With {.Location = New Point(12, 32), .Width = 300}
    Friend WithEvents LstZone As New CheckedListBox With {.Location = New Point(12, 80), .Size = New Size(300, 150), .CheckOnClick = True}
    Friend WithEvents BtnOK As New Button With {.Text = "OK", .Location = New Point(156, 240)}
    Friend WithEvents BtnAnnulla As New Button With {.Text = "Annulla", .Location = New Point(237, 240), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Raggruppamento"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(324, 275)
        Controls.AddRange({New Label With {.Text = "Descrizione", .Location = New Point(12, 12), .AutoSize = True}, TxtDescr,
                           New Label With {.Text = "Zone termiche", .Location = New Point(12, 60), .AutoSize = True}, LstZone, BtnOK, BtnAnnulla})
        AcceptButton = BtnOK
        CancelButton = BtnAnnulla
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
    End Sub

    Private Sub FrmGruppo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        TxtDescr.Text = gruppo.Descr
        LstZone.Items.Clear()
        For Each zo In Prog.edif.zone
            LstZone.Items.Add(zo.Descr, gruppo.zone.Contains(LstZone.Items.Count + 1))
        Next
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' The group's sums take the minimum and maximum over its zones, so it needs one at least.
        If LstZone.CheckedIndices.Count = 0 Then
            MessageBox.Show("Selezionare almeno una zona")
            Exit Sub
        End If
        gruppo.Descr = TxtDescr.Text
        gruppo.zone = LstZone.CheckedIndices.Cast(Of Integer).Select(Function(i) i + 1).ToList
        DialogResult = DialogResult.OK
    End Sub
End Class
