''' <summary>
''' Runs the program's windows in tests: a startup whose licence time is over stops at the FrmPW
''' screen, with its demo button disabled and no main window opened, and a loaded project's tree
''' holds one node per zone under ndZoneH.
''' </summary>
Public Class AvvioTests

    <Fact>
    Sub LAvvioSiFermaAllaLicenzaScaduta()
        ' Both start with the values the asserts reject, so the test fails if the FrmPW handler
        ' never ran.
        Dim testo As String = Nothing, demo As Boolean = True
        SuFinestre(Sub()
                       ' The handler is registered before ShowDialog is called, because that call
                       ' blocks.
                       AllaProssimaFinestra(Of FrmPW)(Sub(f)
                                                testo = f.lblTempo.Text
                                                demo = f.BtnDemo.Enabled
                                                f.Close()
                                            End Sub)
                       Forms.FrmSplash.ShowDialog()
                       Assert.Empty(Application.OpenForms.OfType(Of FrmMainIcaro))
                   End Sub)
        Assert.Equal("Versione DEMO. Tempo scaduto.", testo)
        Assert.False(demo)
    End Sub

    <Fact>
    Sub LAlberoHaUnNodoPerZona()
        SuFinestre(Sub()
                       Dim main = Principale()
                       Zone("Giorno", "Notte")
                       main.CaricaProg()
                       Dim nodi = main.TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes
                       Assert.Equal({"Giorno", "Notte"}, nodi.Cast(Of TreeNode).Select(Function(n) n.Text))
                       ' Under the first zone's ndDispH node, the second child names the other
                       ' zone.
                       Assert.Equal("Verso Notte", nodi(0).Nodes("ndDispH").Nodes(1).Text)
                   End Sub)
    End Sub

End Class
