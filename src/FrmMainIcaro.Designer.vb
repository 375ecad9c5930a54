<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMainIcaro
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati climatici")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gestione zone")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elementi disperdenti")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Zone termiche")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Involucro", New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Calcola edificio")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Andamenti orari")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mappature annuali")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Comfort adattivo")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Firma energetica")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Analisi delle potenze")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fabbisogno energetico")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Risultati", New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12})
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati del progetto", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode5, TreeNode6, TreeNode13})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMainIcaro))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileICAROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileLETOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuidaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TutorialMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTempo = New System.Windows.Forms.Panel()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.lblStep = New System.Windows.Forms.Label()
        Me.prgSalva = New System.Windows.Forms.ProgressBar()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.lnkAggiorn = New System.Windows.Forms.LinkLabel()
        Me.lblAnit = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.TrvProg = New System.Windows.Forms.TreeView()
        Me.imgTree = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.pnlTempo.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1280, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.OpenMenuItem, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.ToolStripSeparator7, Me.EsciToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(65, 20)
        Me.FileMenu.Text = "Progetto"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.ShortcutKeyDisplayString = "(Ctrl+N)"
        Me.NewMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.NewMenuItem.Text = "Nuovo"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileICAROToolStripMenuItem, Me.FileLETOToolStripMenuItem})
        Me.OpenMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.ShortcutKeyDisplayString = ""
        Me.OpenMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.OpenMenuItem.Text = "Apri"
        '
        'FileICAROToolStripMenuItem
        '
        Me.FileICAROToolStripMenuItem.Name = "FileICAROToolStripMenuItem"
        Me.FileICAROToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FileICAROToolStripMenuItem.Tag = "False"
        Me.FileICAROToolStripMenuItem.Text = "File ICARO"
        '
        'FileLETOToolStripMenuItem
        '
        Me.FileLETOToolStripMenuItem.Name = "FileLETOToolStripMenuItem"
        Me.FileLETOToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FileLETOToolStripMenuItem.Tag = "True"
        Me.FileLETOToolStripMenuItem.Text = "File LETO"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.ShortcutKeyDisplayString = "(Ctrl+S)"
        Me.SaveMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.SaveMenuItem.Text = "Salva"
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveAsMenuItem.Name = "SaveAsMenuItem"
        Me.SaveAsMenuItem.ShortcutKeyDisplayString = "(Ctrl+Shift+S)"
        Me.SaveAsMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.SaveAsMenuItem.Text = "Salva con nome"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(235, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaMenuItem, Me.TutorialMenuItem, Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem, Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "?"
        '
        'GuidaMenuItem
        '
        Me.GuidaMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.GuidaMenuItem.Name = "GuidaMenuItem"
        Me.GuidaMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GuidaMenuItem.Text = "Manuale del software"
        '
        'TutorialMenuItem
        '
        Me.TutorialMenuItem.Name = "TutorialMenuItem"
        Me.TutorialMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TutorialMenuItem.Text = "Video tutorial"
        '
        'LicenzaDusoDeiSoftwareANITToolStripMenuItem
        '
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Name = "LicenzaDusoDeiSoftwareANITToolStripMenuItem"
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Text = "Licenza d'uso"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AboutMenuItem.Text = "Informazioni su..."
        '
        'pnlTempo
        '
        Me.pnlTempo.Controls.Add(Me.lblTempo)
        Me.pnlTempo.Controls.Add(Me.lblStep)
        Me.pnlTempo.Controls.Add(Me.prgSalva)
        Me.pnlTempo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTempo.Location = New System.Drawing.Point(219, 596)
        Me.pnlTempo.Name = "pnlTempo"
        Me.pnlTempo.Size = New System.Drawing.Size(1061, 35)
        Me.pnlTempo.TabIndex = 17
        Me.pnlTempo.Visible = False
        '
        'lblTempo
        '
        Me.lblTempo.AutoSize = True
        Me.lblTempo.Location = New System.Drawing.Point(460, 11)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(34, 13)
        Me.lblTempo.TabIndex = 6
        Me.lblTempo.Text = "00:00"
        '
        'lblStep
        '
        Me.lblStep.Location = New System.Drawing.Point(17, 11)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(124, 13)
        Me.lblStep.TabIndex = 5
        Me.lblStep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgSalva
        '
        Me.prgSalva.Location = New System.Drawing.Point(147, 8)
        Me.prgSalva.Maximum = 1000
        Me.prgSalva.Name = "prgSalva"
        Me.prgSalva.Size = New System.Drawing.Size(297, 19)
        Me.prgSalva.TabIndex = 4
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBottom.Controls.Add(Me.lnkAggiorn)
        Me.pnlBottom.Controls.Add(Me.lblAnit)
        Me.pnlBottom.Controls.Add(Me.Panel1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(219, 631)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1061, 70)
        Me.pnlBottom.TabIndex = 25
        '
        'lnkAggiorn
        '
        Me.lnkAggiorn.ActiveLinkColor = System.Drawing.Color.Black
        Me.lnkAggiorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiorn.LinkColor = System.Drawing.Color.Black
        Me.lnkAggiorn.Location = New System.Drawing.Point(730, 9)
        Me.lnkAggiorn.Name = "lnkAggiorn"
        Me.lnkAggiorn.Size = New System.Drawing.Size(324, 14)
        Me.lnkAggiorn.TabIndex = 33
        Me.lnkAggiorn.TabStop = True
        Me.lnkAggiorn.Text = "È disponibile la versione 1.0.0. Scaricala adesso."
        Me.lnkAggiorn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAggiorn.Visible = False
        Me.lnkAggiorn.VisitedLinkColor = System.Drawing.Color.Red
        '
        'lblAnit
        '
        Me.lblAnit.AutoSize = True
        Me.lblAnit.BackColor = System.Drawing.Color.Transparent
        Me.lblAnit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnit.ForeColor = System.Drawing.Color.Black
        Me.lblAnit.Location = New System.Drawing.Point(4, 7)
        Me.lblAnit.Name = "lblAnit"
        Me.lblAnit.Size = New System.Drawing.Size(99, 18)
        Me.lblAnit.TabIndex = 27
        Me.lblAnit.Text = "Icaro 1.0.0"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(0, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1071, 32)
        Me.Panel1.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(5, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(581, 18)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Simulazione dinamica oraria degli edifici secondo UNI EN ISO 52016-1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(901, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 26)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Sviluppato da ZendeLia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutti i diritti sono riservati"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Black
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLeft.Controls.Add(Me.TrvProg)
        Me.pnlLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 24)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(219, 677)
        Me.pnlLeft.TabIndex = 29
        '
        'TrvProg
        '
        Me.TrvProg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrvProg.Cursor = System.Windows.Forms.Cursors.Default
        Me.TrvProg.HideSelection = False
        Me.TrvProg.ImageIndex = 0
        Me.TrvProg.ImageList = Me.imgTree
        Me.TrvProg.Indent = 19
        Me.TrvProg.Location = New System.Drawing.Point(8, 10)
        Me.TrvProg.Name = "TrvProg"
        TreeNode1.Name = "ndClima"
        TreeNode1.Text = "Dati climatici"
        TreeNode2.Name = "ndZone"
        TreeNode2.Text = "Gestione zone"
        TreeNode3.Name = "ndDisp"
        TreeNode3.Text = "Elementi disperdenti"
        TreeNode4.Name = "ndZoneH"
        TreeNode4.Text = "Zone termiche"
        TreeNode5.Name = "ndInvolucro"
        TreeNode5.Text = "Involucro"
        TreeNode6.Name = "ndCalcEdif"
        TreeNode6.Text = "Calcola edificio"
        TreeNode7.Name = "ndOra"
        TreeNode7.Text = "Andamenti orari"
        TreeNode8.Name = "ndMappa"
        TreeNode8.Text = "Mappature annuali"
        TreeNode9.Name = "ndComfort"
        TreeNode9.Text = "Comfort adattivo"
        TreeNode10.Name = "ndFirma"
        TreeNode10.Text = "Firma energetica"
        TreeNode11.Name = "ndPhi"
        TreeNode11.Text = "Analisi delle potenze"
        TreeNode12.Name = "ndQmese"
        TreeNode12.Text = "Fabbisogno energetico"
        TreeNode13.Name = "ndRis"
        TreeNode13.Text = "Risultati"
        TreeNode14.Name = "ndProg"
        TreeNode14.Text = "Dati del progetto"
        Me.TrvProg.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode14})
        Me.TrvProg.SelectedImageIndex = 1
        Me.TrvProg.Size = New System.Drawing.Size(199, 631)
        Me.TrvProg.TabIndex = 10
        '
        'imgTree
        '
        Me.imgTree.ImageStream = CType(resources.GetObject("imgTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTree.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTree.Images.SetKeyName(0, "biancoGrigio.png")
        Me.imgTree.Images.SetKeyName(1, "viola.png")
        '
        'FrmMainIcaro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 701)
        Me.Controls.Add(Me.pnlTempo)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMainIcaro"
        Me.Text = "ICARO 1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.pnlTempo.ResumeLayout(False)
        Me.pnlTempo.PerformLayout()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlLeft.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuidaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblAnit As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlTempo As System.Windows.Forms.Panel
    Friend WithEvents lblTempo As System.Windows.Forms.Label
    Friend WithEvents lblStep As System.Windows.Forms.Label
    Friend WithEvents prgSalva As System.Windows.Forms.ProgressBar
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents TrvProg As System.Windows.Forms.TreeView
    Friend WithEvents lnkAggiorn As System.Windows.Forms.LinkLabel
    Friend WithEvents imgTree As System.Windows.Forms.ImageList
    Friend WithEvents TutorialMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenzaDusoDeiSoftwareANITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileICAROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileLETOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
