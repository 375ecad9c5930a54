Imports it.zenvozo.base

''' <summary>
''' Layer editor of a wall, outer layer first: layers from the materials archive or typed, each
''' with thickness, conductivity, density and specific heat. OK leaves the edited wall in parete,
''' Annulla (or closing the window) leaves parete Nothing.
''' </summary>
Public Class FrmParete

    Public parete As ClsPareteIcaro

    ''' <summary>
    ''' Archive IDs of the materials in cboMat, in the same order.
    ''' </summary>
    Private ReadOnly idMat As New List(Of Integer)
    Private bCarica As Boolean

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.icaro, modCom.applCol)

        Dim cmd As New OleDb.OleDbCommand("SELECT ID, descr FROM materiali WHERE cat<>? ORDER BY ID", ZenvozoIO.conn)
        cmd.Parameters.AddWithValue("@cat", "ROC")
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            idMat.Add(CInt(dr("ID")))
            cboMat.Items.Add(dr("descr").ToString)
        End While
        dr.Close()
    End Sub

    Private Sub FrmParete_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then Carica()
    End Sub

    ''' <summary>
    ''' One row per layer, with the wall's U, areal heat capacity and periodic transmittance.
    ''' </summary>
    Private Sub Carica()
        bCarica = True
        grdStrati.Rows.Clear()
        For Each m In parete.materiali
            grdStrati.Rows.Add(m.Descr, m.Spess, m.Lambda, m.Rho, m.C, "")
        Next
        bCarica = False
        Aggiorna()
    End Sub

    Private Sub Aggiorna()
        bCarica = True
        parete.CalcTot()
        For i As Integer = 0 To parete.materiali.Count - 1
            grdStrati.Rows(i).HeaderCell.Value = (i + 1).ToString
            grdStrati.Rows(i).Cells(5).Value = parete.materiali(i).Res.ToString("0.000")
        Next
        lblTot.Text = String.Format("U {0:0.000} W/m²K  κ {1:0.0} kJ/m²K  Yie {2:0.000} W/m²K", parete.U, parete.Chi, parete.Yie)
        bCarica = False
    End Sub

    Private Sub GrdStrati_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdStrati.CellValueChanged
        If bCarica OrElse e.RowIndex < 0 Then Exit Sub
        Dim v As Object = grdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        Dim x As Double = Val(ZenvozoUtil.VirgPunto(Convert.ToString(v)))
        With parete.materiali(e.RowIndex)
            Select Case e.ColumnIndex
                Case 0 : .Descr = Convert.ToString(v)
                Case 1 : .Spess = x
                Case 2 : .Lambda = x
                Case 3 : .Rho = x
                Case 4 : .C = x
            End Select
        End With
        Aggiorna()
    End Sub

    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles btnAgg.Click
        Dim m As New ClsMateriale With {.Descr = "Nuovo strato"}
        If cboMat.SelectedIndex >= 0 Then m.Apri(ZenvozoIO.conn, "materiali", idMat(cboMat.SelectedIndex), 0, 0, "", "")
        parete.materiali.Add(m)
        Carica()
    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        If grdStrati.CurrentCell Is Nothing Then Exit Sub
        parete.materiali.RemoveAt(grdStrati.CurrentCell.RowIndex)
        Carica()
    End Sub

    ''' <summary>
    ''' Su moves the current layer one place outwards, Giù one place inwards.
    ''' </summary>
    Private Sub BtnSuGiu_Click(sender As Object, e As EventArgs) Handles btnSu.Click, btnGiu.Click
        If grdStrati.CurrentCell Is Nothing Then Exit Sub
        Dim i As Integer = grdStrati.CurrentCell.RowIndex, j As Integer = i + If(sender Is btnSu, -1, 1)
        If j < 0 OrElse j >= parete.materiali.Count Then Exit Sub
        Dim m = parete.materiali(i)
        parete.materiali.RemoveAt(i)
        parete.materiali.Insert(j, m)
        Carica()
        grdStrati.CurrentCell = grdStrati.Rows(j).Cells(0)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If parete.materiali.Any(Function(m) m.Spess <= 0 OrElse m.Lambda <= 0) Then
            MsgBox("Inserire spessore e conduttività di ogni strato")
            DialogResult = DialogResult.None
        End If
    End Sub

    Private Sub FrmParete_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then parete = Nothing
    End Sub

End Class
