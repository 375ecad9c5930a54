Imports System.Data.OleDb
Imports System.Data.SQLite
Imports it.zenvozo.base
Imports it.zenvozo.base.ZenvozoIO

''' <summary>
''' Start window: prepares the library's paths and archives, then asks the licence.
''' </summary>
Public Class FrmSplash
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(480, 300)
        BackgroundImage = My.Resources.Splashicaro
        BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    ''' <summary>
    ''' The program's folder, the user's data folder and the open archives.
    ''' </summary>
    Public Shared Sub Prepara()
        percorsoAppl = IO.Path.GetDirectoryName(GetType(FrmSplash).Assembly.Location)
        percorsoDb = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Icaro")
        IO.Directory.CreateDirectory(percorsoDb)
        conn = New OleDbConnection(StringaConn(TipoConn.Oledb, percorsoAppl & "\DATI\materiali.mdb", ""))
        conn.Open()
        connUte = New SQLiteConnection(StringaConn(TipoConn.SQLite, percorsoDb & "\archivioUte.db", ""))
        connUte.Open()
    End Sub

    Private Sub FrmSplash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Refresh()
        Prepara()
        AvviaSoftware(AnitAttiv.Verifica())
        ' The main window closes the splash when it opens; otherwise the program ends here.
        If Not IsDisposed Then Close()
    End Sub

End Class
