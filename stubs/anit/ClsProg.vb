' Stand-in for the project classes of the base library it.anit.base, which is not available: the
' project's registry data and its row in a project file (table anagrafica).
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class ClsAnagr
        Public Property Committente As String = ""
        Public Property Progettista As String = ""
        Public Property Indirizzo As String = ""
        Public Property Note As String = ""
        Public Sub Apri(ByVal cnn As OleDbConnection)
            Apri(cnn.cn)
        End Sub
        Public Sub Apri(ByVal cnn As SQLiteConnection)
            Using DR = Leggi(cnn, "SELECT * FROM anagrafica")
                If Not DR.Read Then Exit Sub
                Committente = DR("committente").ToString
                Progettista = DR("progettista").ToString
                Indirizzo = DR("indirizzo").ToString
                Note = DR("note").ToString
            End Using
        End Sub
        Public Sub Salva(ByVal cnn As OleDbConnection)
            Esegui(cnn.cn, "INSERT INTO anagrafica (committente, progettista, indirizzo, note) VALUES (?,?,?,?)",
                   Committente, Progettista, Indirizzo, Note)
        End Sub
    End Class

    Public Class ClsProg
        Public Anagr As New ClsAnagr
    End Class

End Namespace
