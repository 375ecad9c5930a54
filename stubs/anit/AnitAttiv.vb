' Stand-in for the licence service of the base library it.anit.base (activation kind, days left,
' activation window, update check), which is not available. It always refuses: a demo with no
' days left, whose window says that the time is over and keeps its demo button off. No key,
' setting or date changes that. The update check answers that there is no newer version.
Namespace Global.it.anit.base

    Public NotInheritable Class AnitAttiv
        Public Enum TipoAttiv
            demo
            suite
        End Enum
        Public Shared bTipoAttiv As TipoAttiv

        ''' <summary>
        ''' Reads the activation: sets bTipoAttiv and returns the days left.
        ''' </summary>
        Public Shared Function Verifica() As Integer
            bTipoAttiv = TipoAttiv.demo
            Return 0
        End Function

        ''' <summary>
        ''' (0) the newer version, "" when there is none; (1) where to download it.
        ''' </summary>
        Public Shared Function VerificaAggiorn() As String()
            Return {"", ""}
        End Function
    End Class

    ''' <summary>
    ''' Activation window: an activation code is always refused.
    ''' </summary>
    Public Class FrmPW
        Inherits Form
        Public lblTempo As New Label With {.AutoSize = True, .Location = New Point(12, 12)}
        Public BtnDemo As New Button With {.Text = "Demo", .Location = New Point(12, 80)}
        Private txtCodice As New TextBox With {.Location = New Point(12, 45), .Width = 200}
        Private WithEvents BtnAttiva As New Button With {.Text = "Attiva", .Location = New Point(220, 43)}

        Public Sub New()
            Text = "Attivazione"
            ClientSize = New Size(320, 120)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.AddRange({lblTempo, txtCodice, BtnAttiva, BtnDemo})
        End Sub

        Private Sub BtnAttiva_Click(sender As Object, e As EventArgs) Handles BtnAttiva.Click
            MessageBox.Show("Codice di attivazione non valido.", "Attivazione")
        End Sub
    End Class

End Namespace
