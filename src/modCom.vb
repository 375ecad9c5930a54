' Holds the application color set and two startup helpers: AvviaSoftware uses the activation type
' and the remaining days to decide whether to show the FrmPW dialog, and Inizializza makes a form
' an MDI child of FrmMainIcaro, sizes it to MisuraInt, then applies applCol and the icon.
Imports System.Math
Imports it.anit.Base

Module modCom
    Public applCol As New ClsSistCol(Color.White, Color.Black, AnitGraf.colIcaro, Color.White, Color.DarkGray, Color.White)

    Public Sub AvviaSoftware(ByVal giorni As Integer)

        Select Case AnitAttiv.bTipoAttiv
            Case AnitAttiv.TipoAttiv.demo
                ' With giorni at zero or below the demo counts as expired and its button is
                ' disabled.
                If giorni > 0 Then
                    FrmPW.lblTempo.Text = $"Versione DEMO. Tempo rimanente: {giorni} giorni."
                    FrmPW.BtnDemo.Enabled = True
                Else
                    FrmPW.lblTempo.Text = "Versione DEMO. Tempo scaduto."
                    FrmPW.BtnDemo.Enabled = False
                End If

                FrmPW.ShowDialog()
            Case AnitAttiv.TipoAttiv.suite
                If giorni <= 0 Then
                    FrmPW.lblTempo.Text = "Suite ANIT. Tempo scaduto."
                    FrmPW.BtnDemo.Enabled = False
                    FrmPW.ShowDialog()
                Else
                    If FrmMainIcaro Is Nothing Then
                        FrmMainIcaro.Show()
                    End If
                End If
        End Select

    End Sub

    Public Sub Inizializza(ByRef frm As Form)

        frm.MdiParent = FrmMainIcaro
        frm.Size = FrmMainIcaro.MisuraInt
        AnitForm.ColForm(frm, My.Resources.icaro, applCol)
        AnitForm.InitFormFiglio(frm)

    End Sub

End Module
