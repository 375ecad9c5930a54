' Form that runs the building calculation and shows its results in two grids, one for zones and
' one for groups. On load, after confirmation, it runs the calculation over hours 0 to 8760 and
' then recomputes every group's sums. Each activation rebuilds both grids from Prog.edif, so a
' grid row's position matches the item's list index. Edits to zone columns 1 and 6 write back to
' that zone. Groups are added through FrmGruppo and deleted by clicking column 0.
Imports it.zenvozo.base

Public Class FrmCalcEdif

    Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        Inizializza(Me)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub FrmCalcEdif_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only Yes starts the calculation; No and Cancel both skip it.
        If System.Windows.Forms.DialogResult.Yes = MessageBox.Show("Avviare il calcolo dell'edificio?", "Calcola", MessageBoxButtons.YesNoCancel) Then
            Try
                Application.UseWaitCursor = True
                Application.DoEvents()
                Me.Enabled = False
                Prog.edif.Calcola(0, 8760)
                For Each grp In Prog.edif.gruppi
                    grp.CalcSomme()
                Next
            Finally
                ' Runs even if Calcola or CalcSomme throws, so the form is never left disabled
                ' under a wait cursor.
                Application.UseWaitCursor = False
                Application.DoEvents()
                Me.Enabled = True
            End Try
        End If
    End Sub

    Private Sub FrmCalcEdif_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        With GrdZone.Rows
            .Clear()
            If Prog.edif.zone.Any Then
                ' All rows are added at once, then each zone fills the row at its own list index.
                .Add(Prog.edif.zone.Count)
                For Each locale In Prog.edif.zone
                    locale.ScriviRigaCalc(GrdZone, Prog.edif.zone.IndexOf(locale))
                Next
                GrdZone.CurrentCell = Nothing
            End If
        End With
        CaricaGruppi()
    End Sub

    Private Sub CaricaGruppi()
        GrdGruppi.Rows.Clear()
        If Prog.edif.gruppi.Any Then
            GrdGruppi.Rows.Add(Prog.edif.gruppi.Count)
            For Each gruppo In Prog.edif.gruppi
                gruppo.ScriviRiga(GrdGruppi, Prog.edif.gruppi.IndexOf(gruppo))
            Next
            GrdGruppi.CurrentCell = Nothing
        End If
    End Sub

    Private Sub GrdZone_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdZone.CellEndEdit
        If e.RowIndex >= 0 Then
            Dim valore As Object
            If e.ColumnIndex = 1 Then
                Dim cella = GrdZone.Rows(e.RowIndex).Cells(1)
                valore = cella.Value
                ' The value is checked against the range 0 to 1e9, with 0 as default, and written
                ' back to the cell before being parsed.
                ZenvozoForm.ValCella(valore, 0, 1000000000.0, 0.0)
                cella.Value = valore
                ' Val reads only '.' as a decimal separator, hence VirgPunto first; an entry of
                ' 2.5 stores 2500.
                Prog.edif.zone(e.RowIndex).PhiPnH.ValDef = Val(VirgPunto(GrdZone.Rows(e.RowIndex).Cells(1).Value.ToString)) * 1000
            ElseIf e.ColumnIndex = 6 Then
                Dim cella = GrdZone.Rows(e.RowIndex).Cells(6)
                valore = cella.Value
                ZenvozoForm.ValCella(valore, 0, 1000000000.0, 0.0)
                cella.Value = valore
                ' Cooling is stored negated, so an entry of 3 stores -3000.
                Prog.edif.zone(e.RowIndex).PhiPnC.ValDef = -Val(VirgPunto(GrdZone.Rows(e.RowIndex).Cells(6).Value.ToString)) * 1000
            End If
        End If
    End Sub

    Private Sub BtnGruppi_Click(sender As Object, e As EventArgs) Handles BtnGruppi.Click
        FrmGruppo.gruppo = New ClsGruppo With {.Descr = "Nuovo raggruppamento"}
        If DialogResult.OK = FrmGruppo.ShowDialog Then
            Aggiungi(FrmGruppo.gruppo)
        End If
    End Sub

    Private Sub Aggiungi(gruppo As ClsGruppo)
        ' The name is made unique among existing groups before adding.
        gruppo.Descr = NomeDupl(gruppo.Descr, Prog.edif.gruppi)
        Prog.edif.gruppi.Add(gruppo)
        gruppo.CalcSomme()
        GrdGruppi.Rows.Add()
        ' Count - 1 is the index of the group just added, so only the new row is written.
        gruppo.ScriviRiga(GrdGruppi, Prog.edif.gruppi.Count - 1)
    End Sub

    Private Sub GrdGruppi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdGruppi.CellClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 0 Then
            ' A header value of 1 maps to gruppi(0).
            Dim indice As Integer = CInt(GrdGruppi.Rows(e.RowIndex).HeaderCell.Value) - 1
            If MessageBox.Show($"Eliminare il raggruppamento '{Prog.edif.gruppi(indice).Descr}'?", "Elimina", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Prog.edif.gruppi.RemoveAt(indice)
                ' A full reload is needed because removal shifts the indices of later groups.
                CaricaGruppi()
            End If
        End If
    End Sub
End Class
