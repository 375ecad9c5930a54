' Lets the user pick a window from the building's list (Prog.edif.finProg), set how many there are
' and edit its shading, all held in finestra. Each time the form is activated, indConf chooses the
' layout: 0 shows the per-orientation grid, a positive value shows a single count box, and -1
' shows neither. Activation refills the list and calls CaricaFin, which writes finestra into the
' text boxes. Their TextChanged handlers parse the text back into finestra, so boxes and object
' stay in step both ways. Shading is edited through FrmOmbre and window size through FrmAreaFin.
Imports it.anit.base

Public Class FrmTrasp

    ''' <summary>
    ''' The window being edited. GrdFin_CellClick replaces it with a Clone of the chosen list entry.
    ''' </summary>
    Public finestra As New ClsFinestra(Prog.climaOra)
    ''' <summary>
    ''' -1 a window of the catalogue (FrmArch): its data and size, with no counts or shading.
    ''' </summary>
    Public indConf As Integer = -1

    Private Sub GrdAree_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdAree.CellClick
        'richiesta angolo di ombreggiatura
        Dim index As Integer
        ' Only rows 1 to 8, the eight orientations, open the shading dialog; row 0 (horizontal)
        ' and row 9 (totals) are ignored.
        If e.RowIndex < 1 Or e.RowIndex > 8 Then Exit Sub

        index = e.RowIndex
        'Controlla se l'angolo di ombreggiatura è modificato
        If e.ColumnIndex = 2 Then
            ' Shading needs the window size, so a zero width or height first opens FrmAreaFin. If
            ' the user leaves it zero, no dialog opens.
            If finestra.Lw * finestra.Hw = 0 AndAlso Not ChiediDim() Then Exit Sub
            FrmOmbre.om = finestra.ombreOra(index).Clone
            FrmOmbre.ShowDialog()
            ' An om of Nothing after the dialog closes leaves the orientation's shading as it was.
            If Not FrmOmbre.om Is Nothing Then
                finestra.ombreOra(index) = FrmOmbre.om.Clone
                ScriviOmbra(index)
            End If
            FrmOmbre.Close()
            FrmOmbre.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Width and height of the window of the given area, asked in FrmAreaFin; False if still zero.
    ''' </summary>
    Private Function ChiediDim() As Boolean
        With FrmAreaFin
            .Area = finestra.Area
            .Lw = finestra.Lw
            .Hw = finestra.Hw
            .ShowDialog()
            ' A zero product (either side zero) returns False and leaves finestra unchanged.
            If .Lw * .Hw = 0 Then Return False

            ' U is saved and put back after Lw and Hw are set, so the size setters cannot leave a
            ' different U behind.
            Dim u = finestra.U
            finestra.Lw = .Lw
            finestra.Hw = .Hw
            finestra.U = u
            .Close()
        End With
        Return True
    End Function

    Private Sub GrdAree_CellEndEdit(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles GrdAree.CellEndEdit

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' Column 1 holds the computed area and columns past 4 hold computed factors, so only
        ' counts (column 0) and columns 2 to 4 are validated.
        If e.ColumnIndex = 1 Or e.ColumnIndex > 4 Then Exit Sub

        With GrdAree.Rows(e.RowIndex).Cells(e.ColumnIndex)

            Dim valore = .Value

            If (e.ColumnIndex = 0) Then
                AnitForm.ValCella(valore, 0, -1, 0)
                .Value = valore
            Else
                AnitForm.ValCella(valore, 0, 0, 90)
                .Value = valore
            End If

            ' Example: typing 3 in row 2 with Area 1.5 sets Nr(2)=3 and shows 4.5 in column 1. The
            ' row 9 totals are then refreshed from NrTot and AreaTot.
            If e.ColumnIndex = 0 And e.RowIndex < 9 Then
                finestra.Nr(e.RowIndex) = GrdAree.Rows(e.RowIndex).Cells(0).Value
                GrdAree.Rows(e.RowIndex).Cells(1).Value =
                    finestra.Nr(e.RowIndex)*finestra.Area
                GrdAree.Rows(9).Cells(0).Value = finestra.NrTot
                GrdAree.Rows(9).Cells(1).Value = finestra.AreaTot
            End If

            If e.ColumnIndex > 0 Then
                ' These factors come from finestra.ombre, not from the per-orientation ombreOra
                ' that ScriviOmbra reads. Columns 7 to 18 are months 1 to 12 and column 19 is the
                ' yearly value.
                With finestra.ombre
                    For j = 1 To 12
                        GrdAree.Rows(e.RowIndex).Cells(j + 6).Value = .FshGl(e.RowIndex, j).ToString("0.00")
                    Next

                    GrdAree.Rows(e.RowIndex).Cells(19).Value = .FshD(e.RowIndex).ToString("0.00")
                End With
            End If
        End With
    End Sub

    Private Sub CaricaFin()
        Dim fin = finestra

        ScriviFin()

        ' Only layout 0 has the grid; the other layouts keep a single count in Nr(0).
        If indConf = 0 Then
            For i = 0 To 8
                GrdAree.Rows(i).Cells(0).Value = fin.Nr(i)
                GrdAree.Rows(i).Cells(1).Value = fin.Nr(i)*fin.Area
            Next

            'carica gli angoli
            For indOr = 1 To 8
                'per ogni orientamento
                GrdAree.Rows(indOr).Cells(2).Value = "Modifica"
                ScriviOmbra(indOr)
            Next

            GrdAree.Rows(9).Cells(0).Value = fin.NrTot
            GrdAree.Rows(9).Cells(1).Value = fin.AreaTot
        Else
            TxtNr.Text = fin.Nr(0).ToString()
        End If

        fin = Nothing
    End Sub

    Private Sub ScriviOmbra(ByVal Index As Integer)
        'scrive gli ombreggiamenti per l'orientamento Index
        With finestra.ombreOra(Index)
            ' Ang indexes 0 to 3 fill columns 3 to 6. Each value shows only when its matching flag
            ' is 1; otherwise the column shows 0.
            If .Bobst = 1 Then
                GrdAree.Rows(Index).Cells(3).Value = .Ang(0).ToString("0")
            Else
                GrdAree.Rows(Index).Cells(3).Value = "0"
            End If

            If .Bovh = 1 Then
                GrdAree.Rows(Index).Cells(4).Value = .Ang(1).ToString("0")
            Else
                GrdAree.Rows(Index).Cells(4).Value = "0"
            End If

            If .BfinR = 1 Then
                GrdAree.Rows(Index).Cells(5).Value = .Ang(2).ToString("0")
            Else
                GrdAree.Rows(Index).Cells(5).Value = "0"
            End If

            If .BfinL = 1 Then
                GrdAree.Rows(Index).Cells(6).Value = .Ang(3).ToString("0")
            Else
                GrdAree.Rows(Index).Cells(6).Value = "0"
            End If

            ' Columns 7 to 18 hold FshMedio for months 1 to 12, and column 19 holds the yearly
            ' FshMedioAnno.
            For mese = 1 To 12
                GrdAree.Rows(Index).Cells(6 + mese).Value = .FshMedio(mese, 0).ToString("0.00")
            Next

            GrdAree.Rows(Index).Cells(19).Value = .FshMedioAnno().ToString("0.00")

        End With
    End Sub

    Private Sub ScriviFin()
        Dim Fin = finestra

        ' Setting these texts fires the TextChanged handlers below, which parse them back into
        ' finestra.
        lblDescr.Text = Fin.descr
        lblU.Text = Fin.U.ToString()
        lblG.Text = Fin.trasp.Ggln.ToString()
        lblArea.Text = Fin.Area.ToString()

        Fin = Nothing
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        AnitForm.ColForm(Me, My.Resources.icaro, applCol)

        With GrdAree
            ' Rows 0 to 8 match the indexes of Nr, rows 1 to 8 also match those of ombreOra, and
            ' row 9 holds the totals.
            .Rows.Add(10)
            .Rows(0).HeaderCell.Value = "Orizz."
            .Rows(1).HeaderCell.Value = "Sud"
            .Rows(2).HeaderCell.Value = "SE"
            .Rows(3).HeaderCell.Value = "Est"
            .Rows(4).HeaderCell.Value = "NE"
            .Rows(5).HeaderCell.Value = "Nord"
            .Rows(6).HeaderCell.Value = "NO"
            .Rows(7).HeaderCell.Value = "Ovest"
            .Rows(8).HeaderCell.Value = "SO"
            .Rows(9).HeaderCell.Value = "AreaTot."
        End With
    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' BtnOK refuses an empty description, so clearing it marks the form as closed with no
        ' window chosen.
        finestra.descr = ""
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If finestra.descr = "" Then
            MsgBox("Selezionare il serramento")
            Exit Sub
        End If

        ' The grid and count layouts need a nonzero total area. The catalogue layout needs a size
        ' instead and asks for it if it is missing.
        If indConf >= 0 AndAlso finestra.AreaTot = 0 Then
            MsgBox("Inserire il numero di serramenti suddivisi per orientamento")
            Exit Sub
        ElseIf indConf < 0 AndAlso finestra.Lw * finestra.Hw = 0 AndAlso Not ChiediDim() Then
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub MnuItemCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Windows.Forms.MessageBox.Show("Calcola")
    End Sub

    Private Sub FrmTrasp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Both panels are hidden first, so a change of indConf between showings leaves only the
        ' matching one visible.
        GrpAree.Visible = False
        PnlNr.Visible = False
        If indConf = 0 Then
            GrpAree.Visible = True
        ElseIf indConf > 0 Then
            PnlNr.Visible = True
        End If

        With grdFin.Rows
            ' The list is rebuilt on each activation, so it reflects finProg as it is at that
            ' moment.
            .Clear()
            Dim j As Integer = 0
            For Each fin As ClsFinestra In Prog.edif.finProg
                .Add()
                j += 1
                ' The header holds the 1-based position in finProg. CellClick converts it back and
                ' subtracts 1.
                .Item(.Count - 1).HeaderCell.Value = j.ToString
                .Item(.Count - 1).Cells(0).Value = fin.descr
                .Item(.Count - 1).Cells(1).Value = fin.Area.ToString("0.00")
                .Item(.Count - 1).Cells(2).Value = fin.Ucorr.ToString("0.000")
                ' The value shown is Ggln multiplied by the screen's Fshut.
                .Item(.Count - 1).Cells(3).Value = (fin.trasp.Ggln * fin.scherm.Fshut).ToString("0.000")
            Next
        End With

        CaricaFin()
    End Sub

    ''' <summary>
    ''' A click on a listed window takes it as the one edited (a row merely entered, as on showing
    ''' the form, would replace the window being modified).
    ''' </summary>
    Private Sub GrdFin_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFin.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' The header value converts back to the 1-based position. An empty header becomes 0 and is
        ' ignored. Example: header 3 picks finProg(2).
        Dim index As Integer = grdFin.Rows(e.RowIndex).HeaderCell.Value
        If index = 0 Then Exit Sub

        finestra = Prog.edif.finProg(index - 1).Clone
        ScriviFin()
        If indConf = 0 Then
            ' Counts already typed in the grid are copied into the newly chosen window so they
            ' survive the switch. Areas are then recomputed with the new Area.
            For i = 0 To 8
                finestra.Nr(i) = GrdAree.Rows(i).Cells(0).Value
                GrdAree.Rows(i).Cells(1).Value = finestra.Nr(i)*finestra.Area
            Next

        Else
            ' In the count layout, the single count comes from TxtNr, and an empty box counts as
            ' 0.
            If TxtNr.Text = "" Then
                finestra.Nr(0) = 0
            Else
                finestra.Nr(0) = TxtNr.Text
            End If
            lblAreaTot.Text = (finestra.Nr(0)*finestra.Area).ToString
        End If

    End Sub

    ''' <summary>
    ''' The catalogue window's data, typed or taken from the list and changed.
    ''' </summary>
    Private Sub LblDescr_TextChanged(sender As Object, e As EventArgs) Handles lblDescr.TextChanged
        finestra.Descr = lblDescr.Text
    End Sub

    Private Sub LblNum_TextChanged(sender As Object, e As EventArgs) Handles lblU.TextChanged, lblG.TextChanged, lblArea.TextChanged
        ' The text goes through AnitUtil.VirgPunto before Val. Val gives 0 for text that does not
        ' start with a number, so a cleared box sets 0.
        Dim x As Double = Val(AnitUtil.VirgPunto(CType(sender, TextBox).Text))
        If sender Is lblU Then finestra.U = x
        If sender Is lblG Then finestra.Trasp.Ggln = x
        If sender Is lblArea Then finestra.Area = x
    End Sub

    Private Sub LblNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblU.KeyPress, lblG.KeyPress, lblArea.KeyPress
        ' Each typed character is replaced by whatever AnitUtil.Reali returns for it.
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtNr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNr.TextChanged
        If TxtNr.Text = "" Then
            finestra.Nr(0) = 0
        Else
            ' The text converts implicitly to Nr's number type. Example: 4 with Area 1.5 shows 6
            ' in lblAreaTot.
            finestra.Nr(0) = TxtNr.Text
        End If
        lblAreaTot.Text = (finestra.Nr(0)*finestra.Area).ToString
    End Sub

    Private Sub TxtNr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles TxtNr.KeyPress
        ' Typing is filtered through AnitUtil.Interi, keeping the text convertible for Nr(0).
        e.KeyChar = AnitUtil.Interi(e.KeyChar)
    End Sub

    Private Sub GrpAree_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrpAree.Enter

    End Sub

    Private Sub GrdAree_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdAree.CellContentClick

    End Sub

    Private Sub FrmTrasp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
