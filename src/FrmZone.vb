' Edits the building's heated zones in Prog.edif.zone through a grid bound by a BindingSource, and
' mirrors three paired option buttons onto flags of Prog.edif. Adding, duplicating, deleting and
' renaming keep three structures aligned by position: the zone list, each zone's struttInt list,
' and the project tree's "ndZoneH" nodes with their "ndDispH" children. Grid row, zone index and
' tree node index are taken to be the same number, so any change to one must be made to the others
' at the same index. After the list changes, ResetBindings refreshes the grid.
Imports System.Linq
Imports it.zenvozo.base
Public Class FrmZone
    Dim bsZone As New BindingSource
    Public Sub New()
        InitializeComponent()

        modCom.Inizializza(Me)

        ' The combo column gets its items before binding, so a bound DestUsoDescr value can match
        ' an item in the list.
        ZenvozoStringhe.mSdestUso.ToList.ForEach(Sub(dUso)
                                                  DirectCast(GrdZone.Columns(1), DataGridViewComboBoxColumn).Items.Add(dUso)
                                              End Sub)

        'Aggancia sorgente dati
        GrdZone.AutoGenerateColumns = False
        GrdZone.Columns(0).DataPropertyName = "Descr"
        GrdZone.Columns(1).DataPropertyName = "DestUsoDescr"
        GrdZone.Columns(2).DataPropertyName = "AreaN"
        GrdZone.Columns(3).DataPropertyName = "VolN"

        ' The grid edits the zone objects in place through bsZone, but Add and RemoveAt on the
        ' list show in the grid only after ResetBindings.
        bsZone.DataSource = Prog.edif.zone
        Grdzone.DataSource = bsZone
    End Sub
    Private Sub FrmZone_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form is activated the buttons are reloaded from the flags: 0 picks the EN
        ' button, any other value picks UNI. Setting Checked fires the CheckedChanged handlers
        ' below, which write the flag back.
        If Prog.edif.Buni = 0 Then
            RbtCalcEN.Checked = True
        Else
            RbtCalcUNI.Checked = True
        End If
        If Prog.edif.BfWuni = 0 Then
            RbtCalcFwEN.Checked = True
        Else
            RbtCalcFwUNI.Checked = True
        End If
        If Prog.edif.bMisInt = 1 Then
            rbtMisInt.Checked = True
        Else
            rbtMisEst.Checked = True
        End If
        Grdzone.CurrentCell = Nothing

    End Sub
    Private Sub BtnAddH_Click(sender As Object, e As EventArgs) Handles btnAddH.Click
        Dim zo = New ClsZonaDina() With {
            .Descr = ZenvozoStringhe.NomeDupl("Zona riscaldata", Prog.edif.zone)}
        Aggiungi(zo)
    End Sub
    Public Sub Aggiungi(ByVal zo As ClsZonaDina)

        Prog.edif.zone.Add(zo)
        ' Every zone holds one ClsStrutt toward each zone: each old zone gains one, and the new
        ' one (or a duplicate, which keeps the copied ones) is filled up to the count of zones.
        For Each z As ClsZonaDina In Prog.edif.zone
            ' Example: with two zones holding two ClsStrutt each, adding a third gives a count of
            ' 3. Each old zone gains one and the new zone is topped up to 3, so all three hold 3.
            If zo.struttInt.Count < Prog.edif.zone.Count Then zo.struttInt.Add(New ClsStrutt)
            If z IsNot zo Then z.struttInt.Add(New ClsStrutt)
        Next

        Dim udNodo = New TreeNode With {.Name = "ndZonaH"}
        FrmMainIcaro.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes.Add(udNodo)
        ' The new node is last under "ndZoneH", so its index Count - 1 matches the zone just
        ' appended.
        FrmMainIcaro.ScriviNodo(Prog.edif.zone.Count - 1)

        ' Only earlier zones get a "Verso" child, at offset udNodo.Index - udZona.Index. For a new
        ' node at index 3, zone 0 inserts at 3, zone 1 at 2 and zone 2 at 1.
        For Each udZona In udNodo.Parent.Nodes.OfType(Of TreeNode).Where(Function(x) x.Index < udNodo.Index)
            udZona.Nodes("ndDispH").Nodes.Insert(udNodo.Index - udZona.Index, New TreeNode With {.Name = "ndZonaHU", .Text = "Verso " + zo.Descr})
        Next

        bsZone.ResetBindings(False)

        ' This runs after ResetBindings so the new last row exists, and it selects the zone just
        ' added.
        Grdzone.CurrentCell = Grdzone.Rows(Grdzone.Rows.Count - 1).Cells(0)

    End Sub

    Private Sub GrdZoneH_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdZone.CellClick
        If e.RowIndex >= 0 Then
            Dim iz As Integer = e.RowIndex
            ' Column 4 duplicates the zone, and any column past 4 deletes it.
            If e.ColumnIndex >= 4 Then
                If e.ColumnIndex = 4 Then
                    ' duplica
                    Dim zo = Prog.edif.zone(e.RowIndex).Clone()
                    zo.Descr = ZenvozoStringhe.NomeDupl(zo.Descr, Prog.edif.zone)

                    Aggiungi(zo)
                Else
                    If MessageBox.Show(String.Format("Eliminare la zona '{0}'?", Prog.edif.zone(iz).Descr), "Elimina", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
                    Prog.edif.zone.RemoveAt(iz)
                    For Each z In Prog.edif.zone
                        ' Column iz is dropped from every remaining zone, so each struttInt list
                        ' again has one entry per zone.
                        z.struttInt.RemoveAt(iz)
                    Next
                    ' The node is read before it is removed, so its Index is still iz and the
                    ' offsets match those used on insert.
                    Dim udNodo = FrmMainIcaro.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes.OfType(Of TreeNode).ElementAt(iz)

                    For Each udZona In udNodo.Parent.Nodes.OfType(Of TreeNode).Where(Function(x) x.Index < udNodo.Index)
                        udZona.Nodes("ndDispH").Nodes.RemoveAt(udNodo.Index - udZona.Index)
                    Next

                    FrmMainIcaro.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes.RemoveAt(iz)
                End If

                bsZone.ResetBindings(False)
            End If

        End If
    End Sub

    Private Sub GrdZone_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdZone.CellEndEdit
        If e.RowIndex >= 0 Then
            If e.ColumnIndex <= 0 Then
                ' The edited zone is left out of the list, so its own name does not count as a
                ' clash.
                Dim nome = ZenvozoStringhe.NomeDupl(grdzone.Rows(e.RowIndex).Cells(0).Value.ToString, Prog.edif.zone.Except({Prog.edif.zone(e.RowIndex)}))
                grdzone.Rows(e.RowIndex).Cells(0).Value = nome
                Prog.edif.zone(e.RowIndex).Descr = nome
                Dim udNodo = FrmMainIcaro.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes(e.RowIndex)
                udNodo.Text = nome

                For Each udZona In udNodo.Parent.Nodes.OfType(Of TreeNode).Where(Function(x) x.Index < udNodo.Index)
                    ' The "Verso" label in each earlier zone is found at the same offset used when
                    ' it was inserted.
                    udZona.Nodes("ndDispH").Nodes(udNodo.Index - udZona.Index).Text = "Verso " + nome
                Next

            End If
        End If
    End Sub

    Private Sub RbtMis_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMisEst.CheckedChanged, rbtMisInt.CheckedChanged
        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            ' Only the checked button writes its Tag, because the partner being unchecked also
            ' raises CheckedChanged.
            Prog.edif.bMisInt = rbt.Tag
        End If
    End Sub
    Private Sub RbtCalc_CheckedChanged(sender As Object, e As EventArgs) Handles RbtCalcEN.CheckedChanged, RbtCalcUNI.CheckedChanged
        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            Prog.edif.Buni = rbt.Tag
        End If
    End Sub
    Private Sub RbtCalcFw_CheckedChanged(sender As Object, e As EventArgs) Handles RbtCalcFwEN.CheckedChanged, RbtCalcFwUNI.CheckedChanged
        Dim rbt As RadioButton = sender
        If rbt.Checked Then
            Prog.edif.BfWuni = rbt.Tag
        End If
    End Sub

    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles BtnInfo.Click
        MessageBox.Show("La selezione identifica il tipo di misure esterne o interne all'involucro edilizio utilizzate per il computo. L'opzione è finalizzata ad importare in modo corretto i ponti termici nel caso di caricamento di un progetto di IRIS: il software sceglie in automatico i coefficienti Ψ esterni o interni in base alla selezione effettuata.", "?", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GrdZone_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles GrdZone.CellParsing
        If e.RowIndex >= 0 Then
            If e.DesiredType.Name = "Double" Then
                Dim valoreDouble As Double
                ' A comma is first turned into a dot and parsed with the invariant culture, so
                ' "12,5" gives 12.5.
                If Double.TryParse(e.Value.ToString.Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, valoreDouble) OrElse Double.TryParse(e.Value.ToString.Replace(".", ","), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, valoreDouble) Then
                    e.ParsingApplied = True
                    e.Value = valoreDouble
                    Exit Sub
                End If
                ' Without a usable number, the grid's default parsing runs, and a failure there
                ' raises DataError.
                e.ParsingApplied = False
            End If
        End If

    End Sub

    Private Sub GrdZone_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grdZone.DataError
        ' Only the area and volume take numbers. A use not in the combo's list is left blank, as 0
        ' would not be in the list either.
        If e.ColumnIndex < 2 Then Exit Sub
        MessageBox.Show("Inserire un valore numerico")
        ' After the message the cell is set to 0 in place of the bad text.
        GrdZone.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
    End Sub

    Private Sub GrdZone_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles GrdZone.RowPostPaint
        'Scrive sulla colonna di intestazione il numero delle righe
        Dim strRowNumber As String = ((e.RowIndex + 1).ToString())
        ' The row number, counting from 1, is drawn in white at a fixed offset inside the row's
        ' header area.
        e.Graphics.DrawString(strRowNumber, GrdZone.Font, Brushes.White, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + 4)
    End Sub

End Class
