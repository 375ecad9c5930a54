' Lists the stored localities in a grid, lets the user delete one together with its hourly data,
' and starts an Excel import. One OleDb connection is opened on load, shared by loading and
' deleting, and closed when the form closes. Each row keeps its locality ID in the row header
' cell, where the delete handler reads it back.
Imports System.Data.OleDb
Imports it.anit.base

Public Class FrmLocUte
    Private cnn As OleDbConnection
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Private Sub FrmLocUte_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The connection stays open from Load until Closed, and both Carica and the delete handler
        ' rely on that. It is made anew on every opening, as Closed disposes it.
        cnn = New OleDbConnection(Prog.climaOra.ConnStrUte)
        cnn.Open()
        Carica()
    End Sub
    Private Sub Carica()
        Dim cmdLoc As New OleDbCommand("SELECT IDloc,nome FROM localita ORDER BY nome", cnn)
        Dim readLoc As OleDbDataReader = cmdLoc.ExecuteReader
        If Not readLoc.IsClosed Then
            ' Clearing first makes every reload replace the rows instead of appending to them.
            GrdLoc.Rows.Clear()
            While readLoc.Read
                GrdLoc.Rows.Add()
                ' The ID stays hidden in the header cell; the delete handler turns it back to an
                ' integer with CInt.
                GrdLoc.Rows(GrdLoc.Rows.Count - 1).HeaderCell.Value = readLoc.Item("IDloc").ToString
                GrdLoc.Rows(GrdLoc.Rows.Count - 1).Cells(0).Value = readLoc.Item("nome").ToString
            End While
        End If
        readLoc.Close()
        cmdLoc.Dispose()
    End Sub


    Private Sub GrdLoc_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdLoc.CellClick
        ' Column 1 works as the delete button, and a RowIndex of -1 means the header row was
        ' clicked, which is ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 1 Then
            If MessageBox.Show(String.Format("Eliminare la località '{0}'?", GrdLoc.Rows(e.RowIndex).Cells(0).Value.ToString), "Elimina", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim ID As Integer = CInt(GrdLoc.Rows(e.RowIndex).HeaderCell.Value)
                Dim cmmd As New OleDbCommand(String.Format("DELETE FROM localita WHERE IDloc={0}", ID), cnn)
                cmmd.ExecuteNonQuery()
                ' The same command is reused to remove the hourly rows that share the deleted
                ' locality's IDloc.
                cmmd.CommandText = String.Format("DELETE FROM datiOrari WHERE IDloc={0}", ID)
                cmmd.ExecuteNonQuery()
                cmmd.Dispose()
                Carica()
            End If
        End If
    End Sub

    Private Sub FrmLocUte_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        cnn.Close()
        cnn.Dispose()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Dim dlgFile = New OpenFileDialog() With {
       .Filter = "File Excel|*.xlsx;*.xls"
    }
        If dlgFile.ShowDialog() <> DialogResult.Cancel Then
            Dim selectedFile As String = dlgFile.FileName
            If Not String.IsNullOrEmpty(selectedFile) Then
                ' The path goes through a shared field before ShowDialog, and the grid is reloaded
                ' once the import dialog closes.
                FrmImportaExcel.sFileEx = selectedFile
                FrmImportaExcel.ShowDialog()
                Carica()
            End If

        End If

    End Sub
End Class
