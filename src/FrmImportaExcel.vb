Imports System.Data.OleDb
Imports Microsoft.Office.Interop

''' <summary>
''' Imports the hourly climate of a workbook as a new user locality. The workbook's first sheet
''' holds a header row, then 8760 rows (1 January 0:00 to 31 December 24:00), one per hour:
''' column A outdoor temperature [°C], B beam and C diffuse irradiance on the horizontal [W/m²].
''' </summary>
Public Class FrmImportaExcel
    Public sFileEx As String

    Public Sub New()
        InitializeComponent()
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
    End Sub

    Private Sub FrmImportaExcel_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then TxtNome.Text = IO.Path.GetFileNameWithoutExtension(sFileEx)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim dati As Object(,)
        Try
            Dim wb As Excel.Workbook = New Excel.Application().Workbooks.Open(sFileEx)
            dati = wb.Worksheets(1).Range("A2").Resize(8760, 3).Value
            wb.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Importa", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Using cnn As New OleDbConnection(Prog.climaOra.ConnStrUte)
            cnn.Open()
            Dim cmd As New OleDbCommand("INSERT INTO localita (nome) VALUES (?)", cnn)
            cmd.Parameters.AddWithValue("@nome", TxtNome.Text)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "SELECT MAX(IDloc) FROM localita"
            Dim dr = cmd.ExecuteReader
            dr.Read()
            Dim ID As Integer = dr(0)
            ' One transaction for the 8760 rows.
            cmd.CommandText = "BEGIN"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO datiOrari (IDloc,ora,Te,RadDir,RadDiff) VALUES (?,?,?,?,?)"
            For ora As Integer = 1 To 8760
                cmd.Parameters.Clear()
                For Each v In {ID, ora, CDbl(dati(ora, 1)), CDbl(dati(ora, 2)), CDbl(dati(ora, 3))}
                    cmd.Parameters.AddWithValue("@v", v)
                Next
                cmd.ExecuteNonQuery()
            Next
            cmd.CommandText = "COMMIT"
            cmd.ExecuteNonQuery()
        End Using
        DialogResult = DialogResult.OK
    End Sub
End Class
