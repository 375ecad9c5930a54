' Lets the user choose where climate data comes from, either a standard province and municipality
' or a user-defined locality, and shows the derived values: degree-days, zone, seasonal figures
' and a monthly grid. All choices are written into the shared object Prog.climaOra, and every
' displayed value is read back from it. Selecting a combo item sets off a chain of handlers. A
' province loads its municipalities and reference provinces, and choosing a reference province
' refreshes the seasonal labels and the grid. The text of lblGG drives lblZona, which in turn
' drives lblDrisc.
Imports it.anit.base

Public Class FrmClima
    Public Sub New()
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        Inizializza(Me)

        CaricaProv()

        CaricaLocalita()

        ' ScriviMedieMese later writes rows 0 to 11 and cells 0 to 12 of this grid.
        MesiGrd(grdIrr, 0)

        ' Places the label at the left edge of the fourth data column, where the irradiance cells
        ' (3 to 11) start. This assumes the first three columns share the width of column 0.
        lblIrrOra.Left = grdIrr.Left + grdIrr.RowHeadersWidth + grdIrr.Columns(0).Width * 3
    End Sub
    Private Sub CaricaProv()
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim item As ClsCboItem

        ' Uses the shared connection ConnCli without opening it, so it must already be open,
        ' because ExecuteReader needs an open connection.
        cmd.Connection = Prog.climaOra.ConnCli
        cmd.CommandText = "SELECT ID,sigla,prov FROM prov ORDER BY prov"
        dr = cmd.ExecuteReader
        If Not dr.IsClosed Then
            Do While dr.Read
                ' The item text starts with the two-character province code. Code elsewhere relies
                ' on this by reading Substring(0, 2).
                item = New ClsCboItem With {
                    .indice = dr.Item("ID"),
                    .testo = dr.Item("sigla").ToString & " - " & dr.Item("prov").ToString
                }
                cboProv.Items.Add(item)
            Loop

        End If
        dr.Close()
    End Sub
    Private Sub CaricaLocalita()
        ' Unlike CaricaProv, this opens and closes its own connection from ConnStrUte.
        Dim con As New OleDb.OleDbConnection(Prog.climaOra.ConnStrUte)
        Dim item As ClsCboItem
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        con.Open()

        cmd = New OleDb.OleDbCommand("SELECT IDloc,nome FROM localita ORDER BY nome", con)
        dr = cmd.ExecuteReader
        If Not dr.IsClosed Then
            ' The list is cleared so the method can be called again after an Excel import or after
            ' editing user localities.
            CboLoc.Items.Clear()
            Do While dr.Read
                item = New ClsCboItem With {
                    .indice = dr.Item("IDloc"),
                    .testo = dr.Item("nome").ToString
                }
                CboLoc.Items.Add(item)
            Loop

        End If
        dr.Close()
        con.Close()
    End Sub

    Private Sub FrmClima_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        With Prog.climaOra
            ' Stored values are copied into locals first. Selecting combo items below fires
            ' handlers that overwrite climaOra fields. For example, selecting a province forces
            ' cboProv2 to index 0, which replaces SiglaRif.
            Dim alt As Double = .Alt
            Dim siglaRif As String = .SiglaRif
            Dim idcomune As Integer = .IDcomune
            Dim latGr As Double = .LatGr
            Dim latMin As Integer = .LatMin
            Dim longGr As Double = .LongGr
            Dim longMin As Integer = .LongMin
            Dim fuso As Integer = .FusoOrario

            ' IndGG 1 selects the norm degree-days button; any other value selects the other one.
            If .IndGG = 1 Then
                Me.rbtGGnorma.Checked = True
            Else
                Me.rbtGGdpr.Checked = True
            End If

            ' Bute 1 means a user locality. Any other value falls through to the province and
            ' municipality branch.
            If .Bute = 1 Then
                RbtClimaUte.Checked = True
                For Each item As ClsCboItem In CboLoc.Items
                    If item.indice = .IDloc Then
                        CboLoc.SelectedItem = item
                        Exit For
                    End If
                Next
            Else
                RbtClimaNorma.Checked = True
                ' Selecting the province fires CboProv_SelectedIndexChanged, which reloads
                ' cboComune and cboProv2. For that reason the searches below run after it.
                For Each item In cboProv.Items
                    If item.ToString.Substring(0, 2) = .Sigla Then
                        cboProv.SelectedItem = item
                        Exit For
                    End If
                Next

                For Each item As ClsCboItem In cboComune.Items
                    If item.indice = idcomune Then
                        cboComune.SelectedItem = item
                        Exit For
                    End If
                Next

                For Each item In cboProv2.Items
                    If item.ToString.Substring(0, 2) = siglaRif Then
                        cboProv2.SelectedItem = item
                        Exit For
                    End If
                Next
            End If

            ' Setting txtAlt fires TextChanged, which writes Alt back and refreshes the displays.
            ' The coordinate boxes write back only on KeyUp, so they only update the display here.
            txtAlt.Text = alt.ToString
            txtLatGr.Text = latGr.ToString
            txtLatPr.Text = latMin.ToString
            txtLongGr.Text = longGr.ToString
            txtLongPr.Text = longMin.ToString
            ' Turns the offset into a list position, for example offset 1 gives index 13. This
            ' fires CboFuso_SelectedIndexChanged, which reads the number back from the item text.
            CboFuso.SelectedIndex = fuso + 12
        End With
        grdIrr.CurrentCell = Nothing
    End Sub
    Private Sub CboProv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProv.SelectedIndexChanged
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim item As ClsCboItem
        Dim conf As String
        Dim confSigle As New List(Of String)

        If cboProv.SelectedIndex >= 0 Then
            ' The first two characters of the item text are stored as the province code.
            Prog.climaOra.Sigla = cboProv.SelectedItem.ToString.Substring(0, 2)

            ScriviCoord()

            cmd.Connection = Prog.climaOra.ConnCli

            cboComune.Items.Clear()
            ' OleDb binds parameters by position to each "?", so the parameter name is ignored.
            cmd.CommandText = "SELECT ID, sigla, comune FROM comuni WHERE sigla=? ORDER BY comune"
            cmd.Parameters.AddWithValue("@sigla", Prog.climaOra.Sigla)
            dr = cmd.ExecuteReader
            Do While dr.Read
                item = New ClsCboItem With {
                    .testo = dr.Item("comune").ToString,
                    .indice = dr.Item("ID")
                }
                cboComune.Items.Add(item)
            Loop
            dr.Close()

            conf = ""
            cboProv2.Items.Clear()
            cboProv2.Text = ""
            ' The selected province itself is always the first entry. This makes it the default
            ' reference at index 0.
            cboProv2.Items.Add(cboProv.SelectedItem.ToString)

            ' Reuses the command, so the @sigla parameter added above still binds to this "?".
            cmd.CommandText = "SELECT * FROM confProv WHERE sigla=? ORDER BY siglaConf"
            dr = cmd.ExecuteReader
            Do While dr.Read
                ' Builds one placeholder per neighbouring province. For example, three rows give
                ' "?,?,?,", and the trailing comma is removed below.
                conf &= "?,"
                confSigle.Add(dr.Item("siglaConf").ToString)
            Loop
            dr.Close()

            conf = conf.Substring(0, conf.Length - 1)

            ' The province parameter is removed so the positional count matches the IN list
            ' exactly.
            cmd.Parameters.Clear()
            For Each siglaConf In confSigle
                cmd.Parameters.AddWithValue("@siglaConf", siglaConf)
            Next
            cmd.CommandText = $"SELECT sigla, prov FROM prov WHERE sigla IN ({conf}) ORDER BY sigla"
            dr = cmd.ExecuteReader
            Do While dr.Read
                cboProv2.Items.Add(dr.Item("sigla").ToString & " - " & dr.Item("prov").ToString)
            Loop
            dr.Close()

            ' Fires CboProv2_SelectedIndexChanged, which sets SiglaRif and refreshes the seasonal
            ' labels and the grid.
            cboProv2.SelectedIndex = 0
        Else
            ' With no province chosen, the dependent combos lose their selection.
            cboComune.SelectedIndex = -1
            cboProv2.SelectedIndex = -1
        End If

    End Sub
    Private Sub CboProv2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProv2.SelectedIndexChanged
        If cboProv2.SelectedIndex >= 0 Then
            Prog.climaOra.SiglaRif = cboProv2.SelectedItem.ToString.Substring(0, 2)

            ScriviDatiStag()
            ScriviMedieMese()
        End If
    End Sub
    Public Sub CboComune_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComune.SelectedIndexChanged
        If cboComune.SelectedIndex >= 0 Then
            Prog.climaOra.IDcomune = CType(cboComune.SelectedItem, ClsCboItem).indice
            ScriviCoord()
        End If
    End Sub
    Private Sub TxtAlt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAlt.KeyPress
        ' Letters and punctuation are rejected. Because '.', ',' and '-' count as punctuation, the
        ' field effectively takes digits only. Replacing the key with the null character keeps it
        ' from being inserted.
        If Char.IsLetter(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Then
            e.KeyChar = Chr(0)
            Beep()
        End If
    End Sub
    Private Sub TxtAlt_TextChanged(sender As Object, e As EventArgs) Handles txtAlt.TextChanged
        ' Val returns 0 for empty text. The seasonal labels and the grid are refreshed after Alt
        ' is updated, so they reflect the new altitude.
        Prog.climaOra.Alt = Val(VirgPunto(txtAlt.Text))
        ScriviDatiStag()
        ScriviMedieMese()
    End Sub
    Private Sub LblGG_TextChanged(sender As Object, e As EventArgs) Handles lblGG.TextChanged
        ' Forms the second link in the chain started by any write to lblGG.
        lblZona.Text = Prog.climaOra.Zc
    End Sub
    Private Sub LblZona_TextChanged(sender As Object, e As EventArgs) Handles lblZona.TextChanged
        lblDrisc.Text = Prog.climaOra.Drisc.ToString
    End Sub

    Private Sub TxtCoordMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLongPr.KeyPress, txtLatPr.KeyPress
        e.KeyChar = Interi(e.KeyChar)
    End Sub
    Private Sub TxtCoordGr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLongGr.KeyPress, txtLatGr.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub
    Private Sub TxtLatGr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLatGr.KeyUp
        ' Empty text is mapped to 0 explicitly. The integer-minute handlers below also use CInt,
        ' which cannot convert an empty string.
        If txtLatGr.Text = "" Then
            Prog.climaOra.LatGr = 0
        Else
            Prog.climaOra.LatGr = Val(VirgPunto(txtLatGr.Text))
        End If
    End Sub
    Private Sub TxtLatPr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLatPr.KeyUp
        If txtLatPr.Text = "" Then
            Prog.climaOra.LatMin = 0
        Else
            Prog.climaOra.LatMin = CInt(txtLatPr.Text)
        End If
    End Sub
    Private Sub TxtLongGr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLongGr.KeyUp
        If txtLongGr.Text = "" Then
            Prog.climaOra.LongGr = 0
        Else
            Prog.climaOra.LongGr = Val(VirgPunto(txtLongGr.Text))
        End If
    End Sub

    Private Sub TxtLongPr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLongPr.KeyUp
        If txtLongPr.Text = "" Then
            Prog.climaOra.LongMin = 0
        Else
            Prog.climaOra.LongMin = CInt(txtLongPr.Text)
        End If
    End Sub
    Private Sub ScriviCoord()
        With Prog.climaOra
            ' Writing lblGG triggers the zone and Drisc label updates through their TextChanged
            ' handlers.
            lblGG.Text = .GG.ToString

            txtLatGr.Text = .LatGr.ToString
            txtLatPr.Text = .LatMin.ToString
            txtLongGr.Text = .LongGr.ToString
            txtLongPr.Text = .LongMin.ToString
            ' Also fires the CboFuso handler, which stores the zone offset parsed from the item
            ' text.
            CboFuso.SelectedIndex = .FusoOrario + 12

            txtAlt.Text = .Alt.ToString
        End With
    End Sub
    Private Sub ScriviDatiStag()
        With Prog.climaOra
            lblGG.Text = .GG.ToString("0")
            lblTprog.Text = .Tprog.ToString("0.0")
            lblIms.Text = .Ims.ToString("0.0")
            lblTme.Text = .Tme.ToString("0.0")
            lblTmeR.Text = .TmeRisc.ToString("0.0")
            lblVento.Text = .VventM.ToString("0.0")
            LblRhoA.Text = .RhoA.ToString("0.000")
        End With
    End Sub
    Private Sub ScriviMedieMese()
        With grdIrr
            For mese = 1 To 12
                ' The month index runs from 1 to 12 while grid rows run from 0 to 11.
                .Rows(mese - 1).Cells(0).Value = Prog.climaOra.Te(mese).ToString("0.0")
                .Rows(mese - 1).Cells(1).Value = Prog.climaOra.Press(mese).ToString("0")
                ' Multiplied by 100 for display, so 0.75 is shown as 75.0.
                .Rows(mese - 1).Cells(2).Value = (Prog.climaOra.Urel(mese) * 100).ToString("0.0")
                ' Daily values are multiplied by the month's day count from GiorniMese. For
                ' example, 31 × 2.5 gives 77.5.
                .Rows(mese - 1).Cells(12).Value = (GiorniMese(mese) * Prog.climaOra.IrrDiff(mese)).ToString("0.0")
                ' Nine irradiance values (i = 0 to 8) fill cells 3 to 11. Cell 12 holds the
                ' diffuse value written above.
                For i = 0 To 8
                    .Rows(mese - 1).Cells(3 + i).Value = (GiorniMese(mese) * Prog.climaOra.Irr(mese, i)).ToString(
                        "0.0")
                Next
            Next
            .CurrentCell = Nothing
        End With
    End Sub
    Private Sub RbtGG_CheckedChanged(sender As Object, e As EventArgs) Handles rbtGGdpr.CheckedChanged,
                                                                               rbtGGnorma.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)

        ' Both buttons raise CheckedChanged when the choice switches, so only the newly checked
        ' one is acted on. Its Tag becomes IndGG.
        If rbt.Checked Then
            Prog.climaOra.IndGG = CByte(rbt.Tag)
            lblGG.Text = Prog.climaOra.GG.ToString("0")
        End If
    End Sub

    Private Sub BtnRad_Click(sender As Object, e As EventArgs) Handles BtnRad.Click
        ' Shown without blocking, so this form stays usable.
        FrmRadI.Show()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Dim dlgFile As New OpenFileDialog With {.Filter = "File Excel|*.xlsx;*.xls"}

        If dlgFile.ShowDialog() <> DialogResult.Cancel Then
            Dim fileEx As String

            ' Hides the province panel before the import.
            pnlProv.Visible = False
            fileEx = dlgFile.FileName

            If fileEx <> "" Then
                FrmImportaExcel.sFileEx = fileEx
                ' The dialog blocks until it closes, so the locality list is reloaded only after
                ' the import.
                FrmImportaExcel.ShowDialog()

                CaricaLocalita()
            End If
        End If
    End Sub
    Private Sub CboFuso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFuso.SelectedIndexChanged
        If CboFuso.SelectedIndex >= 0 Then
            Prog.climaOra.FusoOrario = CInt(CboFuso.SelectedItem.ToString)
        End If
    End Sub
    Private Sub RbtClima_CheckedChanged(sender As Object, e As EventArgs) Handles RbtClimaNorma.CheckedChanged, RbtClimaUte.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)

        ' Only the newly checked button acts. Its Tag sets Bute, and 0 shows the province panel
        ' and degree-day choice. Any other value shows the locality panel instead.
        If rbt.Checked Then
            Prog.climaOra.Bute = CByte(rbt.Tag)
            pnlProv.Visible = False
            PnlLoc.Visible = False
            If Prog.climaOra.Bute = 0 Then
                pnlProv.Visible = True
                grpGG.Visible = True
            Else
                PnlLoc.Visible = True
                grpGG.Visible = False
            End If
        End If
    End Sub
    Private Sub CboLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboLoc.SelectedIndexChanged
        ' Stores the locality and then refreshes coordinates, seasonal labels and the grid from
        ' climaOra.
        Prog.climaOra.IDloc = CType(CboLoc.SelectedItem, ClsCboItem).indice

        ScriviCoord()
        ScriviDatiStag()
        ScriviMedieMese()
    End Sub
    Private Sub BtnDbUte_Click(sender As Object, e As EventArgs) Handles BtnDbUte.Click
        ' The dialog blocks, so localities are reloaded once editing ends.
        FrmLocUte.ShowDialog()
        CaricaLocalita()
    End Sub
End Class
