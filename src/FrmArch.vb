' Manages three project catalogues, each shown in its own grid: opaque structures in
' Prog.edif.parProg, transparent elements in finProg and thermal bridges in ponProg. Each
' catalogue offers the same add, modify, duplicate, delete and import actions. A grid click stores
' the clicked row's 1-based header number in indPar, indFin or indPon, with 0 meaning no
' selection, and every button handler maps that number back to the list index minus one. Add and
' modify open an editing dialog's default instance, hand a copy of its result to VarParete,
' VarFinestra or VarPonte, and only then close and dispose the dialog. Those helpers append a new
' description; on a name clash they ask whether to overwrite, run the project usage check with
' False before changing anything and with True to update the project, or reopen the dialog.
Imports it.zenvozo.[Base]

Public Class FrmArch

    ''' <summary>
    ''' Selected opaque row as its 1-based grid header number, where 0 means none. It is set by
    ''' GrdOpa_CellClick, reset to 0 after a delete attempt and read as parProg(indPar - 1).
    ''' </summary>
    Dim indPar As Integer
    ''' <summary>
    ''' Same scheme for grdFin and finProg, set by GrdFin_CellClick.
    ''' </summary>
    Dim indFin As Integer
    ''' <summary>
    ''' Same scheme for grdPon and ponProg, set by GrdPon_CellClick.
    ''' </summary>
    Dim indPon As Integer

    ''' <summary>
    ''' Rebuilding all three grids on every activation shows changes made while another form had
    ''' focus, such as an import. The stored selection numbers are not reset here, so a previous
    ''' choice stays in effect although ClearSelection leaves no row highlighted.
    ''' </summary>
    Private Sub FrmStrutt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        AggOpa()
        AggFin()
        AggPon()
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer's controls already exist when the form
        ' is handed over.
        modCom.Inizializza(Me)
    End Sub


    Private Sub GrdOpa_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdOpa.CellClick
        ' A negative row index is a click on the column header row, which clears the selection.
        If e.RowIndex < 0 Then
            indPar = 0
            Return
        End If
        ' The header cell holds the row's 1-based position written by AggOpa, so clicking the
        ' first row gives 1, which later maps to parProg(0).
        indPar = CInt(GrdOpa.Rows(e.RowIndex).HeaderCell.Value)
    End Sub


    Public Sub AggOpa()
        With GrdOpa
            ' Clearing first keeps Rows(intRiga) aligned with the row just added: with three walls
            ' the rows get indexes 0, 1 and 2 and headers "1", "2" and "3".
            .Rows.Clear()
            Dim intRiga As Integer = 0

            For Each parete As ClsPareteIcaro In Prog.edif.parProg
                .Rows.Add()
                .Rows(intRiga).HeaderCell.Value = (intRiga + 1).ToString()
                .Rows(intRiga).Cells.Item(0).Value = parete.descr
                .Rows(intRiga).Cells.Item(1).Value = parete.U.ToString("0.00")
                .Rows(intRiga).Cells.Item(2).Value = parete.Chi.ToString("0.0")
                .Rows(intRiga).Cells.Item(3).Value = parete.Yie.ToString("0.00")
                .Rows(intRiga).Cells.Item(4).Value = parete.ChiInt.ToString("0.0")
                .Rows(intRiga).Cells.Item(5).Value = parete.SupEst.Alpha.ToString("0.00")
                intRiga += 1
            Next

            .ClearSelection()
        End With
    End Sub

    Private Sub BtnElimOpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimOpa.Click
        Dim lRis As MsgBoxResult
        If indPar = 0 Then
            MsgBox("Selezionare la struttura da eliminare", MsgBoxStyle.OkOnly, "Elimina")
            Return
        End If

        ' Passing False only asks whether the project uses this structure; a used structure is
        ' never removed.
        If Prog.edif.VerParProg(Prog.edif.parProg(indPar - 1), False) Then
            lRis = MsgBox("Nel progetto è utilizzata la struttura '" & Prog.edif.parProg.Item(indPar - 1).descr & "'. Impossibile eliminarla.")
            Return
        End If
        lRis = MsgBox("Eliminare '" + Prog.edif.parProg.Item(indPar - 1).descr + "' ?", MsgBoxStyle.YesNo, "Elimina")
        If lRis = MsgBoxResult.Yes Then
            Prog.edif.parProg.RemoveAt(indPar - 1)
            AggOpa()
        End If
        ' Reset even when the user answers No, so the next action needs a fresh row click.
        indPar = 0
    End Sub

    Private Sub BtnAggOpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggOpa.Click


        FrmModOpa.ShowDialog()

        ' Only a result with a non-empty description is passed on, and it is sent as a copy so the
        ' list does not share the object held by the dialog.
        If FrmModOpa.parete.descr <> "" Then
            VarParete(1, FrmModOpa.parete.Clone(0))
        End If

        ' Disposing the default instance means the next use of FrmModOpa gets a new form, not
        ' the old state.
        FrmModOpa.Close()
        FrmModOpa.Dispose()
    End Sub

    Private Sub GrdOpa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdOpa.Resize
        Dim x As Integer = GrdOpa.Width - 600 - 100
    End Sub

    Private Sub BtnModOpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModOpa.Click
        If indPar = 0 Then
            MessageBox.Show("Selezionare la struttura da modificare")
            Return
        End If

        ' The dialog edits a copy, so rejecting the edit leaves the stored item untouched.
        ' tipoDato is set to 1 only on this modify path.
        FrmModOpa.parete = Prog.edif.parProg(indPar - 1).Clone(0)
        FrmModOpa.parete.tipoDato = 1
        FrmModOpa.ShowDialog()

        If FrmModOpa.parete.descr <> "" Then
            ' bVar 2 tells VarParete to reopen the modify dialog if the user declines to
            ' overwrite.
            VarParete(2, FrmModOpa.parete.Clone(0))
        End If

        FrmModOpa.Close()
        FrmModOpa.Dispose()
    End Sub

    ''' <summary>
    ''' Stores par in parProg by description. bVar 1 comes from add and duplicate and 2 from modify;
    ''' it only decides which dialog reopens when the user refuses to overwrite.
    ''' </summary>
    Private Sub VarParete(ByVal bVar As Byte, ByRef par As ClsPareteIcaro)
        Dim indice As Integer
        Dim ris As DialogResult
        Dim varProg As Boolean

        ' verifica che non vi sia una parete con la stessa descrizione
        For indice = 1 To Prog.edif.parProg.Count
            If Prog.edif.parProg.Item(indice - 1).descr = par.descr Then Exit For
        Next

        ' When no description matched, the loop leaves indice at Count + 1 (for example 4 with
        ' three walls), so the wall is appended. On a match, indice is its 1-based position.
        If indice > Prog.edif.parProg.Count Then
            Prog.edif.parProg.Add(par)
            AggOpa()
            Exit Sub
        End If

        ris = MessageBox.Show("Elemento già presente. Sovrascrivere?", "Aggiungi elemento opaco", MessageBoxButtons.YesNoCancel)

        ' Cancel abandons the change without touching the list.
        If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ris = Windows.Forms.DialogResult.Yes Then
            ' The False call only reports whether the project uses the matching structure, before
            ' the user is asked to continue.
            varProg = Prog.edif.VerParProg(par, False)
            If varProg Then
                ris = MessageBox.Show("Nel progetto è utilizzata la struttura '" & par.descr & "'. Il progetto verrà modificato. Continuare?", "Modifica struttura", MessageBoxButtons.OKCancel)
                If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If
            ' Another copy is stored, so par stays separate from the list entry when VerParProg is
            ' called with it afterwards.
            Prog.edif.parProg.Item(indice - 1) = par.Clone(0)
            If varProg Then
                ' The True call updates the project and is only made when the first check found a
                ' use; the wait cursor covers its run.
                Application.UseWaitCursor = True
                Prog.edif.VerParProg(par, True)
                Application.UseWaitCursor = False
                MessageBox.Show("Progetto aggiornato")
            End If
            AggOpa()
        Else
            ' No keeps both entries: the user is told to change the description and the dialog
            ' opens again. For modify it reloads the selected stored item through BtnModOpa_Click,
            ' since indPar is still set.
            MessageBox.Show("Modificare la descrizione")

            ' apre di nuovo il form
            If bVar = 2 Then
                BtnModOpa_Click(Nothing, Nothing)
            Else
                BtnAggOpa_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub BtnDuplOpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplOpa.Click
        Dim varPar As ClsPareteIcaro
        Dim descr As String

        If indPar = 0 Then
            MessageBox.Show("Selezionare la struttura da duplicare")
            Return
        End If

        ' The copy keeps every value of the selected wall; only its description comes from the
        ' input box, which is prefilled with the current one.
        varPar = Prog.edif.parProg(indPar - 1).Clone(0)
        descr = InputBox("Modificare la descrizione", , varPar.descr)
        varPar.descr = descr
        ' An empty answer, which is also what InputBox returns on Cancel, drops the copy. Keeping
        ' the same name leads VarParete to the overwrite question.
        If descr <> "" Then
            VarParete(1, varPar)
        End If

    End Sub

    Private Sub BtnProgPan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProgPan.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = "File Pan (*.pan)|*.pan"

        ' Any result other than Cancel continues. The file path and type code 1 go to FrmImporta,
        ' and only the opaque grid is refreshed after it closes.
        If ofd.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            FrmImporta.tipoImp = 1
            FrmImporta.sFile = ofd.FileName
            FrmImporta.ShowDialog()
            AggOpa()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as VarParete, but for finProg, and the element is read from FrmTrasp instead of
    ''' being passed in.
    ''' </summary>
    Private Sub VarFinestra(ByVal bVar As Byte)
        Dim indice As Integer
        Dim ris As DialogResult

        ' Reads the result straight from FrmTrasp, so this must run before that form is closed
        ' and disposed by the caller.
        Dim finestra As ClsFinestra = FrmTrasp.finestra.Clone()

        ' verifica che non vi sia una struttura con la stessa descrizione
        For indice = 1 To Prog.edif.finProg.Count
            If Prog.edif.finProg.Item(indice - 1).descr = finestra.descr Then Exit For
        Next

        If indice > Prog.edif.finProg.Count Then
            Prog.edif.finProg.Add(finestra)
            AggFin()
            Exit Sub
        End If

        ris = MessageBox.Show("Elemento già presente. Sovrascrivere?", "Aggiungi elemento trasparente", MessageBoxButtons.YesNoCancel)

        If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ris = Windows.Forms.DialogResult.Yes Then
            ' The third argument is 0 in every call in this form.
            If Prog.edif.VerFinProg(finestra, False, 0) Then
                ris = MessageBox.Show("Nel progetto è utilizzata la struttura '" & finestra.descr & "'. Il progetto verrà modificato. Continuare?", "Modifica struttura", MessageBoxButtons.OKCancel)
                If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If
            Prog.edif.finProg.Item(indice - 1) = finestra.Clone
            ' Unlike VarParete, this runs the True update after every overwrite, whether or not
            ' the check above found a use.
            Prog.edif.VerFinProg(finestra, True, 0)
            AggFin()
        Else
            MessageBox.Show("Modificare la descrizione")

            ' apre di nuovo il form
            If bVar = 2 Then
                ' Reopening the modify dialog reloads the stored element at indFin.
                BtnModFin_Click(Nothing, Nothing)
            Else
                BtnAggFin_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub AggFin()
        With grdFin
            .Rows.Clear()
            Dim intRiga As Integer = 0

            For Each finestra As ClsFinestra In Prog.edif.finProg
                .Rows.Add()
                .Rows(intRiga).HeaderCell.Value = (intRiga + 1).ToString()
                .Rows(intRiga).Cells.Item(0).Value = finestra.descr
                .Rows(intRiga).Cells.Item(1).Value = finestra.Area.ToString("0.00")
                .Rows(intRiga).Cells.Item(2).Value = finestra.U.ToString("0.00")
                .Rows(intRiga).Cells.Item(3).Value = finestra.Ushut.ToString("0.00")
                .Rows(intRiga).Cells.Item(4).Value = finestra.trasp.Ggln.ToString("0.00")
                ' The last column is derived rather than stored: Ggln 0.60 with Fshut 0.50 shows
                ' 0.30.
                .Rows(intRiga).Cells.Item(5).Value = (finestra.trasp.Ggln * finestra.scherm.Fshut).ToString("0.00")
                intRiga += 1
            Next

            .ClearSelection()
        End With
    End Sub

    Private Sub GrdFin_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFin.CellClick
        If e.RowIndex < 0 Then
            indFin = 0
            Return
        End If
        ' 1-based position from AggFin's header cell, mapped to finProg(indFin - 1).
        indFin = CInt(grdFin.Rows(e.RowIndex).HeaderCell.Value)
    End Sub

    Private Sub BtnElimFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimFin.Click
        Dim lRis As MsgBoxResult
        If indFin = 0 Then
            MsgBox("Selezionare il serramento da eliminare", MsgBoxStyle.OkOnly, "Elimina")
            Return
        End If

        ' A window the project uses can't be deleted.
        If Prog.edif.VerFinProg(Prog.edif.finProg(indFin - 1), False, 0) Then
            lRis = MsgBox("Nel progetto è utilizzata la struttura '" & Prog.edif.finProg.Item(indFin - 1).descr & "'. Impossibile eliminarla.")
            Return
        End If
        lRis = MsgBox("Eliminare '" + Prog.edif.finProg.Item(indFin - 1).descr + "' ?", MsgBoxStyle.YesNo, "Elimina")
        If lRis = MsgBoxResult.Yes Then
            Prog.edif.finProg.RemoveAt(indFin - 1)
            AggFin()
        End If
        indFin = 0

    End Sub

    Private Sub BtnAggFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggFin.Click
        FrmTrasp.ShowDialog()

        ' Only a non-empty description goes on. VarFinestra reads FrmTrasp itself, so the dialog
        ' must still exist here.
        If FrmTrasp.finestra.descr <> "" Then
            VarFinestra(1)
        End If

        FrmTrasp.Close()
        FrmTrasp.Dispose()
    End Sub

    Private Sub BtnModFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModFin.Click
        If indFin = 0 Then
            MessageBox.Show("Selezionare la struttura da modificare")
            Return
        End If

        ' The dialog edits a copy, so the list is untouched until VarFinestra stores the result.
        FrmTrasp.finestra = Prog.edif.finProg(indFin - 1).Clone()
        FrmTrasp.ShowDialog()

        If FrmTrasp.finestra.descr <> "" Then
            VarFinestra(2)
        End If

        FrmTrasp.Close()
        FrmTrasp.Dispose()
    End Sub

    Private Sub BtnDuplTrasp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplTrasp.Click
        Dim varTrasp As ClsFinestra

        If indFin = 0 Then
            MessageBox.Show("Selezionare la struttura da duplicare")
            Return
        End If

        ' This path skips VarFinestra, so no description check or overwrite question is made.
        varTrasp = Prog.edif.finProg(indFin - 1).Clone()
        ' The catalogue's Add handler gives the copy a description of its own.
        Prog.edif.finProg.Add(varTrasp)

        AggFin()
    End Sub

    Private Sub BtnProgApollo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProgApollo.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = "File Apollo (*.apollo)|*.apollo"

        ' Type code 2 goes with this filter, and only the transparent grid is refreshed
        ' afterwards.
        If ofd.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            FrmImporta.tipoImp = 2
            FrmImporta.sFile = ofd.FileName
            FrmImporta.ShowDialog()
            AggFin()
        End If
    End Sub

    Private Sub BtnAggPon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggPon.Click
        FrmPonti.ShowDialog()

        If FrmPonti.ponte.descr <> "" Then
            VarPonte(1)
        End If

        FrmPonti.Close()
        FrmPonti.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as VarFinestra, but for ponProg, with VerPonProg(ponte, True) run after every
    ''' overwrite.
    ''' </summary>
    Private Sub VarPonte(ByVal bVar As Byte)
        Dim indice As Integer
        Dim ris As DialogResult

        ' Reads the result from FrmPonti, which the callers dispose only after this returns.
        Dim ponte As ClsGiunto = FrmPonti.ponte.Clone()

        ' verifica che non vi sia una struttura con la stessa descrizione
        For indice = 1 To Prog.edif.ponProg.Count
            If Prog.edif.ponProg.Item(indice - 1).descr = ponte.descr Then Exit For
        Next

        If indice > Prog.edif.ponProg.Count Then
            Prog.edif.ponProg.Add(ponte)
            AggPon()
            Exit Sub
        End If

        ris = MessageBox.Show("Elemento già presente. Sovrascrivere?", "Aggiungi ponte termico", MessageBoxButtons.YesNoCancel)

        If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ris = Windows.Forms.DialogResult.Yes Then
            If Prog.edif.VerPonProg(ponte, False) Then
                ris = MessageBox.Show("Nel progetto è utilizzata la struttura '" & ponte.descr & "'. Il progetto verrà modificato. Continuare?", "Modifica struttura", MessageBoxButtons.OKCancel)
                If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If
            Prog.edif.ponProg.Item(indice - 1) = ponte.Clone
            Prog.edif.VerPonProg(ponte, True)
            AggPon()
        Else
            MessageBox.Show("Modificare la descrizione")

            ' apre di nuovo il form
            If bVar = 2 Then
                BtnModPon_Click(Nothing, Nothing)
            Else
                BtnAggPon_Click(Nothing, Nothing)
            End If

        End If
    End Sub

    Public Sub AggPon()
        With grdPon
            .Rows.Clear()
            Dim intRiga As Integer = 0

            For Each ponte As ClsGiunto In Prog.edif.ponProg
                .Rows.Add()
                .Rows(intRiga).HeaderCell.Value = (intRiga + 1).ToString()
                .Rows(intRiga).Cells.Item(0).Value = ponte.descr
                ' psi is shown with three decimals, while the other grids use one or two.
                .Rows(intRiga).Cells.Item(1).Value = ponte.psi.ToString("0.000")
                intRiga += 1
            Next

            .ClearSelection()
        End With
    End Sub

    Private Sub BtnModPon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModPon.Click
        If indPon = 0 Then
            MessageBox.Show("Selezionare la struttura da modificare")
            Return
        End If


        ' Copy in, copy out: VarPonte clones the dialog's result again before storing it.
        FrmPonti.ponte = Prog.edif.ponProg(indPon - 1).Clone()
        FrmPonti.ShowDialog()

        If FrmPonti.ponte.descr <> "" Then
            VarPonte(2)
        End If

        FrmPonti.Close()
        FrmPonti.Dispose()
    End Sub

    Private Sub BtnElimPon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimPon.Click
        Dim lRis As MsgBoxResult
        If indPon = 0 Then
            MsgBox("Selezionare il ponte termico da eliminare", MsgBoxStyle.OkOnly, "Elimina")
            Return
        End If


        ' Deletion is refused for a bridge the project uses.
        If Prog.edif.VerPonProg(Prog.edif.ponProg(indPon - 1), False) Then
            lRis = MsgBox("Nel progetto è utilizzata il ponte termico '" & Prog.edif.ponProg.Item(indPon - 1).descr & "'. Impossibile eliminarlo.")
            Return
        End If

        lRis = MsgBox("Eliminare '" + Prog.edif.ponProg.Item(indPon - 1).descr + "' ?", MsgBoxStyle.YesNo, "Elimina")
        If lRis = MsgBoxResult.Yes Then
            Prog.edif.ponProg.RemoveAt(indPon - 1)
            AggPon()
        End If
        ' Reset whatever the answer, so the next action needs a fresh row click.
        indPon = 0
    End Sub

    Private Sub GrdOpa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdOpa.CellContentClick

    End Sub

    Private Sub GrdPon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPon.CellClick
        If e.RowIndex < 0 Then
            indPon = 0
            Return
        End If
        ' 1-based header number written by AggPon, mapped to ponProg(indPon - 1).
        indPon = CInt(grdPon.Rows(e.RowIndex).HeaderCell.Value)
    End Sub

    Private Sub BtnProgIris_Click(sender As Object, e As EventArgs) Handles btnProgIris.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = "File Iris (*.iris)|*.iris"

        If ofd.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            ' Type code 3 goes with this filter, and only the bridge grid is refreshed afterwards.
            FrmImporta.tipoImp = 3
            FrmImporta.sFile = ofd.FileName
            FrmImporta.ShowDialog()
            AggPon()
        End If
    End Sub
End Class
