' Fills a twelve-row grid from the chosen zone's external structure whenever the form is
' activated.
Imports System.Windows.Forms
Imports it.anit.Base
Public Class FrmPhiSol
    Dim stru As ClsStrutt
    Public indZona As Integer
    Public indstrutt As Integer
    Private Sub FrmPhiSol_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' indZona is one-based and must be set before activation, so zone 1 reads element 0.
        stru = Prog.edif.zone(indZona - 1).struttEst
        With grdPhi
            Dim m As Integer
            For m = 1 To 12
                ' Row m-1 takes element m of each array, in columns 0 and 2.
                .Rows(m - 1).Cells(0).Value = stru.PhiSolW(m)
                .Rows(m - 1).Cells(2).Value = stru.PhiSolOp(m)
            Next
            .CurrentCell = Nothing
        End With
    End Sub

    Sub New()
        InitializeComponent()
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
        AnitForm.MesiGrd(grdPhi, 0)

    End Sub
End Class
