' Lets the user pick an opaque structure from the project's list and enter its area, either as one
' value or split over eight orientations with shading for each, then confirm or cancel. Each
' activation replaces the public parete with Clone(0), lays out the panels from indConf and
' parete.Orient, and ticks the orientation radio button whose Tag equals Orient; that button's
' handler refills the list of project structures. Clicking a row of that list loads that structure
' into parete and keeps the areas already typed. Area edits go into parete.AreeOrient: index 0
' holds the single area and 1 to 8 hold the grid rows S to SO.
Imports System.Windows.Forms
Imports it.zenvozo.base
Imports System

Public Class FrmStruttOpa
    Public parete As New ClsPareteIcaro(Prog.climaOra)
    ''' <summary>
    ''' indConf picks the layout: 0 with parete.Orient above 0 gives the eight-orientation grid, any
    ''' other value gives the single area box, and -3 also shows the divider choice. Any nonzero
    ''' value sets parete.Bint to 1.
    ''' </summary>
    Public indConf As Integer
    Private Sub TxtArea_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtArea.KeyPress
        e.KeyChar = ZenvozoUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtArea_KeyUp(sender As System.Object, e As System.EventArgs) Handles txtArea.KeyUp
        ' The single area goes in slot 0 and the eight orientation slots are cleared, so parete
        ' holds either one area or a split, not both. Val reads the leading number and gives 0 for
        ' empty text.
        parete.AreeOrient(0) = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
        For i As Integer = 1 To 8
            parete.AreeOrient(i) = 0
        Next
    End Sub
    Private Sub GrdAree_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdAree.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex = 0 Then
            ' Row 8 is the read-only total. Rows 0 to 7 map to AreeOrient 1 to 8, and the total
            ' cell is refreshed from parete.Area after each edit.
            If (e.RowIndex < 8) Then
                With GrdAree.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    ZenvozoForm.ValCella(.Value, 0, -1, 0)
                End With
                parete.AreeOrient(e.RowIndex + 1) = Val(ZenvozoUtil.VirgPunto(GrdAree.Rows(e.RowIndex).Cells(0).Value.ToString))
                GrdAree.Rows(8).Cells(0).Value = parete.Area
            End If
        End If

    End Sub
    Private Sub ScriviOmbra(ByVal Index As Integer)
        ' Column 2 takes the shading angle, columns 3 to 14 the twelve values FshMedio(1..12, 0),
        ' and column 15 the yearly value. Index runs 1 to 8 and maps to grid row Index - 1.
        GrdAree.Rows(Index - 1).Cells(2).Value = parete.ombreOra(Index).Ang(0)
        For i As Integer = 1 To 12
            GrdAree.Rows(Index - 1).Cells(2 + i).Value = parete.ombreOra(Index).FshMedio(i, 0)
        Next
        GrdAree.Rows(Index - 1).Cells(15).Value = parete.ombreOra(Index).FshMedioAnno()
    End Sub
    Private Sub CaricaPar()
        ' This is the same test as the layout choice in the Activated handler, so values go to
        ' whichever of the grid or the single box is visible. Both branches end in ScriviPar,
        ' which also rewrites the area text box.
        If indConf = 0 And parete.Orient > 0 Then
            For i As Integer = 1 To 8
                GrdAree.Rows(i - 1).Cells(0).Value = parete.AreeOrient(i)
                parete.AreeOrient(i) = parete.AreeOrient(i)
            Next
            GrdAree.Rows(8).Cells(0).Value = parete.Area
            For i As Integer = 1 To 8
                ScriviOmbra(i)
            Next
            GrdAree.CurrentCell = Nothing
        Else
            If parete.bDivInt = 1 Then
                rbtDivInt.Checked = True
            Else
                rbtDivEst.Checked = True
            End If
            txtArea.Text = parete.Area.ToString("0.00")
        End If

        ScriviPar()
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.icaro, modCom.applCol)
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ' Struttura griglia aree
        With GrdAree
            ' Nine rows: the eight orientations in the order of AreeOrient 1 to 8, then the total.
            ' The total's area cell is read-only, and its column-1 cell is blanked because the
            ' shading click handler ignores row 8.
            .Rows.Add(9)
            .Rows(0).HeaderCell.Value = "S"
            .Rows(1).HeaderCell.Value = "SE"
            .Rows(2).HeaderCell.Value = "E"
            .Rows(3).HeaderCell.Value = "NE"
            .Rows(4).HeaderCell.Value = "N"
            .Rows(5).HeaderCell.Value = "NO"
            .Rows(6).HeaderCell.Value = "O"
            .Rows(7).HeaderCell.Value = "SO"
            .Rows(8).HeaderCell.Value = "TOTALE"
            .Rows(8).Cells(0).ReadOnly = True
            .Rows(8).Cells(0).Style.BackColor = .DefaultCellStyle.BackColor
            .Rows(8).Cells(1).Value = ""
        End With
    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The checks stop at the first one that fails. A nonzero area is demanded only when
        ' indConf is 0.
        If parete.Descr = "" Then
            MsgBox("Selezionare la struttura da inserire")
            Exit Sub
        ElseIf parete.Chi = 0 Then
            MsgBox("Selezionare un elemento con capacità termica maggiore di zero")
            Exit Sub
        ElseIf indConf = 0 AndAlso parete.Area = 0 Then
            MsgBox("Inserire l'area della struttura")
            Exit Sub
        End If
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub FrmOpache_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, including when focus comes back after the shading dialog
        ' closes, and each time it rebuilds the layout from indConf.
        parete = parete.Clone(0)
        grpAree.Visible = False
        pnlArea.Visible = False
        grpDiv.Visible = False

        ' Convert.ToByte(True) is 1, so Bint is 1 for any nonzero indConf and 0 otherwise.
        parete.Bint = Convert.ToByte(indConf <> 0)
        If indConf = 0 And parete.Orient > 0 Then
            grpAree.Visible = True
        Else
            pnlArea.Visible = True
            If indConf = -3 Then
                grpDiv.Visible = True
            End If
        End If
        ' Clearing every button first makes the matching one change state, so when some Tag equals
        ' Orient its CheckedChanged handler runs and fills the structures list.
        grpOrient.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton) x.Checked = False)
        grpOrient.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton) x.Checked = CInt(x.Tag) = parete.Orient)
        CaricaPar()
    End Sub

    Private Sub CaricaParProg(ByVal bo As Byte)
        Dim ok As Boolean = True
        With GrdPareti.Rows
            .Clear()
            For Each par As ClsPareteIcaro In Prog.edif.ParProg
                ok = True
                ' With bo 0 the list keeps structures whose Orient is 0 or less, and with bo 1
                ' those whose Orient is 1 or more; any other bo keeps all of them. The header
                ' holds the 1-based position in ParProg, so the fourth entry shows "4".
                If bo = 0 And par.Orient > 0 Then ok = False
                If bo = 1 And par.Orient < 1 Then ok = False
                If ok Then
                    .Add()
                    .Item(.Count - 1).HeaderCell.Value = (Prog.edif.ParProg.IndexOf(par) + 1).ToString
                    .Item(.Count - 1).Cells(0).Value = CType(par, ClsInvolucro).Descr
                    .Item(.Count - 1).Cells(1).Value = par.U
                    .Item(.Count - 1).Cells(2).Value = par.Chi
                End If
            Next
        End With
        GrdPareti.CurrentCell = Nothing
    End Sub
    Private Sub ScriviPar()
        With parete
            lblDescr.Text = .Descr
            lblU.Text = .U.ToString("0.000")
            lblChi.Text = .Chi.ToString("0.0")
            txtArea.Text = .Area.ToString("0.00")
        End With
    End Sub
    Private Sub RbtDiv_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDivEst.CheckedChanged, rbtDivInt.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then
            ' CaricaPar ticks rbtDivInt when bDivInt is 1, so the Tags must match that value.
            parete.bDivInt = rb.Tag
        End If
    End Sub
    Private Sub RbtOrient_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtOrientVert.CheckedChanged, rbtOrientOrizz.CheckedChanged
        Dim rb As RadioButton = sender
        Dim bo As Byte
        If rb.Checked Then
            grpAree.Visible = False
            pnlArea.Visible = False
            bo = rb.Tag
            ' The grid appears only when bo is above 0 and Bint is 0, which matches indConf being
            ' 0 at activation.
            If bo > 0 And parete.Bint = 0 Then
                grpAree.Visible = True
            Else
                pnlArea.Visible = True
            End If
            CaricaParProg(bo)
        End If
    End Sub
    Private Sub GrdAree_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdAree.CellClick
        If e.RowIndex < 0 OrElse e.RowIndex > 7 Then Exit Sub
        If e.ColumnIndex <> 1 Then Exit Sub
        ' Rows 0 to 7 map to orientations 1 to 8. Shading can be edited only once that orientation
        ' has an area, and the dialog's result is kept only on OK.
        If parete.AreeOrient(e.RowIndex + 1) = 0 Then
            MessageBox.Show("Inserire l'area della superficie")
            GrdAree.Rows(e.RowIndex).Cells(0).Selected = True
        Else
            My.Forms.FrmOmbreOp.om = parete.ombreOra(e.RowIndex + 1)
            My.Forms.FrmOmbreOp.area = parete.AreeOrient(e.RowIndex + 1)
            If My.Forms.FrmOmbreOp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                parete.ombreOra(e.RowIndex + 1) = My.Forms.FrmOmbreOp.om
                ScriviOmbra((e.RowIndex + 1))
            End If
        End If
    End Sub
    Private Sub GrdPareti_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPareti.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Only columns from index 3 on, after description, U and Chi, select a structure. A header
        ' of "4" gives mIndex 3, the fourth entry of ParProg.
        If e.ColumnIndex < 3 Then Exit Sub
        Dim mIndex As Integer = CInt(GrdPareti.Rows(e.RowIndex).HeaderCell.Value) - 1
        parete = Prog.edif.ParProg(mIndex).Clone(0)
        ' The clone brings the stored structure's own areas, so the values already on screen are
        ' copied over it. Convert.ToString turns an empty cell into text that Val reads as 0.
        If pnlArea.Visible Then
            parete.Area = Val(ZenvozoUtil.VirgPunto(txtArea.Text))
            ' The divider's kind already chosen on the radio buttons goes into the clone too.
            If grpDiv.Visible Then parete.bDivInt = If(rbtDivInt.Checked, 1, 0)
        ElseIf grpAree.Visible Then
            For i As Integer = 1 To 8
                parete.AreeOrient(i) = Val(ZenvozoUtil.VirgPunto(Convert.ToString(GrdAree.Rows(i - 1).Cells(0).Value)))
            Next
        End If
        ScriviPar()
    End Sub


End Class
