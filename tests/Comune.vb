''' <summary>
''' What every test starts from: the library prepared as the splash prepares it, a new project,
''' and the windows run on one STA thread of their own.
''' </summary>
Module Comune

    Public ReadOnly Property Forms As Icaro.My.MyProject.MyForms
        Get
            Return Icaro.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs azione on a new STA thread, as the program's windows need, with the library prepared
    ''' and a new project; an exception there fails the test.
    ''' </summary>
    Public Sub SuFinestre(ByVal azione As Action)
        Dim errore As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    SyncLock GetType(Comune)
                                        WindowsFormsSynchronizationContext.AutoInstall = False
                                        SynchronizationContext.SetSynchronizationContext(New Contesto)
                                        FrmSplash.Prepara()
                                        Prog = New ClsProgIcaro
                                        azione()
                                    End SyncLock
                                Catch ex As Exception
                                    errore = ex
                                Finally
                                    For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                                        Application.OpenForms(i).Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If errore IsNot Nothing Then Throw New Exception(errore.ToString, errore)
    End Sub

    ''' <summary>
    ''' Awaits resume on the thread that made it, as on the program's own thread; Mono's
    ''' WindowsFormsSynchronizationContext would send them all to the first test's thread.
    ''' </summary>
    Private Class Contesto
        Inherits SynchronizationContext
        Private ReadOnly c As New Control
        Public Sub New()
            c.CreateControl()
        End Sub
        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal stato As Object)
            c.BeginInvoke(d, stato)
        End Sub
        Public Overrides Function CreateCopy() As SynchronizationContext
            Return Me
        End Function
    End Class

    ''' <summary>
    ''' Raises a protected event method of a control (OnActivated, OnKeyUp, OnCellClick...) as the
    ''' user's action does; here no window manager activates the windows.
    ''' </summary>
    Public Sub Evento(ByVal ctl As Control, ByVal metodo As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

    ''' <summary>
    ''' The text of a message box (Mono's own form for it).
    ''' </summary>
    Public Function TestoMsg(ByVal f As Form) As String
        Return f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
    End Function

    ''' <summary>
    ''' Calls risposta on the next modal window that opens (a dialog or a message box) and lets
    ''' it close that window.
    ''' </summary>
    Public Sub AllaProssimaFinestra(Of T As Form)(ByVal risposta As Action(Of T))
        Dim aperte = Application.OpenForms.Cast(Of Form).ToList
        Dim tm As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim nuova = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not aperte.Contains(f) AndAlso f.Modal AndAlso TypeOf f Is T)
                                If nuova Is Nothing Then Exit Sub
                                tm.Stop()
                                risposta(DirectCast(nuova, T))
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' Opens the main window as the program does behind the licence check. The runner's own
    ''' arguments reach it as a file named on the command line, which it cannot open: that error
    ''' is answered, and the project is then made anew.
    ''' </summary>
    Public Function Principale() As FrmMainIcaro
        AllaProssimaFinestra(Of Form)(Sub(f) f.Close())
        Forms.FrmMainIcaro.Show()
        Prog = New ClsProgIcaro
        Return Forms.FrmMainIcaro
    End Function

    ''' <summary>
    ''' A project with zones named as given, added as FrmZone adds them.
    ''' </summary>
    Public Sub Zone(ParamArray nomi() As String)
        For Each n In nomi
            Dim zo As New ClsZonaDina With {.Descr = n}
            Prog.edif.zone.Add(zo)
            For Each z In Prog.edif.zone
                zo.struttInt.Add(New ClsStrutt)
                If z IsNot zo Then z.struttInt.Add(New ClsStrutt)
            Next
        Next
    End Sub

End Module
