''' <summary>
''' "Informazioni su...": the program's name and version.
''' </summary>
Public Class FrmAbout
    Inherits Form

    Friend LblVersione As New Label With {.AutoSize = True, .Location = New Point(20, 20)}

    Public Sub New()
        Text = "Informazioni su " & My.Application.Info.Title
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(300, 60)
        LblVersione.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        Controls.Add(LblVersione)
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
    End Sub

End Class
