Imports System.Data.SQLite
Imports it.zenvozo.base

''' <summary>
''' Lists the elements of another project file sFile (tipoImp 1 walls, 2 windows, 3 thermal
''' bridges) and adds the ticked ones to the project's catalogue.
''' </summary>
Public Class FrmImporta

    Public tipoImp As Byte
    Public sFile As String

    Private cnn As SQLiteConnection
    Private cmd As IDbCommand
    ''' <summary>
    ''' An element of the kind imported: its LoadGrdImp and Importa read the file.
    ''' </summary>
    Private elem As ClsInvolucro

    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.icaro, modCom.applCol)
    End Sub

    Private Sub FrmImporta_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        cnn = New SQLiteConnection(ZenvozoIO.StringaConn(ZenvozoIO.TipoConn.SQLite, sFile, ""))
        cnn.Open()
        cmd = New SQLiteCommand(cnn)
        Select Case tipoImp
            Case 1 : elem = New ClsPareteIcaro(Prog.climaOra)
            Case 2 : elem = New ClsFinestra(Prog.climaOra)
            Case Else : elem = New ClsGiunto
        End Select
        elem.LoadGrdImp(cmd, grdImp)
    End Sub

    Private Sub BtnImporta_Click(sender As Object, e As EventArgs) Handles btnImporta.Click
        grdImp.EndEdit()
        For Each el In elem.Importa(cmd, grdImp, prgImporta, Prog.climaOra, Prog.edif.bMisInt)
            Select Case tipoImp
                Case 1 : Prog.edif.ParProg.Add(el)
                Case 2 : Prog.edif.FinProg.Add(el)
                Case Else : Prog.edif.PonProg.Add(el)
            End Select
        Next
        Close()
    End Sub

    Private Sub FrmImporta_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        cnn.Close()
    End Sub

End Class
