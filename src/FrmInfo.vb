Public Class FrmInfo

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' ColForm receives the form only after InitializeComponent has created its controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'chiamata richiesta dalla finestra di progettazione const.
        InitializeComponent()

        'aggiungere le eventuali istruzioni di inizializzazione successive alla chiamata InitializeComponent()
        AnitForm.ColForm(Me)
    End Sub

    Private Sub FrmInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
