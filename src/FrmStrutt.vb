' Shows and edits the building elements of one zone's boundary in a form: opaque elements, windows
' and thermal bridges, each in its own grid, plus a pie chart of how they share the heat transfer
' total. When the form is activated, it picks the structure from the public indexes, fills the
' three grids and refreshes the totals. Each grid shows the element's 1-based list position in its
' row header, and the button columns use that number to reach the list item. Every add, edit,
' duplicate or delete changes the list first, then rewrites the grid rows and calls Aggiorna. For
' an internal boundary, opaque elements are also kept in step with the mirrored structure stored
' on the adjoining zone.
Imports System.Windows.Forms.DataGridView
Imports it.anit.base
Imports System.Windows.Forms.DataVisualization.Charting


Public Class FrmStrutt

    ''' <summary>
    ''' Both are set by the caller before the form is shown: indZona is the 1-based zone number;
    ''' indConf is 0 for the external boundary, otherwise the 1-based number of the adjoining zone.
    ''' </summary>
    Public indZona, indConf As Integer

    Private zona As ClsZonaDina
    Private strutt As ClsStrutt
    ''' <summary>
    ''' Used only when indConf &gt; 0: the same boundary as seen from the adjoining zone, whose
    ''' opaque list is kept index-aligned with strutt.pareti.
    ''' </summary>
    Private struttSim As ClsStrutt

    Public Sub New()
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Inizializza su modCom i controlli grafici del form.
        Inizializza(Me)

        ' The label backgrounds use the same colours as the pie slices in GrafHT, so they also act
        ' as the chart legend.
        lblHTopa.BackColor = AnitGraf.colPan
        lblHTfin.BackColor = AnitGraf.colApollo
        lblHTpon.BackColor = AnitGraf.colIris
        lblHTopa.ForeColor = Color.Black
        lblHTfin.ForeColor = Color.Black
        lblHTpon.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the structure is looked up again each time and the grids
    ''' reflect any changes made while the form was in the background.
    ''' </summary>
    Private Sub FrmStrutt_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        zona = Prog.edif.zone(indZona - 1)
        If indConf = 0 Then
            strutt = zona.struttEst
        Else
            strutt = zona.struttInt(indConf - 1)
            ' The mirror is the adjoining zone's internal structure, indexed by this zone's
            ' number; for example, zone 2 facing zone 3 mirrors zone 3's struttInt(1).
            struttSim = Prog.edif.zone(indConf - 1).struttInt(indZona - 1)
        End If
        GrdOpa.Columns(12).Visible = True
        grpFin.Visible = indConf >= 0

        btnPhiSol.Visible = indConf = 0

        ' 2021.05
        CaricaPar()
        CaricaFin()
        CaricaPon()
        Aggiorna()
    End Sub

    ''' <summary>
    ''' The percentages are left blank when the total is zero so the divisions below never run on
    ''' zero. For example, HtPar 30 with Ht 120 shows "(25.0%)".
    ''' </summary>
    Private Sub Aggiorna()
        lblHTopa.Text = strutt.HtPar.ToString("0.00")
        lblHTfin.Text = strutt.HtFin.ToString("0.00")
        lblHTpon.Text = strutt.HtPon.ToString("0.00")
        lblHT.Text = strutt.Ht.ToString("0.00")

        If strutt.Ht = 0 Then
            lblPercOpa.Text = ""
            lblPercFin.Text = ""
            lblPercPon.Text = ""
        Else
            lblPercOpa.Text = "(" & (100 * strutt.HtPar / strutt.Ht).ToString("0.0") & "%)"
            lblPercFin.Text = "(" & (100 * strutt.HtFin / strutt.Ht).ToString("0.0") & "%)"
            lblPercPon.Text = "(" & (100 * strutt.HtPon / strutt.Ht).ToString("0.0") & "%)"
        End If

        GrafHT()
    End Sub

#Region "Elementi opachi"
    ''' <summary>
    ''' The grid is rebuilt from the list, so header numbers always match the current list
    ''' positions. After each row is written, CurrentCell is reset so no row is left selected.
    ''' </summary>
    Public Sub CaricaPar()
        With GrdOpa.Rows
            .Clear()
            For Each par In strutt.pareti
                .Add()
                ScriviRigaPar(par, .Count - 1)
            Next
        End With
        GrdOpa.CurrentCell = Nothing
    End Sub

    Private Sub ScriviRigaPar(par As ClsPareteIcaro, rowIndex As Integer)
        With GrdOpa.Rows(rowIndex)
            ' The 1-based list position goes in the header because GrdOpa_CellClick reads it back
            ' to find the element, even when sorting has moved the row.
            .HeaderCell.Value = (strutt.pareti.IndexOf(par) + 1).ToString
            .Cells(0).Value = par.Descr
            For i = 0 To 8
                ' DBNull leaves the cell blank when an orientation has no area, and
                ' Grd_SortCompare puts such cells first.
                .Cells(1 + i).Value = If(par.AreeOrient(i) > 0, par.AreeOrient(i), DBNull.Value)
            Next
            .Cells(10).Value = par.Area
            .Cells(11).Value = par.U
            .Cells(12).Value = par.Chi

            ' Shading factor shown is the product of the yearly mean factors for indexes 1 to 8.
            ' Index 0 is not included.
            Dim fSh As Double = 1
            For i = 1 To 8
                fSh *= par.ombreOra(i).FshMedioAnno
            Next
            .Cells(13).Value = fSh
            GrdOpa.CurrentCell = .Cells(0)
        End With
    End Sub

    Private Sub GrdOpa_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdOpa.CellClick
        ' Columns 14 to 16 are the edit, duplicate and delete buttons. A click on a header row has
        ' RowIndex -1 and is ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 14 Then
            ' Cliccato su qualche pulsante
            Dim ind = CInt(GrdOpa.Rows(e.RowIndex).HeaderCell.Value) - 1
            Select Case e.ColumnIndex
                Case (14)                                       ' Modifica
                    FrmStruttOpa.parete = strutt.pareti(ind)
                    FrmStruttOpa.indConf = indConf
                    ' 2021.05
                    If FrmStruttOpa.ShowDialog <> DialogResult.OK Then Exit Sub
                    strutt.pareti(ind) = FrmStruttOpa.parete
                    ' 2021.07
                    If strutt.pareti(ind).ClassMassa = 0 Then
                        FrmClassMassa.ShowDialog()
                        strutt.pareti(ind).ClassMassa = FrmClassMassa.ClassMa
                    End If
                    If indConf > 0 Then
                        ' 2021.05
                        For i As Integer = struttSim.pareti.Count To ind
                            struttSim.pareti.Add(New ClsPareteIcaro(Prog.climaOra))
                        Next
                        ' 2021.05
                        struttSim.pareti(ind) = strutt.pareti(ind).Clone(1)
                        ' Classes below 3 are swapped for the other side: 1 becomes 2 and 2
                        ' becomes 1. Class 3 or higher keeps whatever Clone(1) produced.
                        If strutt.pareti(ind).ClassMassa < 3 Then struttSim.pareti(ind).ClassMassa = 3 - strutt.pareti(ind).ClassMassa
                    End If
                    ScriviRigaPar(strutt.pareti(ind), e.RowIndex)
                    Aggiorna()

                Case (15)                                       ' Duplica
                    strutt.pareti.Add(strutt.pareti(ind).Clone(0))
                    ' The mirror copy is appended too, so both lists keep the same indexes.
                    If indConf > 0 Then struttSim.pareti.Add(struttSim.pareti(ind).Clone(0))
                    GrdOpa.Rows.Add()
                    ScriviRigaPar(strutt.pareti.Last, GrdOpa.Rows.Count - 1)
                    Aggiorna()

                Case (16)                                       ' Elimina
                    If MsgBox(String.Format("Eliminare '{0}'?", strutt.pareti(ind).Descr), MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.Yes Then
                        strutt.pareti.RemoveAt(ind)
                        ' Removing from the mirror at the same index keeps the two lists aligned.
                        ' The grid is then fully reloaded because the header numbers of later rows
                        ' shift down by one.
                        If indConf > 0 Then struttSim.pareti.RemoveAt(ind)
                        CaricaPar()
                        Aggiorna()
                    End If
            End Select
        End If
    End Sub


    Private Sub BtnAggOpa_Click(sender As Object, e As EventArgs) Handles btnAggOpa.Click
        FrmStruttOpa.indConf = indConf
        ' A new wall starts with orientation 1. It is added only if the dialog returns OK.
        FrmStruttOpa.parete = New ClsPareteIcaro(Prog.climaOra) With {.Orient = 1}
        If FrmStruttOpa.ShowDialog = DialogResult.OK Then
            Dim nuovaParete As ClsPareteIcaro = FrmStruttOpa.parete
            ' 2021.06
            If nuovaParete.ClassMassa = 0 Then
                FrmClassMassa.ShowDialog()
                nuovaParete.ClassMassa = FrmClassMassa.ClassMa
            End If

            strutt.pareti.Add(nuovaParete)
            If indConf > 0 Then
                Dim nuovaParSim As ClsPareteIcaro = nuovaParete.Clone(1)
                If nuovaParete.ClassMassa < 3 Then
                    nuovaParSim.ClassMassa = 3 - nuovaParete.ClassMassa                  ' 2021.12
                End If
                ' Orientations of 0 or less are mapped by -1 - x, which swaps 0 and -1 and undoes
                ' itself when applied twice. Positive orientations keep the value from Clone(1).
                If nuovaParete.Orient <= 0 Then
                    nuovaParSim.Orient = -1 - nuovaParete.Orient
                End If
                struttSim.pareti.Add(nuovaParSim)
            End If
            GrdOpa.Rows.Add()
            ScriviRigaPar(nuovaParete, GrdOpa.Rows.Count - 1)
            Aggiorna()
        End If
    End Sub


#End Region

#Region "Elementi trasparenti"
    ''' <summary>
    ''' Same rebuild pattern as CaricaPar, for windows.
    ''' </summary>
    Private Sub CaricaFin()
        With GrdFin.Rows
            .Clear()
            For Each fin In strutt.finestre
                .Add()
                ScriviRigaFin(fin, .Count - 1)
            Next
        End With
        GrdFin.CurrentCell = Nothing

    End Sub

    Private Sub ScriviRigaFin(fin As ClsFinestra, rowIndex As Integer)
        With GrdFin.Rows(rowIndex)
            .HeaderCell.Value = (strutt.finestre.IndexOf(fin) + 1).ToString
            .Cells(0).Value = fin.Descr
            For i = 0 To 8
                ' Each orientation column shows unit area times the count for that orientation.
                ' For example, area 1.5 with Nr(2) = 4 shows 6 in column 3.
                .Cells(1 + i).Value = If(fin.Area * fin.Nr(i) > 0, fin.Area * fin.Nr(i), DBNull.Value)
            Next
            .Cells(10).Value = fin.AreaTot
            .Cells(11).Value = fin.Ucorr
            .Cells(12).Value = fin.Trasp.Ggln
            Dim fSh As Double = 1
            For i = 1 To 8
                fSh *= fin.OmbreOra(i).FshMedioAnno
            Next
            .Cells(13).Value = fSh
            GrdFin.CurrentCell = .Cells(0)
        End With        ' GrdFin.Rows(rowIndex)
    End Sub

    ''' <summary>
    ''' Windows are edited only in strutt. Nothing here touches struttSim.
    ''' </summary>
    Private Sub GrdFin_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFin.CellClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 14 Then
            ' Cliccato su qualche pulsante
            Dim ind = CInt(GrdFin.Rows(e.RowIndex).HeaderCell.Value) - 1
            Select Case e.ColumnIndex
                Case (14)                                       ' Modifica
                    FrmStruttFin.finestra = strutt.finestre(ind)
                    FrmStruttFin.indConf = indConf
                    ' 2021.05
                    If FrmStruttFin.ShowDialog <> DialogResult.OK Then Exit Sub
                    strutt.finestre(ind) = FrmStruttFin.finestra
                    ScriviRigaFin(strutt.finestre(ind), e.RowIndex)
                    Aggiorna()

                Case (15)                                       ' Duplica
                    ' The duplicate gets the next list position, so its new row is appended and
                    ' written without a reload.
                    strutt.finestre.Add(strutt.finestre(ind).Clone)
                    GrdFin.Rows.Add()
                    ScriviRigaFin(strutt.finestre.Last, GrdFin.Rows.Count - 1)
                    Aggiorna()

                Case (16)                                       ' Elimina
                    If MsgBox(String.Format("Eliminare '{0}'?", strutt.finestre(ind).Descr), MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.Yes Then
                        strutt.finestre.RemoveAt(ind)
                        CaricaFin()
                        Aggiorna()
                    End If
            End Select
        End If
    End Sub

    Private Sub BtnAggFin_Click(sender As Object, e As EventArgs) Handles btnAggFin.Click
        FrmStruttFin.indConf = indConf
        FrmStruttFin.finestra = New ClsFinestra(Prog.climaOra)
        If FrmStruttFin.ShowDialog = DialogResult.OK Then
            strutt.finestre.Add(FrmStruttFin.finestra)
            GrdFin.Rows.Add()
            ScriviRigaFin(strutt.finestre.Last, GrdFin.Rows.Count - 1)
            Aggiorna()
        End If
    End Sub

#End Region

#Region "Ponti termici e GiunzioniSvincolate - 06.04.2023"
    ''' <summary>
    ''' Same rebuild pattern as CaricaPar, for thermal bridges.
    ''' </summary>
    Public Sub CaricaPon()
        With GrdPon.Rows
            .Clear()
            For Each pon In strutt.ponti
                .Add()
                ScriviRigaPon(pon, .Count - 1)
            Next
        End With
        GrdPon.CurrentCell = Nothing
    End Sub

    Private Sub ScriviRigaPon(pon As ClsGiunto, rowIndex As Integer)
        With GrdPon.Rows(rowIndex)
            .HeaderCell.Value = (strutt.ponti.IndexOf(pon) + 1).ToString
            .Cells(0).Value = pon.Descr
            .Cells(1).Value = pon.LunghTot
            .Cells(2).Value = pon.Psi
            GrdPon.CurrentCell = .Cells(0)
        End With
    End Sub

    Private Sub GrdPon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdPon.CellClick
        ' This grid has only three data columns, so its buttons are columns 3 to 5.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 3 Then
            ' Cliccato su qualche pulsante
            Dim ind = CInt(GrdPon.Rows(e.RowIndex).HeaderCell.Value) - 1
            Select Case e.ColumnIndex
                Case (3)                                       ' Modifica
                    FrmStruttPon.ponte = strutt.ponti(ind)
                    If FrmStruttPon.ShowDialog <> DialogResult.OK Then Exit Sub
                    strutt.ponti(ind) = FrmStruttPon.ponte
                    ScriviRigaPon(strutt.ponti(ind), e.RowIndex)
                    Aggiorna()

                Case (4)                                       ' Duplica
                    strutt.ponti.Add(strutt.ponti(ind).Clone)
                    GrdPon.Rows.Add()
                    ScriviRigaPon(strutt.ponti.Last, GrdPon.Rows.Count - 1)
                    Aggiorna()

                Case (5)                                       ' Elimina
                    If MsgBox(String.Format("Eliminare '{0}'?", strutt.ponti(ind).Descr), MsgBoxStyle.YesNo, "Elimina") = MsgBoxResult.Yes Then
                        strutt.ponti.RemoveAt(ind)
                        CaricaPon()
                        Aggiorna()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two add buttons, the new bridge is created without climate data and needs
    ''' no indConf.
    ''' </summary>
    Private Sub BtnAggPon_Click(sender As Object, e As EventArgs) Handles btnAggPon.Click
        FrmStruttPon.ponte = New ClsGiunto()
        If FrmStruttPon.ShowDialog = DialogResult.OK Then
            strutt.ponti.Add(FrmStruttPon.ponte)
            GrdPon.Rows.Add()
            ScriviRigaPon(strutt.ponti.Last, GrdPon.Rows.Count - 1)
            Aggiorna()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Drawn into a new bitmap so the picture box receives a finished image. The rectangle is one
    ''' pixel smaller than the box so the outline fits.
    ''' </summary>
    Private Sub GrafHT()
        Dim bmp As New Bitmap(picTorta.Width, picTorta.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.FillRectangle(Brushes.White, 0, 0, picTorta.Width, picTorta.Height)

        Dim rct As Rectangle
        rct.Width = picTorta.Width - 1
        rct.Height = picTorta.Height - 1
        rct.X = 0
        rct.Y = 0

        ' Angles start at -90, the top of the circle. Opaque sweeps clockwise, windows continue
        ' from where it ends, and bridges sweep counter-clockwise from the top. For example, with
        ' 60/30/30 of 120, opaque covers -90..90, windows 90..180 and bridges 180..270. Any
        ' drawing exception is ignored, so only the white background and outline appear.
        If strutt.Ht > 0 Then
            Try
                g.FillPie(New SolidBrush(AnitGraf.colPan), rct, -90, CSng(360 * strutt.HtPar / strutt.Ht))
                g.FillPie(New SolidBrush(AnitGraf.colApollo), rct, -90 + CSng(360 * strutt.HtPar / strutt.Ht), CSng(360 * strutt.HtFin / strutt.Ht))
                g.FillPie(New SolidBrush(AnitGraf.colIris), rct, -90, -CSng(360 * strutt.HtPon / strutt.Ht))
            Catch

            End Try
        End If
        g.DrawEllipse(Pens.Black, rct)

        g.Flush()
        picTorta.Image = bmp.Clone
    End Sub

    ''' <summary>
    ''' The button is visible only for the external boundary, because the Activated handler sets
    ''' this.
    ''' </summary>
    Private Sub BtnPhiSol_Click(sender As Object, e As EventArgs) Handles btnPhiSol.Click
        FrmPhiSol.indZona = indZona
        FrmPhiSol.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by all three grids. Cells holding text fall through to the default comparison.
    ''' </summary>
    Private Sub Grd_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) _
        Handles GrdFin.SortCompare, GrdOpa.SortCompare, GrdPon.SortCompare
        If Not (IsDBNull(e.CellValue1) OrElse IsNumeric(e.CellValue1)) OrElse Not (IsDBNull(e.CellValue2) OrElse IsNumeric(e.CellValue2)) Then Exit Sub
        ' Blank cells count as Double.MinValue, so they sort before every number in ascending
        ' order.
        Dim d1 = If(IsDBNull(e.CellValue1), Double.MinValue, CDbl(e.CellValue1))
        Dim d2 = If(IsDBNull(e.CellValue2), Double.MinValue, CDbl(e.CellValue2))
        e.SortResult = d1.CompareTo(d2)
        e.Handled = True

    End Sub

End Class
