Public Class FrmClassMassa
    ''' <summary>
    ''' 0 means no choice; 1 to 5 is the list position plus one.
    ''' </summary>
    Public ClassMa As Byte
    Public Sub New()

        ' Chiamata richiesta dalla finestra Progettazione.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Closing is refused until a distribution is picked.
        If ClassMa = 0 Then
            MsgBox("Selezionare la distribuzione della massa")
        Else
            Me.Close()
        End If
    End Sub

    Private Sub CboClassMassa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClassMassa.SelectedIndexChanged
        If CboClassMassa.SelectedIndex >= 0 Then
            ClassMa = CboClassMassa.SelectedIndex + 1
        End If
    End Sub
End Class
