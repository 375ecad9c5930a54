' Main window: a tree view shows the current project Prog, with one child node per zone under
' ndInvolucro/ndZoneH, and selecting a node closes every other open form and shows the form for
' that node, passing a one-based zone index. CaricaProg rebuilds the zone branch from
' Prog.edif.zone, calling ScriviNodo once per zone, and runs after a new project, after opening a
' file from the menu and after opening a path given on the command line at load. New and open
' first offer to await SalvaProgIcaro when the project has zones, and sFile holds the current path
' shown in the title. Closing the form closes the open database connections, and Load shows a
' download link when VerificaAggiorn reports a version.
Imports it.anit.base
Imports it.anit.base.AnitIO

Public Class FrmMainIcaro

    ''' <summary>
    ''' Start time that Timer1_Tick subtracts from the current time to show the elapsed minutes and
    ''' seconds.
    ''' </summary>
    Public inizioSalv As Date
    ''' <summary>
    ''' Link target filled in Load from the second element of VerificaAggiorn; an empty value makes
    ''' LnkAggiorn_LinkClicked do nothing.
    ''' </summary>
    Private lnkDl As String = ""

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The form's size less the left panel's width, the menu's height and the bottom panel's
    ''' height. For example, 1000x700 with pnlLeft 250 wide, a menu 24 high and pnlBottom 30 high
    ''' gives 750x646.
    ''' </summary>
    Function MisuraInt() As Size
        Dim int As Size

        int.Width = Me.Width - pnlLeft.Width
        int.Height = Me.Height - MenuStrip.Height - pnlBottom.Height
        Return int
    End Function

    ''' <summary>
    ''' Each connection is closed only if it is open, and any exception is swallowed so that a
    ''' failing close never stops the form from closing.
    ''' </summary>
    Private Sub FrmMainIcaro_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            'Chiusura del database utente.
            If conn.State = ConnectionState.Open Then conn.Close()
            If connUte.State = ConnectionState.Open Then connUte.Close()
            'Chiude eventuali connessioni al server template.
            ChiudiConnServer()

        Catch
        End Try
    End Sub

    Private Sub FrmMainIcaro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Async Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click
        ' The save prompt appears only when a project with at least one zone exists; No goes
        ' straight on and discards it, and Cancel leaves everything unchanged.
        If Prog.edif IsNot Nothing AndAlso Prog.edif.zone.Any Then
            Dim ris As DialogResult = MessageBox.Show("Salvare il progetto corrente?", "Salva", MessageBoxButtons.YesNoCancel)
            If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If ris = Windows.Forms.DialogResult.Yes Then Await SalvaProgIcaro()
        End If

        ' The old project is replaced and the path is cleared before the tree is rebuilt, so the
        ' title ends with an empty file name.
        Prog = New ClsProgIcaro
        sFile = ""
        PulisciForm()
        CaricaProg()

    End Sub

    ''' <summary>
    ''' Rebuilds the child nodes of the zone node at position Index, which must already exist under
    ''' ndZoneH because the node is taken by that index, not created here.
    ''' </summary>
    Public Sub ScriviNodo(ByVal Index As Integer)

        Dim Z As ClsZonaDina = Prog.edif.zone(Index)
        Dim nd As TreeNode = TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes(Index)
        nd.Text = Z.Descr
        nd.Nodes.Clear()

        'Dispersione e apporti solari.
        nd.Nodes.Add(New TreeNode With {.Name = "ndDispH", .Text = "Dispersione e apporti solari"})
        ' The ndDispH node just added is the last child of nd, so the boundary nodes below are
        ' added under it.
        Dim ndh As TreeNode = nd.Nodes.OfType(Of TreeNode).Last
        ndh.Nodes.Add(New TreeNode With {.Name = "ndEst", .Text = "Verso l'esterno"})
        ' Only zones after this one in the list get a node, so each pair of zones appears once.
        ' With three zones, the first lists the second and third, the second lists the third, and
        ' the last lists none.
        For Each ZU As ClsZonaDina In Prog.edif.zone.Skip(Prog.edif.zone.IndexOf(Z) + 1)
            ndh.Nodes.Add(New TreeNode With {.Name = "ndZonaHU", .Text = "Verso " & ZU.Descr})
        Next
        ndh.Nodes.Add(New TreeNode With {.Name = "ndTerra", .Text = "Su terreno"})
        ndh.Nodes.Add(New TreeNode With {.Name = "ndVesp", .Text = "Su vespaio aerato"})
        ndh.Nodes.Add(New TreeNode With {.Name = "ndDivInt", .Text = "Divisori interni"})
        nd.Nodes.Add(New TreeNode With {.Name = "ndHeat", .Text = "Riscaldamento"})
        nd.Nodes.Add(New TreeNode With {.Name = "ndCool", .Text = "Raffrescamento"})
        nd.Nodes.Add(New TreeNode With {.Name = "ndAppInt", .Text = "Apporti interni"})
        nd.Nodes.Add(New TreeNode With {.Name = "ndVent", .Text = "Ventilazione"})
        nd.Nodes.Add(New TreeNode With {.Name = "ndCalc", .Text = "Calcola"})


    End Sub

    ''' <summary>
    ''' Each zone gets an empty ndZonaH node first, because ScriviNodo finds the node by the zone's
    ''' position and fills in its text and children.
    ''' </summary>
    Public Sub CaricaProg()
        'Carica tutti i nodi.

        TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes.Clear()
        For Each Z As ClsZonaDina In Prog.edif.zone
            TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Nodes.Add(New TreeNode With {.Name = "ndZonaH"})
            ScriviNodo(Prog.edif.zone.IndexOf(Z))
        Next

        TrvProg.CollapseAll()
        TrvProg.Nodes(0).Expand()
        TrvProg.Nodes(0).Nodes("ndInvolucro").Expand()
        TrvProg.Nodes(0).Nodes("ndInvolucro").Nodes("ndZoneH").Expand()
        ' The title and FrmProg are shown even when the project has no zones.
        Me.Text = "ICARO 1 - " & sFile
        FrmProg.Show()


    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The label shows the major, minor and build parts of the application version, such as
        ' "Icaro 1.2.3".
        Me.lblAnit.Text = String.Format("Icaro {0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
        ' Prog may already exist before this form is built, and then it is kept.
        If Prog Is Nothing Then Prog = New ClsProgIcaro
        TrvProg.Nodes(0).Expand()


    End Sub

    ''' <summary>
    ''' Closes every open form except this one. The loop runs backwards because closing a form
    ''' removes it from OpenForms, and On Error Resume Next skips any form that fails to close.
    ''' </summary>
    Private Sub PulisciForm()
        'Pulisce il form.
        On Error Resume Next
        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms(i) IsNot Me Then
                My.Application.OpenForms(i).Close()
            End If
        Next
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SalvaProgIcaro()
    End Sub

    Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
        ' The chosen path is stored in sFile before SalvaProgIcaro is called, and if the dialog is
        ' cancelled sFile keeps its old value.
        Dim sFD As New SaveFileDialog
        sFD.Filter = "File ICARO (*.icaro)|*.icaro"
        If sFD.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        sFile = sFD.FileName
        If sFile <> "" Then SalvaProgIcaro()
    End Sub

    Private Sub GuidaMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuidaMenuItem.Click
        Dim percorso As String = percorsoAppl
        Process.Start(percorso & "\MANUALE\ManualeICARO1.pdf")
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        FrmAbout.Show()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Only the Minutes and Seconds parts of the TimeSpan are shown, so 1 hour 5 minutes 10
        ' seconds appears as 05:10.
        Dim dif As TimeSpan = Date.Now - Me.inizioSalv
        Me.lblTempo.Text = String.Format("{0}:{1}", dif.Minutes.ToString("00"), dif.Seconds.ToString("00"))
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TrvProg_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TrvProg.AfterSelect

        ' Closing the other forms first means only the form for the selected node stays open.
        PulisciForm()

        Select Case e.Node.Name
            Case "ndProg"
                FrmProg.Show()
            Case "ndClima"
                FrmClima.Show()
            Case "ndZone"
                FrmZone.Show()
            Case "ndDisp"
                FrmArch.Show()
            Case "ndDispH"
                e.Node.Expand()
            Case "ndEst"
                ' An ndEst node sits under ndDispH, which sits under the zone node, so
                ' Parent.Parent.Index is the zone's position and adding 1 makes it one-based;
                ' indConf 0 marks the outside.
                FrmStrutt.indZona = e.Node.Parent.Parent.Index + 1
                FrmStrutt.indConf = 0
                FrmStrutt.Show()
            Case "ndZonaHU"
                FrmStrutt.indZona = e.Node.Parent.Parent.Index + 1
                ' ndEst is child 0 of ndDispH, so the first ndZonaHU is child 1. For the zone at
                ' position 0, that child gives 0+1+1 = 2, the one-based number of the next zone,
                ' matching the list ScriviNodo builds.
                FrmStrutt.indConf = e.Node.Parent.Parent.Index + e.Node.Index + 1
                FrmStrutt.Show()
            Case "ndTerra"
                FrmTerreno.indZona = e.Node.Parent.Parent.Index + 1
                FrmTerreno.tipoTerr = 0
                FrmTerreno.Show()
            Case "ndVesp"
                FrmTerreno.indZona = e.Node.Parent.Parent.Index + 1
                FrmTerreno.tipoTerr = 1
                FrmTerreno.Show()
            Case "ndDivInt"
                FrmDiv.indZona = e.Node.Parent.Parent.Index + 1
                FrmDiv.Show()
            Case "ndHeat"
                ' ndHeat, ndCool, ndAppInt, ndVent and ndCalc are direct children of the zone
                ' node, so a single Parent gives the zone's position.
                FrmHeating.indZona = e.Node.Parent.Index + 1
                FrmHeating.Show()
            Case "ndCool"
                FrmCooling.indZona = e.Node.Parent.Index + 1
                FrmCooling.Show()
            Case "ndAppInt"
                FrmAppInt.indZona = e.Node.Parent.Index + 1
                FrmAppInt.Show()
            Case "ndVent"
                FrmVent.indZona = e.Node.Parent.Index + 1
                FrmVent.Show()
            Case "ndCalc"
                FrmCalc.indZona = e.Node.Parent.Index + 1
                FrmCalc.Show()
            Case "ndCalcEdif"
                FrmCalcEdif.Show()
            Case "ndOra"
                FrmOra.Show()
            Case "ndMappa"
                FrmMappa.Show()
            Case "ndComfort"
                FrmComfort.Show()
            Case "ndFirma"
                FrmFirma.Show()
            Case "ndPhi"
                FrmPhi.Show()
            Case "ndQmese"
                FrmQmese.Show()
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' The node expands only when the click's X lies between the node's left and right bounds and
    ''' the node has children.
    ''' </summary>
    Private Sub TrvProg_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TrvProg.NodeMouseClick
        'Espande il nodo se il clic è avvenuto sulla sua etichetta.
        If e.X > e.Node.Bounds.Left Then
            If e.X < e.Node.Bounds.Right AndAlso e.Node.Nodes.Count > 0 Then e.Node.Expand()
        End If

    End Sub

    ''' <summary>
    ''' Collapse is cancelled while the mouse is over a node label, so clicking a label never
    ''' collapses the node, while the expand/collapse glyph still works.
    ''' </summary>
    Private Sub TrvProg_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles TrvProg.BeforeCollapse
        'Annulla la collasse del nodo se il clic non è stato per collassarlo.
        e.Cancel = (TrvProg.HitTest(TrvProg.PointToClient(MousePosition)).Location = TreeViewHitTestLocations.Label)

    End Sub

    Private Sub TrvProg_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles TrvProg.BeforeExpand
        If TrvProg.HitTest(TrvProg.PointToClient(MousePosition)).Location <> TreeViewHitTestLocations.Label Then
            e.Cancel = False
        End If
    End Sub

    Private Sub LnkAggiorn_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiorn.LinkClicked
        'Apre il collegamento per scaricare l'ultima versione del programma di installazione.
        Dim nw As Diagnostics.Process
        If lnkDl <> "" Then
            nw = Process.Start(lnkDl)
        End If
    End Sub

    Private Sub TutorialMenuItem_Click(sender As Object, e As EventArgs) Handles TutorialMenuItem.Click
        System.Diagnostics.Process.Start("https://www.youtube.com/playlist?list=PLAYLIST_ID")
    End Sub

    Private Sub LicenzaDusoDeiSoftwareANITToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenzaDusoDeiSoftwareANITToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://software.example/licenza-software.pdf")
    End Sub

    ''' <summary>
    ''' The resize cursor shows only when the pointer is to the right of the tree inside the panel,
    ''' and holding the left button sets the panel width to the pointer's X plus 5, so X = 300 gives
    ''' 305.
    ''' </summary>
    Private Sub PnlLeft_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlLeft.MouseMove

        If e.X > TrvProg.Left + TrvProg.Width Then
            pnlLeft.Cursor = Cursors.SizeWE
        Else
            pnlLeft.Cursor = Cursors.Default
        End If
        TrvProg.Cursor = Cursors.Default
        If e.Button = Windows.Forms.MouseButtons.Left Then

            pnlLeft.Width = e.X + 5
        End If

    End Sub

    ''' <summary>
    ''' Both the ICARO and LETO menu items use this handler, and the clicked item's Tag, converted
    ''' to Boolean, chooses the file filter and is passed to ApriProgIcaro.
    ''' </summary>
    Private Async Sub FileICAROToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileICAROToolStripMenuItem.Click, FileLETOToolStripMenuItem.Click
        Dim ris As DialogResult
        If Prog.edif IsNot Nothing AndAlso Prog.edif.zone.Any Then
            ris = MessageBox.Show("Salvare il progetto corrente?", "Salva", MessageBoxButtons.YesNoCancel)
            If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If ris = Windows.Forms.DialogResult.Yes Then Await SalvaProgIcaro()
        End If
        Dim sFD As New OpenFileDialog
        Dim isLeto As Boolean = CType(CType(sender, ToolStripMenuItem).Tag, Boolean)
        If isLeto Then
            sFD.Filter = "File LETO (*.leto)|*.leto"
        Else
            sFD.Filter = "File ICARO (*.icaro)|*.icaro"
        End If

        ris = sFD.ShowDialog(Me)
        ' Cancelling the file dialog returns before sFile changes, so the current project and path
        ' stay as they were.
        If ris = Windows.Forms.DialogResult.Cancel Then Exit Sub

        sFile = sFD.FileName
        Await ApriProgIcaro(isLeto)
        PulisciForm()
        CaricaProg()
    End Sub

    Private Async Sub FrmMainIcaro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Tenta di chiudere eventuali form di login e splashscreen che fossero ancora aperte. 
        'Ad esempio, nei casi in cui si viene avvertiti della presenza di una rete non sicura, chiudendo le finestre di avvertimento.
        If FrmSplash IsNot Nothing Then FrmSplash.Close()
        If FrmPW IsNot Nothing Then FrmPW.Close()

        'Verifica se sono presenti aggiornamenti.
        Select Case AnitAttiv.VerificaAggiorn()(0)
            ' VerificaAggiorn is called once for each element read; an empty first element hides
            ' the link, and otherwise the first element is shown as the version and the second
            ' becomes the link target.
            Case ""
                lnkAggiorn.Visible = False
            Case Else
                lnkAggiorn.Text = String.Format("È disponibile la versione {0}. Scaricala adesso.", AnitAttiv.VerificaAggiorn()(0))
                lnkDl = AnitAttiv.VerificaAggiorn()(1)
                lnkAggiorn.Visible = True
        End Select
        Call IniClimaUte()

        ' With no command-line argument, loading ends here and the empty project created in New
        ' stays loaded.
        If Command() = "" Then Exit Sub
        sFile = Command().Replace("""", "")
        ' Quotes are removed from the argument, and a path ending in ".icaro" converts 0 to False
        ' (ICARO file), while any other ending converts 1 to True (LETO file).
        Await ApriProgIcaro(CType(If(sFile.EndsWith(".icaro"), 0, 1), Boolean))
        PulisciForm()
        CaricaProg()

    End Sub
End Class
