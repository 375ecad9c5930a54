''' <summary>
''' Shows and edits, in a grid, the wall list held by the internal-division structure of one zone of
''' the building. Each time the form is activated it reloads that structure from the zone numbered
''' indZona and rebuilds the rows. Each row header stores the wall's 1-based list position, and the
''' click handler uses it to find the wall. Button columns edit, duplicate or delete a wall, and the
''' add button creates new walls through the wall dialog.
''' </summary>
Public Class FrmDiv
    Public indZona As Integer ' indice della zona corrente (a partire da 1)

    Dim strutt As ClsStrutt

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)
    End Sub

    Private Sub FrmDiv_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' indZona counts from 1, so zone 1 reads element 0.
        strutt = Prog.edif.zone(indZona - 1).divInt ' definisce la struttura dell'oggetto corrente
        Carica()
    End Sub

    ' carica le strutture delle pareti nel datagrid
    Private Sub Carica()
        ' pareti
        With GrdPareti.Rows
            .Clear()
            For Each par In strutt.pareti
                .Add()
                ScriviRiga(par, .Count - 1)
            Next
        End With
        ' Drops the selection that ScriviRiga leaves on the last written row.
        GrdPareti.CurrentCell = Nothing

    End Sub


    ' inserisce la struttura indicata in una riga del datagrid
    Private Sub ScriviRiga(par As ClsPareteIcaro, rowIndex As Integer)
        With GrdPareti.Rows(rowIndex)
            ' The header shows the list position plus one, e.g. "3" for element 2.
            .HeaderCell.Value = (strutt.pareti.IndexOf(par) + 1).ToString
            .Cells(0).Value = par.Descr
            ' bDivInt picks the combo item by position, so it must lie within the item range.
            .Cells(1).Value = CType(.Cells(1), DataGridViewComboBoxCell).Items(par.bDivInt)
            .Cells(2).Value = par.U
            .Cells(3).Value = par.Chi
            .Cells(4).Value = par.Area

            GrdPareti.CurrentCell = .Cells(0)
        End With
    End Sub

    ' modifica uno degli elementi della lista delle pareti
    Private Sub GrdPareti_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdPareti.CellClick
        ' Only button columns 5 to 7 of data rows act; header and value clicks do nothing.
        If e.RowIndex < 0 Or e.ColumnIndex < 5 Then Exit Sub

        Dim index = CInt(GrdPareti.Rows(e.RowIndex).HeaderCell.Value) - 1
        Select Case e.ColumnIndex
            Case 5 ' modifica
                FrmStruttOpa.parete = strutt.pareti(index)
                FrmStruttOpa.indConf = -3
                If FrmStruttOpa.ShowDialog = DialogResult.OK Then
                    strutt.pareti(index) = FrmStruttOpa.parete
                    ScriviRiga(strutt.pareti(index), e.RowIndex)
                End If
            Case 6 ' duplica
                strutt.pareti.Add(strutt.pareti(index).Clone(0))
                GrdPareti.Rows.Add()
                ScriviRiga(strutt.pareti.Last, GrdPareti.Rows.Count - 1)
            Case 7 ' elimina
                If MsgBox($"Eliminare '{strutt.pareti(index).Descr}'?", MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.Yes Then
                    strutt.pareti.RemoveAt(index)
                    ' Reloading renumbers every header, since later list positions shift down by
                    ' one.
                    Carica()
                End If
        End Select
    End Sub

    Private Sub BtnAggOpa_Click(sender As Object, e As EventArgs) Handles btnAggOpa.Click
        FrmStruttOpa.indConf = -3
        FrmStruttOpa.parete = New ClsPareteIcaro(Prog.climaOra)
        If FrmStruttOpa.ShowDialog = DialogResult.OK Then
            Dim par = FrmStruttOpa.parete.CloneDiv(0)
            strutt.pareti.Add(par)
            GrdPareti.Rows.Add()
            ScriviRiga(par, GrdPareti.Rows.Count - 1)
            ' With bDivInt 1, one dialog adds two walls, cloned with arguments 0 and 1.
            If par.bDivInt = 1 Then
                Dim par2 = FrmStruttOpa.parete.CloneDiv(1)
                strutt.pareti.Add(par2)
                GrdPareti.Rows.Add()
                ScriviRiga(par2, GrdPareti.Rows.Count - 1)
            End If
        End If
    End Sub

End Class
