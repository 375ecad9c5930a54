' Lets the user pick a window type from the project list Prog.edif.FinProg and enter how many
' there are. When indConf is 0, the count is entered per orientation in GrdAree; otherwise it is a
' single count in TxtNr. Each activation reassigns finestra from its Clone, fills grdFin and calls
' CaricaFin, which uses ScriviFin for the labels and ScriviOmbra for the shading columns. Clicking
' a grdFin row swaps finestra for a clone of that entry but keeps the counts already typed. BtnOK
' closes with OK only when a type is chosen and the total area is non-zero.
Imports it.anit.base

Public Class FrmStruttFin
    ''' <summary>
    ''' Working object that every handler reads and writes; it is reassigned, not edited in place,
    ''' on activation and on each grdFin selection.
    ''' </summary>
    Public finestra As New ClsFinestra(Prog.climaOra)
    ''' <summary>
    ''' 0 shows the per-orientation grid GrpAree; any other value shows the single-count panel
    ''' PnlNr.
    ''' </summary>
    Public indConf As Integer
    '--------------------------------------------------------------------------------
    '         GESTIONE DATAGRID AREE
    ' 
    '--------------------------------------------------------------------------------
    Private Sub GrdAree_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdAree.CellClick

        'Visualizzazione finestra per caricamento ombreggiature orarie
        If e.RowIndex >= 1 AndAlso e.RowIndex <= 8 AndAlso e.ColumnIndex = 2 Then
            ' Only column 2 of the orientation rows 1–8 opens the dialog. FrmOmbre works on a
            ' Clone of that row's OmbreOra, which is written back and redrawn only when the dialog
            ' returns OK.
            FrmOmbre.om = finestra.OmbreOra(e.RowIndex).Clone
            FrmOmbre.area = finestra.Area
            If FrmOmbre.ShowDialog = DialogResult.OK Then
                finestra.OmbreOra(e.RowIndex) = FrmOmbre.om
                ScriviOmbra(e.RowIndex)
            End If
        End If
    End Sub
    Private Sub GrdAree_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdAree.CellEndEdit

        'gestione dati inseriti
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso e.ColumnIndex <> 1 AndAlso e.ColumnIndex <= 4 Then
            ' Columns 0, 2, 3 and 4 are validated; column 1 holds a computed area and is skipped.
            ' The value goes through ValCella and the resulting val is stored back in the cell,
            ' with -1 and 0 passed for the count column and 0 and 90 for the others.
            Dim val
            If e.ColumnIndex = 0 Then

                With GrdAree.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    val = .Value
                    AnitForm.ValCella(val, elencoTipi.tipoInt, -1, 0)
                    .Value = val

                End With
            Else

                With GrdAree.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    val = .Value
                    AnitForm.ValCella(val, elencoTipi.tipoInt, 0, 90)
                    .Value = val
                End With
            End If
            '======================================================================
            'Verifica se c'è il numero e costruzione dell'aera 
            If e.ColumnIndex = 0 And e.RowIndex < 9 Then


                ' Count edits on rows 0–8 go into finestra.Nr, and the row area becomes count
                ' times unit area, e.g. 3 windows of 1.80 give 5.40. Row 9 then shows NrTot and
                ' AreaTot.
                finestra.Nr(e.RowIndex) = CInt(GrdAree.Rows(e.RowIndex).Cells(0).Value)
                GrdAree.Rows(e.RowIndex).Cells(1).Value = finestra.Nr(e.RowIndex) * finestra.Area
                GrdAree.Rows(9).Cells(0).Value = finestra.NrTot
                GrdAree.Rows(9).Cells(1).Value = finestra.AreaTot
            End If
            ' For the other edited columns, monthly cells 7–18 and annual cell 19 are refreshed
            ' from finestra.Ombre's FshGl and FshD for that row.
            If e.ColumnIndex > 0 Then
                With finestra.Ombre
                    For i = 1 To 12
                        GrdAree.Rows(e.RowIndex).Cells(i + 6).Value = .FshGl(e.RowIndex, i)
                    Next
                    GrdAree.Rows(e.RowIndex).Cells(19).Value = .FshD(e.RowIndex)
                End With
            End If

        End If
    End Sub
    Private Sub CaricaFin()


        ' Fills the labels, then either rows 0–8 with counts and areas plus the row 9 totals, or
        ' TxtNr.
        With finestra
            ScriviFin()
            'carica le aree
            If indConf = 0 Then
                'carica le aree
                For i = 0 To 8
                    GrdAree.Rows(i).Cells(0).Value = .Nr(i)
                    GrdAree.Rows(i).Cells(1).Value = .Nr(i) * .Area

                Next
                ' Row 0, the horizontal row, gets no shading values; only rows 1–8 are drawn.
                For i = 1 To 8
                    ScriviOmbra(i)
                Next
                GrdAree.Rows(9).Cells(0).Value = .NrTot
                GrdAree.Rows(9).Cells(1).Value = .AreaTot
                ' Clearing CurrentCell leaves no cell selected after the reload.
                GrdAree.CurrentCell = Nothing
            Else
                ' Setting TxtNr.Text raises TxtNr_TextChanged when the text changes, which writes
                ' Nr(0) back and updates lblAreaTot.
                TxtNr.Text = .Nr(0).ToString
            End If
        End With

    End Sub
    Private Sub ScriviOmbra(Index As Integer)
        With finestra.OmbreOra(Index)

            ''--- ombra estremi
            GrdAree.Rows(Index).Cells(3).Value = If(.Bobst = 1, .Ang(0), 0)
            GrdAree.Rows(Index).Cells(4).Value = If(.Bovh = 1, .Ang(1), 0)
            GrdAree.Rows(Index).Cells(5).Value = If(.BfinR = 1, .Ang(2), 0)
            GrdAree.Rows(Index).Cells(6).Value = If(.BfinL = 1, .Ang(3), 0)
            '' --- ombre mensili
            For I As Integer = 1 To 12
                GrdAree.Rows(Index).Cells(6 + I).Value = .FshMedio(I, 0)

            Next
            GrdAree.Rows(Index).Cells(19).Value = .FshMedioAnno()

        End With
    End Sub
    Private Sub ScriviFin()
        With finestra
            ' Descr is read through ClsInvolucro. U and G are shown with three decimals, area with
            ' two.
            lblDescr.Text = CType(finestra, ClsInvolucro).Descr
            lblUcorr.Text = .Ucorr.ToString("0.000")
            lblG.Text = .Trasp.Ggln.ToString("0.000")
            lblArea.Text = .Area.ToString("0.00")
        End With
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        With Me
            AnitForm.ColForm(Me, My.Resources.icaro, applCol)
        End With
        Dim dg As DataGridView
        With GrdAree
            dg = GrdAree
            ' Ten fixed rows: 0 is horizontal, 1–8 the orientations, 9 the totals. Column 2 of
            ' rows 0 and 9 is blanked because those rows never open the shading dialog.
            dg.Rows.Add(10)
            dg.Rows(0).HeaderCell.Value = "Oriz."
            dg.Rows(1).HeaderCell.Value = "S"
            dg.Rows(2).HeaderCell.Value = "SE"
            dg.Rows(3).HeaderCell.Value = "E"
            dg.Rows(4).HeaderCell.Value = "NE"
            dg.Rows(5).HeaderCell.Value = "N"
            dg.Rows(6).HeaderCell.Value = "NO"
            dg.Rows(7).HeaderCell.Value = "O"
            dg.Rows(8).HeaderCell.Value = "SO"
            dg.Rows(9).HeaderCell.Value = "TOTALE"
            dg.Rows(0).Cells(2).Value = ""
            dg.Rows(9).Cells(2).Value = ""

        End With

    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' OK is refused while Descr is empty or AreaTot is 0, so the dialog returns OK only with a
        ' chosen type and a non-zero area.
        If CType(finestra, ClsInvolucro).Descr = "" Then
            MsgBox("Selezionare il serramento da inserire")
            Exit Sub
        End If
        If finestra.AreaTot = 0 Then
            MsgBox("Inserire il numero di serramenti suddivisi per orientamento")
            Exit Sub
        End If
        Close()
        DialogResult = DialogResult.OK
    End Sub

    Private Sub FrmTrasp_Activated(sender As Object, e As EventArgs) Handles Me.Activated


        ' Activated fires again whenever the form regains focus, for example after FrmOmbre
        ' closes. Each time, this reassignment, the grdFin rebuild and CaricaFin run again and
        ' redraw everything from finestra.
        finestra = finestra.Clone

        GrpAree.Visible = False
        PnlNr.Visible = False
        If indConf = 0 Then
            GrpAree.Visible = True
        Else
            PnlNr.Visible = True
        End If



        With grdFin.Rows
            .Clear()
            For Each fin In Prog.edif.FinProg
                .Add()
                ' The header holds the 1-based position in FinProg, which GrdFin_CellClick turns
                ' back into an index.
                .Item(.Count - 1).HeaderCell.Value = (Prog.edif.FinProg.IndexOf(fin) + 1).ToString
                .Item(.Count - 1).Cells(0).Value = CType(fin, ClsInvolucro).Descr
                .Item(.Count - 1).Cells(1).Value = fin.Area
                .Item(.Count - 1).Cells(2).Value = fin.Ucorr
                .Item(.Count - 1).Cells(3).Value = fin.Trasp.Ggln

            Next

        End With
        grdFin.CurrentCell = Nothing
        CaricaFin()


    End Sub
    Private Sub GrdFin_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFin.CellClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 4 Then
            ' Only clicks in column 4 or beyond select a type; a header of 3 gives Index 2, and
            ' finestra becomes a clone of FinProg(2).
            Dim Index As Integer = CInt(grdFin.Rows(e.RowIndex).HeaderCell.Value) - 1

            finestra = Prog.edif.FinProg(Index).Clone

            ScriviFin()
            If indConf = 0 Then
                For i = 0 To 8
                    ' Counts are read from the grid into the new finestra, not the other way
                    ' round, so switching type keeps the numbers already entered while areas and
                    ' shading follow the new type.
                    finestra.Nr(i) = CInt(GrdAree.Rows(i).Cells(0).Value)
                    GrdAree.Rows(i).Cells(1).Value = finestra.Nr(i) * finestra.Area

                Next
                For i = 1 To 8
                    ScriviOmbra(i)
                Next
                GrdAree.Rows(9).Cells(0).Value = finestra.NrTot
                GrdAree.Rows(9).Cells(1).Value = finestra.AreaTot

            Else
                ' Empty text counts as 0.
                finestra.Nr(0) = If(TxtNr.Text = "", 0, CInt(TxtNr.Text))
                lblAreaTot.Text = (finestra.Nr(0) * finestra.Area).ToString("0.00")

            End If

        End If

    End Sub

    Private Sub TxtNr_TextChanged(sender As Object, e As EventArgs) Handles TxtNr.TextChanged
        finestra.Nr(0) = If(TxtNr.Text = "", 0, CInt(TxtNr.Text))
        lblAreaTot.Text = (finestra.Nr(0) * finestra.Area).ToString("0.00")

    End Sub

    Private Sub TxtNr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNr.KeyPress
        ' Each typed character is replaced by what AnitUtil.Interi returns for it.
        e.KeyChar = AnitUtil.Interi(e.KeyChar)
    End Sub
End Class
