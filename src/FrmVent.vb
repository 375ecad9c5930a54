''' <summary>
''' Shows and edits one zone's ventilation flows in a grid, one row per flow. The caller sets
''' indZona, a 1-based zone number, before showing the form. On every activation the zone is fetched
''' again from Prog.edif.zone and the grid is rebuilt. Adding or editing a flow goes through the
''' FrmFlussoVent dialog, then CalcVal runs before the row is written. The list and the grid rows
''' are kept index-aligned.
''' </summary>
Public Class FrmVent
    Public indZona As Integer
    Private zona As ClsZonaDina

    Public Sub New()

        ' Chiamata richiesta dalla finestra Progettazione.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        Inizializza(Me)
    End Sub

    Private Sub FrmVent_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' indZona is 1-based, so zone 1 maps to element 0.
        zona = Prog.edif.zone(indZona - 1)
        Carica()
    End Sub

    Private Sub Carica()
        GrdVent.Rows.Clear()
        If zona.Ventilazione.Any() Then
            ' All rows are created at once so each flow can write into the row at its own list
            ' position.
            GrdVent.Rows.Add(zona.Ventilazione.Count)
            For Each vent In zona.Ventilazione
                vent.ScriviRiga(GrdVent, zona.Ventilazione.IndexOf(vent))
            Next
            GrdVent.CurrentCell = Nothing
        End If


    End Sub

    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click
        FrmFlussoVent.indZona = indZona
        FrmFlussoVent.flu = New ClsVent(Nothing)
        If FrmFlussoVent.ShowDialog = DialogResult.OK Then
            Dim vent As ClsVent = FrmFlussoVent.flu
            vent.CalcVal()
            zona.Ventilazione.Add(vent)
            GrdVent.Rows.Add()
            vent.ScriviRiga(GrdVent, zona.Ventilazione.Count - 1)
        End If
    End Sub

    Private Sub GrdVent_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdVent.CellClick
        ' Clicks on the header row (index -1) or on columns 0 and 1 do nothing.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 2 Then
            Select Case e.ColumnIndex
                Case 2
                    With FrmFlussoVent
                        .indZona = indZona
                        .flu = zona.Ventilazione(e.RowIndex)
                        If .ShowDialog = DialogResult.OK Then
                            .flu.CalcVal()
                            zona.Ventilazione(e.RowIndex) = .flu
                            zona.Ventilazione.Item(e.RowIndex).ScriviRiga(GrdVent, e.RowIndex)
                        End If
                    End With
                Case 3
                    ' The copy is appended at the end, not inserted after the source row.
                    zona.Ventilazione.Add(zona.Ventilazione(e.RowIndex).Clone)
                    GrdVent.Rows.Add()
                    zona.Ventilazione.Last.ScriviRiga(GrdVent, zona.Ventilazione.Count - 1)

                Case 4
                    If MessageBox.Show(String.Format("Eliminare il flusso '{0}'?", zona.Ventilazione(e.RowIndex).Descr), "Elimina", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        ' List and grid are shortened at the same index so the remaining rows
                        ' still match their flows.
                        zona.Ventilazione.RemoveAt(e.RowIndex)
                        GrdVent.Rows.RemoveAt(e.RowIndex)
                    End If
            End Select
        End If

    End Sub

    Private Sub GrdElementi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles GrdVent.CellFormatting
        If e.RowIndex >= 0 Then
            ' Row headers are recomputed on every format pass, so after a deletion they renumber
            ' 1, 2, 3 without gaps.
            CType(sender, DataGridView).Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
        End If
    End Sub
End Class
