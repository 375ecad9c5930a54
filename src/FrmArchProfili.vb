' Lists stored profiles from the SQLite user database for the category picked in CboTipo, plots
' the clicked profile on ChrProfilo over the chosen date range, and lets the user open one checked
' profile or delete the checked ones. Changing the category sets tipo and calls Carica to rebuild
' the grid. A row click builds a ClsProfilo, opens it and calls Disegna. Date pickers and period
' radio buttons trigger a redraw. The checkbox column (index 2) drives whether BtnApri and BtnElim
' are enabled. MouseMove stores the tooltip text and color in fields that the owner-drawn tooltip
' reads.
Imports it.zenvozo.base.ZenvozoStringhe
Imports Icaro.ModIcaro
Imports it.zenvozo.base.ZenvozoIO
Imports it.zenvozo.base.ZenvozoGraf
Imports it.zenvozo.base

Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SQLite


Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmArchProfili

    ''' <summary>
    ''' Set by the last row click; BtnApri reloads this same object with the checked row's code.
    ''' </summary>
    Public profilo As ClsProfilo
    ''' <summary>
    ''' Holds the CboTipo index: 0 lists every type, 3 lists stored types 3 and 4, 4 lists types 5
    ''' and 6, and any other index matches the stored type directly.
    ''' </summary>
    Private tipo As Byte

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.icaro, modCom.applCol)
    End Sub

    ''' <summary>
    ''' Picks the query from tipo and refills the grid with the ID in each row header, the
    ''' description and the scaled default value. Both buttons end up disabled because the rebuilt
    ''' rows carry no checks.
    ''' </summary>
    Private Sub Carica()

        Using comm As New SQLiteCommand(connUte)
        Select Case tipo
            Case 0
                comm.CommandText = "SELECT * FROM profili ORDER BY tipo, descr"
            Case 3
                comm.CommandText = "SELECT * FROM profili WHERE tipo=3 OR tipo=4 ORDER BY descr"
            Case 4
                comm.CommandText = "SELECT * FROM profili WHERE tipo=5 OR tipo=6 ORDER BY descr"
            Case Else
                comm.CommandText = String.Format("SELECT * FROM profili WHERE tipo={0} ORDER BY descr", tipo)
        End Select
        Dim reader As SQLiteDataReader
        Try
            ' If the query fails, the method returns quietly and the grid keeps its previous
            ' contents.
            reader = comm.ExecuteReader
        Catch
            Return
        End Try
        Try
        With GrdProfili
            .Rows.Clear()
            BtnApri.Enabled = False
            BtnElim.Enabled = False
            Dim fattMol As Double
            While reader.Read
                .Rows.Add()
                ' The header cell is the only place the record ID is kept; the click, open and
                ' delete handlers read it back with CInt.
                .Rows(.Rows.Count - 1).HeaderCell.Value = reader("ID").ToString
                .Rows(.Rows.Count - 1).Cells(0).Value = reader("descr").ToString
                ' Uses the same factors as Disegna so grid values are in chart units, e.g. type 5
                ' with valDef 2500 shows 2.5 kW, type 6 shows -2.5, and type 2 with 0.5 shows
                ' 1800.
                Select Case CByte(reader("tipo"))
                    Case 2
                        fattMol = 3600
                    Case 5
                        fattMol = 0.001
                    Case 6
                        fattMol = -0.001
                    Case Else
                        fattMol = 1
                End Select
                .Rows(.Rows.Count - 1).Cells(1).Value = fattMol * CDbl(reader("valDef"))
            End While
            ' Clears the current cell and selection so no row looks selected after a reload.
            .CurrentCell = Nothing
            .ClearSelection()
        End With
        Finally
            ' Closes the reader even if reading or filling the rows throws.
            reader.Close()
        End Try
        End Using
    End Sub

    Private Sub CboTipo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CboTipo.SelectedIndexChanged
        ' A negative index means nothing is chosen, so the grid is emptied and both buttons are
        ' disabled.
        If CboTipo.SelectedIndex < 0 Then
            GrdProfili.Rows.Clear()
            BtnApri.Enabled = False
            BtnElim.Enabled = False
            Exit Sub
        End If
        ChkSel.Visible = True

        ' The combo index itself becomes the category code used by Carica and ClsProfilo.
        tipo = CByte(CboTipo.SelectedIndex)
        Carica()

    End Sub

    Private Sub GrdProfili_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdProfili.CellClick
        If e.RowIndex < 0 Then Exit Sub

        Dim codProfilo As Integer = CInt(GrdProfili.Rows(e.RowIndex).HeaderCell.Value)
        ' The profile is built with the form's tipo, not the row's stored type, and then redrawn.
        profilo = New ClsProfilo(tipo)
        profilo.Apri(codProfilo)
        Disegna()
    End Sub

    ''' <summary>
    ''' Does nothing until a row has been clicked. It scales values and picks color and unit from
    ''' the profile type, e.g. type 5 values from 0 to 3000 give an axis from 0 to 3 kW.
    ''' </summary>
    Private Sub Disegna()
        If profilo Is Nothing Then Exit Sub

        Dim decim As String = "°C"
        Dim fattMol As Double = 1
        Dim colore As Color = Color.Black
        Select Case profilo.Tipo
            Case 1 ' apporto interno
                colore = Color.Red
                decim = "W"
            Case 2 ' ventilazione
                colore = Color.Blue
                fattMol = 3600
                decim = "m³/ora"
            Case 3 ' Temperatura di set point
                colore = Color.Red
            Case 4
                colore = Color.Blue
            Case 5 ' Potenza dell'impianto attivo
                fattMol = 0.001
                colore = Color.Red
                decim = "kW"
            Case 6 ' Potenza dell'impianto passivo
                fattMol = -0.001
                colore = Color.Blue
                decim = "kW"
        End Select

        DisegnaArea(ChrProfilo, DtpIni.Value, DtpFin.Value, profilo.Valori.Min * fattMol, profilo.Valori.Max * fattMol, decim)

        ' Removes the old series and adds it again so each redraw replaces the curve; DisegnaVett
        ' finds it by the name "serie".
        ChrProfilo.Series.Clear()
        AddSerie(ChrProfilo, "serie", colore, 1, ChartDashStyle.Solid, True)

        DisegnaVett(ChrProfilo.Series("serie"), DtpIni.Value, DtpFin.Value, profilo.Valori, fattMol)
    End Sub

    Private Sub DtpIni_ValueChanged(sender As Object, e As System.EventArgs) Handles DtpIni.ValueChanged
        Disegna()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As System.EventArgs) Handles DtpFin.ValueChanged
        Disegna()
    End Sub
    Private Sub RbtUte_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = True
        DtpFin.Enabled = True
    End Sub

    ''' <summary>
    ''' Each preset assigns both pickers, and each assignment fires ValueChanged, so the chart
    ''' redraws twice.
    ''' </summary>
    Private Sub RbtEstate_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtEstate.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False
        DtpIni.Value = New Date(2015, 6, 21)
        DtpFin.Value = New Date(2015, 9, 20)
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtRisc.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False

        ' The heating period comes from the climate zone Zc of the current climate, cast to
        ' ClsClima.
        DtpIni.Value = periodiRiscaldamento(DirectCast(Prog.climaOra, ClsClima).Zc).Ini
        DtpFin.Value = periodiRiscaldamento(DirectCast(Prog.climaOra, ClsClima).Zc).Fin
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtAnno.CheckedChanged
        DtpIni.Enabled = False
        DtpFin.Enabled = False
        DtpIni.Value = New Date(2015, 1, 1)
        DtpFin.Value = New Date(2015, 12, 31)
    End Sub

    Private Sub BtnApri_Click(sender As Object, e As System.EventArgs) Handles BtnApri.Click

        ' Takes the first row whose checkbox is set. The enabling logic allows this button only
        ' when exactly one row is checked.
        Dim codProf As Integer = CType(GrdProfili.Rows.OfType(Of DataGridViewRow).Where(Function(x) CBool(x.Cells(2).Value)) _
                                        .First.HeaderCell.Value, Integer)
        profilo.Apri(codProf)
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub BtnElim_Click(sender As Object, e As System.EventArgs) Handles BtnElim.Click
        If MsgBox("Eliminare gli elementi selezionati?", MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.No Then Exit Sub
        ' Deletes each checked row through a new ClsProfilo of the form's tipo, then reloads the
        ' grid.
        For Each r In GrdProfili.Rows.OfType(Of DataGridViewRow).Where(Function(x) CBool(x.Cells(2).Value))
            Dim cod As Integer = CType(r.HeaderCell.Value, Integer)
            Dim profilo As ClsProfilo = New ClsProfilo(tipo)
            profilo.Elimina(connUte, cod)
        Next
        Carica()
    End Sub

    Private Sub ChkSel_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkSel.CheckedChanged
        For Each r As DataGridViewRow In GrdProfili.Rows
            r.Cells(2).Value = ChkSel.Checked
        Next

        ' Select-all enables Open only when the grid holds exactly one row.
        BtnApri.Enabled = ChkSel.Checked AndAlso GrdProfili.Rows.OfType(Of DataGridViewRow).Count = 1
        BtnElim.Enabled = ChkSel.Checked AndAlso GrdProfili.Rows.OfType(Of DataGridViewRow).Any
    End Sub

    Private Sub GrdProfili_CellFormatting(sender As Object, e As System.EventArgs) Handles GrdProfili.CellFormatting
        ' Hands ChkSel, the grid, colIcaro and 0 to DisegnaChkSelInGrd on every formatting pass.
        DisegnaChkSelInGrd(ChkSel, CType(sender, DataGridView), colIcaro, 0)
    End Sub

    Private Sub GrdProfili_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdProfili.CurrentCellDirtyStateChanged
        ' Commits the checkbox edit at once so the cell value is updated before counting;
        ' otherwise the count would still see the old state. Open needs exactly one checked row,
        ' Delete at least one.
        If GrdProfili.CurrentCell.RowIndex >= 0 AndAlso GrdProfili.CurrentCell.ColumnIndex >= 2 _
            AndAlso GrdProfili.IsCurrentCellDirty Then
            If GrdProfili.CurrentCell.ColumnIndex = 2 Then
                GrdProfili.CommitEdit(DataGridViewDataErrorContexts.Commit)
                BtnApri.Enabled = GrdProfili.Rows.Cast(Of DataGridViewRow).Count(Function(x) Convert.ToBoolean(x.Cells(2).Value)) = 1
                BtnElim.Enabled = GrdProfili.Rows.Cast(Of DataGridViewRow).Any(Function(x) Convert.ToBoolean(x.Cells(2).Value))
            End If
        End If
    End Sub

    Private Sub FrmApriPar_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Hidden until a category is chosen.
        ChkSel.Visible = False
        ChrProfilo.Series.Clear()
    End Sub

    ''' <summary>
    ''' Written by MouseMove and read by the tooltip Draw handler, which paints tooltipText instead
    ''' of e.ToolTipText.
    ''' </summary>
    Dim tooltipColor As Color = Color.Black
    Dim tooltipText As String = String.Empty

    Private Sub ChrProfilo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ChrProfilo.MouseMove
        Dim result As HitTestResult = ChrProfilo.HitTest(e.X, e.Y)
        If result.ChartElementType = ChartElementType.DataPoint Then
            Dim ser As Charting.Series = result.Series
            Dim punto As DataPoint = ser.Points(result.PointIndex)
            ' The X value of a point is an OLE Automation date.
            Dim temp As DateTime = Date.FromOADate(punto.XValue)
            Dim val As Double = punto.YValues(0)
            Dim dimens As String = ChrProfilo.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "")
            ' Units containing "W" show no decimals and others show one, e.g. 2.46 kW gives "2"
            ' and 21.35 °C gives "21.4".
            Dim stringa As String = If(dimens.Contains("W"), val.ToString("0"), val.ToString("0.0"))

            tooltipColor = ser.Color
            tooltipText = String.Format("Giorno: {0}{1}Valore: {2} {3}", temp.ToString("dd/MM HH:mm"), vbCrLf, stringa, dimens)
            TtpGrafico.Show(tooltipText, ChrProfilo, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(ChrProfilo)
        End If
    End Sub

    Private Sub TtpGrafico_Draw(sender As Object, e As System.Windows.Forms.DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()
        ' Centers the text in a rectangle inset by 5 px, e.g. a width of 120 and text 80 wide give
        ' x = 5 + (110 - 80) / 2 = 20.
        Dim rect As Rectangle = New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim dimTesto As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim x As Single = rect.Left + (rect.Width - dimTesto.Width) / 2
        Dim y As Single = rect.Top + (rect.Height - dimTesto.Height) / 2
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, x, y)
        ' Draws a 5 px frame in the series color.
        Using bordo As New Pen(tooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As System.Windows.Forms.PopupEventArgs) Handles TtpGrafico.Popup
        ' Enlarges the tooltip by 10 px each way to make room for the 5 px margins used in Draw.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub

End Class
