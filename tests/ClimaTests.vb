Imports Microsoft.Office.Interop

Public Class ClimaTests

    Private Shared Function Clima(ByVal main As FrmMainIcaro) As FrmClima
        ' The node is looked up by key among the children of the first root; selecting it brings
        ' up FrmClima, whose default instance is then returned.
        main.TrvProg.SelectedNode = main.TrvProg.Nodes(0).Nodes("ndClima")
        Return Forms.FrmClima
    End Function

    Private Shared Sub Scegli(ByVal cbo As ComboBox, ByVal testo As String)
        ' The first item whose text starts with testo is chosen; First throws if there is none, so
        ' the test stops on a missing place.
        cbo.SelectedItem = cbo.Items.Cast(Of Object).First(Function(o) o.ToString.StartsWith(testo))
    End Sub

    ''' <summary>
    ''' A key typed in a box, as the coordinates are taken on KeyUp.
    ''' </summary>
    Private Shared Sub Digita(ByVal txt As TextBox, ByVal testo As String)
        txt.Text = testo
        Evento(txt, "OnKeyUp", New KeyEventArgs(Keys.D0))
    End Sub

    <Fact>
    Sub LaSceltaDelLuogoCambiaIDatiClimatici()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Dim f = Clima(main)
                       Scegli(f.cboProv, "BL")
                       Assert.Equal({"3043", "F", "365"}, {f.lblGG.Text, f.lblZona.Text, f.lblDrisc.Text})
                       ' Both sides are formatted with "0.0" in the current culture, so the
                       ' comparison holds whatever the decimal sign.
                       Assert.Equal((-1.0).ToString("0.0"), f.grdIrr.Rows(0).Cells(0).Value)
                       ' Cortina, 841 m above Belluno: 1 °C colder every 178 m.
                       Scegli(f.cboComune, "Cortina")
                       Assert.Equal({"4433", "1224"}, {f.lblGG.Text, f.txtAlt.Text})
                       Assert.Equal((-1 - 841 / 178).ToString("0.0"), f.grdIrr.Rows(0).Cells(0).Value)
                       f.txtAlt.Text = "2000"
                       ' At 2000 m the place is 1617 m above the province's reference, whose
                       ' altitude is therefore 383 m, and 383 + 841 = 1224 matches Cortina.
                       Assert.Equal((-1 - 1617 / 178).ToString("0.0"), f.grdIrr.Rows(0).Cells(0).Value)
                       f.rbtGGnorma.Checked = True
                       ' The radio button alone makes the label show degree-days from the norm,
                       ' which at 2000 m exceed 6000.
                       Assert.True(CDbl(f.lblGG.Text) > 6000)
                       ' Back on the screen, the norm's degree-days are whole as they were shown.
                       Dim ggNorma = f.lblGG.Text
                       ' Moving to another node and back to the climate gives the form its shown
                       ' data again.
                       main.TrvProg.SelectedNode = main.TrvProg.Nodes(0).Nodes("ndZone")
                       f = Clima(main)
                       Assert.Equal(ggNorma, f.lblGG.Text)

                       ' Milano, then Bergamo's data at Milano's altitude.
                       Scegli(f.cboProv, "MI")
                       Assert.Equal({"E", "183", "122"}, {f.lblZona.Text, f.lblDrisc.Text, f.txtAlt.Text})
                       Dim gg = f.lblGG.Text
                       Scegli(f.cboProv2, "BG")
                       ' The chosen place sits 127 m below Bergamo's data, so the temperature
                       ' rises by 127/178 °C: 2.5 + 0.71 shows as 3.2.
                       Assert.Equal((2.5 + 127 / 178).ToString("0.0"), f.grdIrr.Rows(0).Cells(0).Value)
                       Assert.NotEqual(gg, f.lblGG.Text)
                       f.rbtGGdpr.Checked = True
                       Assert.Equal("2404", f.lblGG.Text)

                       ' Further south a south wall gets more sun in June, less in December.
                       Dim sudGiu = Prog.climaOra.Irr(6, 1), sudDic = Prog.climaOra.Irr(12, 1)
                       ' Setting the latitude by typing, with KeyUp raised, recomputes the
                       ' irradiance for both months.
                       Digita(f.txtLatGr, "38")
                       Assert.True(Prog.climaOra.Irr(6, 1) < sudGiu AndAlso Prog.climaOra.Irr(12, 1) < sudDic)
                       ' One hour more of time zone puts the sun's highest hour one hour later.
                       Dim noon = Function() Enumerable.Range(171 * 24 + 1, 24).OrderBy(Function(t) -Prog.climaOra.RadDirHora(t)).First
                       Dim prima = noon()
                       f.CboFuso.SelectedItem = "+2"
                       Assert.Equal(prima + 1, noon())
                   End Sub)
    End Sub

    <Fact>
    Sub IlClimaOrarioSiVede()
        SuFinestre(Sub()
                       Dim f = Clima(Principale())
                       Scegli(f.cboProv, "PA")
                       f.BtnRad.PerformClick()
                       Dim serie = Forms.FrmRadI.ChrTe.Series("serieTeOra")
                       ' One point per hour of a 365-day year: 365 × 24 = 8760.
                       Assert.Equal(8760, serie.Points.Count)
                       Assert.Equal(Prog.climaOra.TeMax, serie.Points.Max(Function(p) p.YValues(0)), 6)
                       Assert.True(Forms.FrmRadI.ChrRad.Series("serieRad").Points.Max(Function(p) p.YValues(0)) > 500)
                   End Sub)
    End Sub

    ''' <summary>
    ''' A workbook in the import layout: temperature half the hour of the day, beam 500 W/m² at
    ''' noon, diffuse 100 W/m² from 8 to 16.
    ''' </summary>
    Private Shared Function Cartella() As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath, "Prova clima.xlsx")
        ' The bounds 8760 and 2 give 8761 rows by 3 columns, the header row and one row per hour.
        Dim v(8760, 2) As Object
        v(0, 0) = "Te" : v(0, 1) = "Dir" : v(0, 2) = "Diff"
        For ora = 1 To 8760
            ' h runs from 0 to 23 within each day, so hour 1 is midnight and hour 15 gives h 14, a
            ' temperature of 7.
            Dim h = (ora - 1) Mod 24
            v(ora, 0) = h / 2 : v(ora, 1) = If(h = 12, 500, 0) : v(ora, 2) = If(h >= 8 AndAlso h <= 16, 100, 0)
        Next
        Dim wb = New Excel.Application().Workbooks.Add
        ' The sheet range is resized to 8761 × 3 so it matches the array exactly.
        wb.Worksheets(1).Range("A1").Resize(8761, 3).Value = v
        wb.SaveAs(file)
        Return file
    End Function

    <Fact>
    Sub UnaCartellaDiventaUnaLocalitaUtente()
        Dim file = Cartella()
        SuFinestre(Sub()
                       Dim f = Clima(Principale())
                       f.RbtClimaUte.Checked = True
                       ' Mono's file dialog opens on a folder that may not exist and stops there on a
                       ' message of its own, so the test goes on as BtnExcel does after the dialog.
                       AllaProssimaFinestra(Of FrmImportaExcel)(Sub(imp)
                                                                    ' The proposed name is the file name without its
                                                                    ' extension.
                                                                    Assert.Equal("Prova clima", imp.TxtNome.Text)
                                                                    imp.TxtNome.Text = "Località di prova"
                                                                    imp.BtnOK.PerformClick()
                                                                End Sub)
                       ' The file is set on the form before ShowDialog, which returns after the
                       ' handler above clicks OK.
                       Forms.FrmImportaExcel.sFileEx = file
                       Forms.FrmImportaExcel.ShowDialog()
                       ' The private loader is called by reflection so the combo box lists the new
                       ' place before it is chosen.
                       GetType(FrmClima).GetMethod("CaricaLocalita", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                       Scegli(f.CboLoc, "Località di prova")
                       Assert.Equal(1, Prog.climaOra.Bute)
                       ' Hour 14 has h = 13, so the temperature is 13 / 2 = 6.5.
                       Assert.Equal(6.5, Prog.climaOra.TeOra(14))
                       ' The mean of h/2 over a day is 11.5 / 2 = 5.75, the same for every day and
                       ' so for January.
                       Assert.Equal(5.75.ToString("0.0"), f.grdIrr.Rows(0).Cells(0).Value)
                       ' January: 31 days of 500 + 9 × 100 Wh/m².
                       Assert.Equal(1.4, Prog.climaOra.Irr(1, 0), 6)
                   End Sub)
    End Sub

    <Fact>
    Sub SiEliminaUnaLocalitaUtenteAncheAllaSecondaApertura()
        SuFinestre(Sub()
                       Dim f = Clima(Principale())
                       ' The place goes straight into the user database, and Using closes the
                       ' connection before the form reads it.
                       Using cnn As New SQLite.SQLiteConnection(Prog.climaOra.ConnStrUte)
                           cnn.Open()
                           Call New SQLite.SQLiteCommand("INSERT INTO localita (nome) VALUES ('Da eliminare')", cnn).ExecuteNonQuery()
                       End Using
                       f.RbtClimaUte.Checked = True
                       ' The first opening is closed at once, so the deletion is done at the
                       ' second.
                       AllaProssimaFinestra(Of FrmLocUte)(Sub(d) d.Close())
                       f.BtnDbUte.PerformClick()
                       Dim rimaste As List(Of String) = Nothing
                       AllaProssimaFinestra(Of FrmLocUte)(Sub(d)
                                                              ' The Yes for the confirmation is registered before
                                                              ' the click that asks it.
                                                              AllaProssimaFinestra(Of Form)(Sub(msg) msg.DialogResult = DialogResult.Yes)
                                                              Dim riga = d.GrdLoc.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Da eliminare").Index
                                                              ' The click goes to column 1 of the row found by
                                                              ' name, wherever the row sits.
                                                              Evento(d.GrdLoc, "OnCellClick", New DataGridViewCellEventArgs(1, riga))
                                                              ' The names are read after the deletion, while the
                                                              ' dialog is still open.
                                                              rimaste = d.GrdLoc.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList
                                                              d.Close()
                                                          End Sub)
                       f.BtnDbUte.PerformClick()
                       Assert.DoesNotContain("Da eliminare", rimaste)
                       ' The place is gone from the climate form's list as well as from the
                       ' dialog's grid.
                       Assert.DoesNotContain("Da eliminare", f.CboLoc.Items.Cast(Of Object).Select(Function(o) o.ToString))
                   End Sub)
    End Sub

End Class
