''' <summary>
''' "Informazioni su...": the program's name and version.
''' </summary>
Public Class FrmAbout

    Public Sub New()
        InitializeComponent()
        Text = "Informazioni su " & My.Application.Info.Title
        LblVersione.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
    End Sub

End Class
