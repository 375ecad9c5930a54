''' <summary>
''' The "?" menu: the About window and the manual.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub InformazioniMostraLaVersioneEIlManualeEAccantoAlProgramma()
        SuFinestre(Sub()
                       Dim main = Principale()
                       main.AboutMenuItem.PerformClick()
                       Dim about = Application.OpenForms.OfType(Of FrmAbout).Single
                       Assert.Equal("Icaro " & GetType(FrmAbout).Assembly.GetName.Version.ToString, about.LblVersione.Text)
                       ' The file the "Manuale del software" item opens.
                       Assert.True(IO.File.Exists(it.zenvozo.base.ZenvozoIO.percorsoAppl & "\MANUALE\ManualeICARO1.pdf"))
                   End Sub)
    End Sub

End Class
