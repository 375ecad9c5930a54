' Stand-in for the project classes of the base library it.anit.base, which is not available.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsAnagr
        Public Sub Apri(ByVal cnn As OleDbConnection)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection)
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection)
        End Sub
    End Class

    Public Class ClsProg
        Public Anagr As New ClsAnagr
    End Class

End Namespace
