''' <summary>
''' A group of zones: its description and the zones it holds (gruppo.zone, zone numbers from 1).
''' </summary>
Public Class FrmGruppo
    Public gruppo As ClsGruppo

    Public Sub New()
        InitializeComponent()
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
