' A dialog for choosing an opaque wall structure from the project's list, Prog.edif.parProg, and
' giving its area, either as one value or split over eight compass orientations, each with its own
' shading. Each activation reads indConf, set by the caller, to choose which area controls to
' show, then fills the structure list and the controls from the private parete. Clicking a list
' row replaces parete with a clone of that entry and copies the areas already typed back into it.
' OK hides the form only after its checks pass, and Cancel clears descr before hiding.
Imports it.anit.base

Public Class FrmOpache

    ''' <summary>
    ''' flag della vdialog =0 immissione (bianco), =1 conferma (grigio), =-1 modifica, -2 da radio button, -3 da programma
    ''' </summary>
    ''' <remarks></remarks>
    Public indConf As Integer

    Public bSemplCap As Byte

    Public bSemplTerr As Byte

    ''' <summary>
    ''' parete
    ''' </summary>
    ''' <remarks></remarks>
    Dim parete As New ClsPareteIcaro(Prog.climaOra)

    ''' <summary>
    ''' Clears the area grid and the text box and replaces parete with a new ClsPareteIcaro built
    ''' from Prog.climaOra, so no earlier areas or shading carry over.
    ''' </summary>
    Private Sub NuovaPar()
        Dim I As Integer, J As Integer
        If GrdAree.Rows.Count < 1 Then Exit Sub
        With GrdAree
            For I = 1 To 8
                For J = 0 To 3
                    .Rows(I).Cells(J).Value = ""
                Next J
                For J = 1 To 12
                    .Rows(I).Cells(J + 3).Value = "1"
                Next J
            Next I
            .Rows(0).Cells(0).Value = ""
            .Rows(9).Cells(0).Value = ""
        End With
        txtArea.Text = ""
        parete = New ClsPareteIcaro(Prog.climaOra)

    End Sub

    Private Sub Txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArea.KeyPress

        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtArea_TextChanged(sender As Object, e As EventArgs) Handles txtArea.TextChanged
        Dim ind As Integer

        ' Val reads only the leading number, so "12.5abc" gives 12.5 and text that is not a number
        ' gives 0.
        parete.AreeOrient(0) = Val(AnitUtil.VirgPunto(txtArea.Text))

        'assegna da 1 a 8 per non modificare l'area T, 0 (Area) 
        For ind = 1 To 8
            parete.AreeOrient(ind) = 0
        Next ind

    End Sub

    Private Sub GrdAree_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdAree.CellEndEdit
        Dim cella As DataGridViewCell

        ' Negative indexes come from header cells and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        If e.ColumnIndex <= 3 Then 'Area
            ' Only the area column of the eight orientation rows is stored; row 8 is the read-only
            ' total.
            If e.ColumnIndex = 0 And e.RowIndex < 8 Then
                cella = GrdAree.Rows(e.RowIndex).Cells(e.ColumnIndex)
                AnitForm.ValCella(cella.Value, 0, -1, 0)
                ' Grid row r maps to slot r+1, so row 0 (Sud) fills AreeOrient(1) and slot 0 stays
                ' the single area used by txtArea.
                parete.AreeOrient(e.RowIndex + 1) = Val(AnitUtil.VirgPunto(GrdAree.Rows(e.RowIndex).Cells(0).Value.ToString))
                GrdAree.Rows(8).Cells(0).Value = parete.Area
            End If
        End If

    End Sub

    ''' <summary>
    ''' Index is the 1-based orientation slot, so slot 3 (Est) writes grid row 2: the angle in
    ''' column 2, the monthly means 1 to 12 in columns 3 to 14, and the yearly mean in column 15.
    ''' </summary>
    Private Sub ScriviOmbra(ByVal Index As Integer)
        Dim i As Integer
        GrdAree.Rows(Index - 1).Cells(2).Value = parete.ombreOra(Index).Ang(0).ToString("0")
        For i = 1 To 12
            GrdAree.Rows(Index - 1).Cells(i + 2).Value = parete.ombreOra(Index).FshMedio(i, 0).ToString("0.00")
        Next i
        GrdAree.Rows(Index - 1).Cells(15).Value = parete.ombreOra(Index).FshMedioAnno().ToString("0.00")
    End Sub

    Private Sub CaricaPar()

        Dim i As Integer

        ' Orient above zero means the eight orientation rows are filled; otherwise the single area
        ' and the inside/outside divider choice are shown.
        If parete.Orient > 0 Then
            For i = 1 To 8
                GrdAree.Rows(i - 1).Cells(0).Value = parete.AreeOrient(i)
                parete.AreeOrient(i) = parete.AreeOrient(i)
            Next i
            GrdAree.Rows(8).Cells(0).Value = parete.Area
            For i = 1 To 8
                ScriviOmbra(i)
            Next i
            Me.rbtOrientVert.Checked = True
        Else
            If parete.bDivInt = 1 Then
                Me.rbtDivInt.Checked = True
            Else
                Me.rbtDivEst.Checked = True
            End If
            ' Setting Text raises TxtArea_TextChanged, which puts this value in slot 0 and sets
            ' slots 1 to 8 to zero.
            Me.txtArea.Text = parete.Area.ToString
            Me.rbtOrientOrizz.Checked = True
        End If

        ScriviPar()

    End Sub

    Public Sub New()

        Dim i As Integer


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        AnitForm.ColForm(Me, My.Resources.icaro, applCol)


        ' Add any initialization after the InitializeComponent() call.
        With GrdAree
            ' Rows 0 to 7 are the compass orientations in the order of slots 1 to 8, and row 8
            ' holds the total.
            .Rows.Add(9)
            .Rows(0).HeaderCell.Value = "Sud"
            .Rows(1).HeaderCell.Value = "SE"
            .Rows(2).HeaderCell.Value = "Est"
            .Rows(3).HeaderCell.Value = "NE"
            .Rows(4).HeaderCell.Value = "Nord"
            .Rows(5).HeaderCell.Value = "NO"
            .Rows(6).HeaderCell.Value = "Ovest"
            .Rows(7).HeaderCell.Value = "SO"
            .Rows(8).HeaderCell.Value = "TOTALE"
            .Rows(8).Cells(0).ReadOnly = True
            .Rows(8).Cells(0).Style.BackColor = .DefaultCellStyle.BackColor
            For i = 0 To 7
                ' Column 1 acts as a link: GrdAree_CellClick opens the shading dialog for that
                ' row.
                .Rows(i).Cells(1).Value = "Modifica"
            Next
        End With

    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        ' An empty descr is also what BtnOK_Click treats as "no structure selected".
        parete.descr = ""
        Me.Hide()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If parete.descr = "" Then
            MsgBox("Selezionare la struttura da inserire")
            Exit Sub
        End If

        If parete.Chi = 0 Then
            MsgBox("Selezionare un elemento con capacità termica maggiore di zero")
            Exit Sub
        End If

        ' The area check is skipped only when indConf is negative and bSemplTerr is 0; in entry
        ' mode (indConf = 0) a zero area always blocks OK.
        If Not (indConf < 0 And bSemplTerr = 0) Then
            If parete.Area = 0 Then
                MsgBox("Inserire area")
                Exit Sub
            End If
        End If

        Me.Hide()
    End Sub


    Private Sub FrmOpache_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated


        grpAree.Visible = False
        pnlArea.Visible = False
        grpDiv.Visible = False

        ' Bint is 0 only in entry mode, and RbtOrient_CheckedChanged uses it to allow the
        ' per-orientation grid.
        If indConf = 0 Then 'Immissione
            parete.Bint = 0
        Else 'Conferma, modifica, 
            parete.Bint = 1
        End If


        If indConf = 0 And parete.Orient > 0 Then
            grpAree.Visible = True
        Else
            pnlArea.Visible = True
            ' The divider group is shown only when the dialog is opened from the program.
            If indConf = -3 Then 'da programma
                grpDiv.Visible = True
            End If

        End If

        Dim b As Byte = 0

        If parete.Orient > 0 Then
            b = 1
        End If

        ' The list is filtered before CaricaPar sets the radio buttons, and a radio button whose
        ' state changes refilters it.
        CaricaParProg(b)
        CaricaPar()


    End Sub


    Private Sub CaricaParProg(ByVal bo As Byte)

        With GrdPareti.Rows
            Dim nparProgDigitate As Integer
            .Clear()
            For Each parProgDig As ClsPareteIcaro In Prog.edif.parProg
                ' The counter runs over every wall, even hidden ones, so each header holds the
                ' wall's 1-based position in parProg; with three walls where the second is
                ' horizontal, bo = 1 shows rows headed "1" and "3".
                nparProgDigitate = nparProgDigitate + 1
                Dim navvparete As Boolean = True
                ' Orient is a Byte, so bo = 0 keeps only Orient = 0 and bo = 1 keeps Orient of 1
                ' or more.
                If bo = 0 And parProgDig.Orient > 0 Then
                    navvparete = False
                End If
                If bo = 1 And parProgDig.Orient < 1 Then
                    navvparete = False
                End If
                If navvparete Then
                    .Add()
                    .Item(.Count - 1).HeaderCell.Value = nparProgDigitate.ToString
                    .Item(.Count - 1).Cells(0).Value = parProgDig.descr
                    .Item(.Count - 1).Cells(1).Value = parProgDig.U.ToString("0.00")
                    .Item(.Count - 1).Cells(2).Value = parProgDig.Chi.ToString("0.0")
                End If
            Next parProgDig

        End With

    End Sub

    Private Sub ScriviPar()

        With parete
            Me.lblDescr.Text = .descr
            Me.lblU.Text = .U.ToString("0.00")
            Me.lblChi.Text = .Chi.ToString("0.0")
        End With

    End Sub

    Private Sub RbtDiv_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDivInt.CheckedChanged, rbtDivEst.CheckedChanged

        Dim rbt As RadioButton = sender
        ' The Tag of each divider button holds the value stored in bDivInt.
        If rbt.Checked Then parete.bDivInt = CByte(rbt.Tag)


    End Sub

    Private Sub RbtOrient_CheckedChanged(sender As Object, e As EventArgs) Handles rbtOrientVert.CheckedChanged, rbtOrientOrizz.CheckedChanged

        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            grpAree.Visible = False
            pnlArea.Visible = False
            parete.Orient = CByte(rbt.Tag)
            ' Mirrors FrmOpache_Activated: the orientation grid appears only for a vertical wall
            ' in entry mode.
            If parete.Orient > 0 And parete.Bint = 0 Then
                grpAree.Visible = True
            Else
                pnlArea.Visible = True
            End If

            Dim b As Byte = 0

            If parete.Orient > 0 Then
                b = 1
            End If

            CaricaParProg(b)

        End If

    End Sub

    Private Sub GrdAree_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdAree.CellClick

        If e.RowIndex < 0 Or e.RowIndex > 7 Then
            Exit Sub
        End If


        Dim ind As Integer

        ind = e.RowIndex + 1

        If e.ColumnIndex = 1 Then
            ' Shading can be edited only after the row has a nonzero area, since the dialog
            ' receives that area.
            If parete.AreeOrient(ind) = 0 Then
                MessageBox.Show("Inserire l'area della superficie")
                GrdAree.Rows(e.RowIndex).Cells(0).Selected = True
                Exit Sub
            End If

            ' The dialog gets a clone, so parete keeps its shading unless the dialog leaves a
            ' non-Nothing om.
            FrmOmbreOp.om = parete.ombreOra(ind).Clone
            FrmOmbreOp.area = parete.AreeOrient(ind)
            FrmOmbreOp.ShowDialog()
            If Not FrmOmbreOp.om Is Nothing Then
                parete.ombreOra(ind) = FrmOmbreOp.om.Clone
                ScriviOmbra(ind)
            End If
            ' Disposing the default instance makes the next use of FrmOmbreOp create a fresh form.
            FrmOmbreOp.Close()
            FrmOmbreOp.Dispose()

        End If

    End Sub

    Private Sub GrdPareti_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPareti.CellClick

        If e.RowIndex < 0 Then Exit Sub

        Dim par As Integer = Me.GrdPareti.Rows(e.RowIndex).HeaderCell.Value

        ' A header that is empty converts to 0 and selects nothing.
        If par = 0 Then Exit Sub

        ' The clone replaces parete entirely, so areas and angles already in the controls are
        ' copied back into it below.
        parete = Prog.edif.parProg(par - 1).Clone(0)

        ScriviPar()

        If pnlArea.Visible Then
            parete.Area = Val(AnitUtil.VirgPunto(txtArea.Text))
            Exit Sub
        End If
        If grpAree.Visible Then
            For i = 1 To 8
                parete.AreeOrient(i) = Val(AnitUtil.VirgPunto(Convert.ToString(GrdAree.Rows(i - 1).Cells(0).Value)))
                ' Column 2 is the only angle the grid holds, the obstruction's, as ScriviOmbra writes it.
                parete.Ombre.Ang(0, i) = Val(AnitUtil.VirgPunto(Convert.ToString(GrdAree.Rows(i - 1).Cells(2).Value)))
            Next i
        End If

    End Sub

End Class
