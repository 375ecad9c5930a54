' Moves projects between disk and the shared Prog object, with sFile holding the current path for
' both directions. Saving copies the template database into a temp file, lets Prog.Salva write
' into it and then copies the result to sFile. Opening reads the first line of sFile to choose a
' SQLite or OleDb connection and replaces Prog with what Apri returns. sFile must be set before
' ApriProgIcaro is called.
Imports it.zenvozo.base.ZenvozoIO

Module modIO

    Public sFile As String

    Public Sub IniClimaUte()
        Dim MyEx As Exception
        ' The copy is made only when the file is missing, so existing user climate data is never
        ' overwritten.
        If Not My.Computer.FileSystem.FileExists(percorsoDb & "\climaU.mdb") Then
            Try
                My.Computer.FileSystem.CopyFile(percorsoAppl & "\DATI\climaU.mdb", percorsoDb & "\climaU.mdb")
            Catch MyEx
                MessageBox.Show("Connessione dati climatici utente: " & MyEx.Message)
            End Try
        End If

    End Sub

    Public Async Function SalvaProgIcaro() As Task

        If String.IsNullOrEmpty(sFile) Then

            Dim s2 As New SaveFileDialog
            'scrivi filtro
            s2.Filter = "File ICARO (*.icaro)|*.icaro"
            s2.ShowDialog(FrmMainIcaro)
            sFile = s2.FileName

            ' A cancelled dialog leaves FileName empty, so the save stops before the wait cursor
            ' is set.
            If String.IsNullOrEmpty(sFile) Then Exit Function

        End If

        Application.UseWaitCursor = True

        Dim s As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\temp.icaro"
        If My.Computer.FileSystem.FileExists(s) Then
            Try
                My.Computer.FileSystem.DeleteFile(s)
            Catch

                ' If the old temp file is locked, a timestamp suffix gives a fresh path instead.
                s = s & Now().ToBinary

            End Try
        End If

        Try
            ' The template supplies the empty database that Salva fills.
            My.Computer.FileSystem.CopyFile(percorsoAppl & "\PROG\progIcaro.mdb", s)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.UseWaitCursor = False
            Exit Function
        End Try


        ' A step that fails after the temp copy exists shows its error and leaves neither the
        ' copy nor the wait cursor behind.
        Dim interrompi = Sub(messaggio As String)
                             MessageBox.Show(messaggio, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Error)
                             Application.UseWaitCursor = False
                             Try
                                 My.Computer.FileSystem.DeleteFile(s)
                             Catch
                             End Try
                         End Sub

        Try
            ' The connection is disposed before the temp file is copied below.
            Using cn As New OleDb.OleDbConnection(StringaConn(TipoConn.Oledb, s, ""))
                Await Prog.Salva(cn)
            End Using
        Catch ex As Exception
            interrompi(ex.Message)
            Exit Function
        End Try

        Try
            My.Computer.FileSystem.CopyFile(s, sFile, True)
        Catch ex As Exception
            MessageBox.Show(sFile & " " & ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'tenta salvataggio alternativo
            sFile = $"{sFile.Substring(0, sFile.Length - 6)}_{Now().ToBinary}.icaro"
            Try
                My.Computer.FileSystem.CopyFile(s, sFile)
                MessageBox.Show("Problema di salvataggio: progetto recuperato nel file: " & sFile)
            Catch ex2 As Exception
                interrompi(sFile & " " & ex2.Message)
                Exit Function
            End Try
        End Try

        Try
            My.Computer.FileSystem.DeleteFile(s)
        Catch
        End Try

        MsgBox("Salvataggio effettuato")
        Application.UseWaitCursor = False

        FrmMainIcaro.pnlTempo.Visible = False

        FrmMainIcaro.Text = "ICARO 1 - " & sFile

    End Function

    Public Async Function ApriProgIcaro(bLeto As Boolean) As Task

        Application.UseWaitCursor = True

        ' If opening fails, Prog stays this new empty instance.
        Prog = New ClsProgIcaro

        Try

            'leggo la prima linea
            Dim primaLinea As String
            Using sr As New IO.StreamReader(sFile)
                primaLinea = sr.ReadLine
            End Using
            ' SQLite databases start with the text "SQLite"; any other file is opened through
            ' OleDb.
            If primaLinea.StartsWith("SQLite") Then
                Using cnSl As New SQLite.SQLiteConnection(StringaConn(TipoConn.SQLite, sFile, ""))
                    Prog = Await Prog.Apri(cnSl, bLeto)
                End Using
            Else
                Using cn As New OleDb.OleDbConnection(StringaConn(TipoConn.Oledb, sFile, ""))
                    Prog = Await Prog.Apri(cn, bLeto)
                End Using
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

        If bLeto Then

            ' This runs even when opening failed, so later saves go to an .icaro path.
            sFile = sFile.Replace(".leto", ".icaro")

        End If

        Application.UseWaitCursor = False

    End Function

End Module
