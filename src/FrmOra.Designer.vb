<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOra
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    'È possibile modificarla in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura esterna continua")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati climatici", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione orizzontale")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud-Est")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Est")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord-Est")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord-Ovest")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Ovest")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud-Ovest")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione diffusa")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati climatici", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Me.TabOra = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrpVisTemp = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFinTemp = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniTemp = New System.Windows.Forms.DateTimePicker()
        Me.rbtRiscTemp = New System.Windows.Forms.RadioButton()
        Me.rbtEstateTemp = New System.Windows.Forms.RadioButton()
        Me.rbtUteTemp = New System.Windows.Forms.RadioButton()
        Me.rbtAnnoTemp = New System.Windows.Forms.RadioButton()
        Me.TrvRisTemp = New System.Windows.Forms.TreeView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTmax = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTmin = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ChrTemp = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GrpVisPhi = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtpFinPhi = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniPhi = New System.Windows.Forms.DateTimePicker()
        Me.rbtRiscPhi = New System.Windows.Forms.RadioButton()
        Me.rbtEstatePhi = New System.Windows.Forms.RadioButton()
        Me.rbtUtePhi = New System.Windows.Forms.RadioButton()
        Me.rbtAnnoPhi = New System.Windows.Forms.RadioButton()
        Me.TrvRisPhi = New System.Windows.Forms.TreeView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPhiMax = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtPhiMin = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ChrPhi = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtRadMax = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtRadMin = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ChrRad = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DtpFinRad = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniRad = New System.Windows.Forms.DateTimePicker()
        Me.rbtAnnoRad = New System.Windows.Forms.RadioButton()
        Me.rbtRiscRad = New System.Windows.Forms.RadioButton()
        Me.rbtEstateRad = New System.Windows.Forms.RadioButton()
        Me.rbtUteRad = New System.Windows.Forms.RadioButton()
        Me.TrvRisRad = New System.Windows.Forms.TreeView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabOra.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrpVisTemp.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ChrTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GrpVisPhi.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ChrPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabOra
        '
        Me.TabOra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabOra.Controls.Add(Me.TabPage1)
        Me.TabOra.Controls.Add(Me.TabPage2)
        Me.TabOra.Controls.Add(Me.TabPage3)
        Me.TabOra.Controls.Add(Me.TabPage4)
        Me.TabOra.Location = New System.Drawing.Point(12, 12)
        Me.TabOra.Name = "TabOra"
        Me.TabOra.SelectedIndex = 0
        Me.TabOra.Size = New System.Drawing.Size(1109, 678)
        Me.TabOra.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GrpVisTemp)
        Me.TabPage1.Controls.Add(Me.TrvRisTemp)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.ChrTemp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1101, 652)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Temperature"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GrpVisTemp
        '
        Me.GrpVisTemp.Controls.Add(Me.GroupBox4)
        Me.GrpVisTemp.Location = New System.Drawing.Point(252, 6)
        Me.GrpVisTemp.Name = "GrpVisTemp"
        Me.GrpVisTemp.Size = New System.Drawing.Size(493, 128)
        Me.GrpVisTemp.TabIndex = 121
        Me.GrpVisTemp.TabStop = False
        Me.GrpVisTemp.Text = "Estremi asse X"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.pnlDate)
        Me.GroupBox4.Controls.Add(Me.rbtRiscTemp)
        Me.GroupBox4.Controls.Add(Me.rbtEstateTemp)
        Me.GroupBox4.Controls.Add(Me.rbtUteTemp)
        Me.GroupBox4.Controls.Add(Me.rbtAnnoTemp)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(462, 98)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Periodo"
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.Label6)
        Me.pnlDate.Controls.Add(Me.Label5)
        Me.pnlDate.Controls.Add(Me.DtpFinTemp)
        Me.pnlDate.Controls.Add(Me.DtpIniTemp)
        Me.pnlDate.Location = New System.Drawing.Point(272, 16)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(171, 60)
        Me.pnlDate.TabIndex = 40
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "al"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "dal"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpFinTemp
        '
        Me.DtpFinTemp.CustomFormat = "dd MMMM"
        Me.DtpFinTemp.Enabled = False
        Me.DtpFinTemp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFinTemp.Location = New System.Drawing.Point(45, 29)
        Me.DtpFinTemp.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFinTemp.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpFinTemp.Name = "DtpFinTemp"
        Me.DtpFinTemp.Size = New System.Drawing.Size(102, 20)
        Me.DtpFinTemp.TabIndex = 32
        Me.DtpFinTemp.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIniTemp
        '
        Me.DtpIniTemp.CustomFormat = "dd MMMM"
        Me.DtpIniTemp.Enabled = False
        Me.DtpIniTemp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIniTemp.Location = New System.Drawing.Point(45, 3)
        Me.DtpIniTemp.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIniTemp.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpIniTemp.Name = "DtpIniTemp"
        Me.DtpIniTemp.Size = New System.Drawing.Size(102, 20)
        Me.DtpIniTemp.TabIndex = 31
        Me.DtpIniTemp.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'rbtRiscTemp
        '
        Me.rbtRiscTemp.AutoSize = True
        Me.rbtRiscTemp.Location = New System.Drawing.Point(14, 68)
        Me.rbtRiscTemp.Name = "rbtRiscTemp"
        Me.rbtRiscTemp.Size = New System.Drawing.Size(140, 17)
        Me.rbtRiscTemp.TabIndex = 2
        Me.rbtRiscTemp.Text = "Periodo di riscaldamento"
        Me.rbtRiscTemp.UseVisualStyleBackColor = True
        '
        'rbtEstateTemp
        '
        Me.rbtEstateTemp.AutoSize = True
        Me.rbtEstateTemp.Location = New System.Drawing.Point(14, 45)
        Me.rbtEstateTemp.Name = "rbtEstateTemp"
        Me.rbtEstateTemp.Size = New System.Drawing.Size(55, 17)
        Me.rbtEstateTemp.TabIndex = 1
        Me.rbtEstateTemp.Text = "Estate"
        Me.rbtEstateTemp.UseVisualStyleBackColor = True
        '
        'rbtUteTemp
        '
        Me.rbtUteTemp.AutoSize = True
        Me.rbtUteTemp.Location = New System.Drawing.Point(183, 22)
        Me.rbtUteTemp.Name = "rbtUteTemp"
        Me.rbtUteTemp.Size = New System.Drawing.Size(83, 17)
        Me.rbtUteTemp.TabIndex = 3
        Me.rbtUteTemp.Text = "Scelta libera"
        Me.rbtUteTemp.UseVisualStyleBackColor = True
        '
        'rbtAnnoTemp
        '
        Me.rbtAnnoTemp.AutoSize = True
        Me.rbtAnnoTemp.Checked = True
        Me.rbtAnnoTemp.Location = New System.Drawing.Point(14, 22)
        Me.rbtAnnoTemp.Name = "rbtAnnoTemp"
        Me.rbtAnnoTemp.Size = New System.Drawing.Size(79, 17)
        Me.rbtAnnoTemp.TabIndex = 0
        Me.rbtAnnoTemp.TabStop = True
        Me.rbtAnnoTemp.Text = "Anno intero"
        Me.rbtAnnoTemp.UseVisualStyleBackColor = True
        '
        'TrvRisTemp
        '
        Me.TrvRisTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrvRisTemp.CheckBoxes = True
        Me.TrvRisTemp.Location = New System.Drawing.Point(6, 6)
        Me.TrvRisTemp.Name = "TrvRisTemp"
        TreeNode1.Name = "ndTemp"
        TreeNode1.Text = "Temperatura"
        TreeNode2.Name = "ndTeRm"
        TreeNode2.Text = "Temperatura esterna continua"
        TreeNode3.Name = "ndClima"
        TreeNode3.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode3.Text = "Dati climatici"
        Me.TrvRisTemp.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3})
        Me.TrvRisTemp.Size = New System.Drawing.Size(240, 640)
        Me.TrvRisTemp.TabIndex = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtTmax)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtTmin)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(252, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(493, 58)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estremi asse Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(192, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "°C"
        '
        'TxtTmax
        '
        Me.TxtTmax.Location = New System.Drawing.Point(386, 22)
        Me.TxtTmax.Name = "TxtTmax"
        Me.TxtTmax.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmax.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(442, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "°C"
        '
        'TxtTmin
        '
        Me.TxtTmin.Location = New System.Drawing.Point(136, 22)
        Me.TxtTmin.Name = "TxtTmin"
        Me.TxtTmin.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmin.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(270, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Temperatura massima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Temperatura minima"
        '
        'ChrTemp
        '
        Me.ChrTemp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrTemp.Location = New System.Drawing.Point(252, 204)
        Me.ChrTemp.Name = "ChrTemp"
        Me.ChrTemp.Size = New System.Drawing.Size(843, 442)
        Me.ChrTemp.TabIndex = 60
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GrpVisPhi)
        Me.TabPage2.Controls.Add(Me.TrvRisPhi)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.ChrPhi)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1101, 652)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Carichi"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GrpVisPhi
        '
        Me.GrpVisPhi.Controls.Add(Me.GroupBox3)
        Me.GrpVisPhi.Location = New System.Drawing.Point(252, 6)
        Me.GrpVisPhi.Name = "GrpVisPhi"
        Me.GrpVisPhi.Size = New System.Drawing.Size(493, 128)
        Me.GrpVisPhi.TabIndex = 122
        Me.GrpVisPhi.TabStop = False
        Me.GrpVisPhi.Text = "Estremi asse X"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.rbtRiscPhi)
        Me.GroupBox3.Controls.Add(Me.rbtEstatePhi)
        Me.GroupBox3.Controls.Add(Me.rbtUtePhi)
        Me.GroupBox3.Controls.Add(Me.rbtAnnoPhi)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(462, 98)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Periodo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.DtpFinPhi)
        Me.Panel1.Controls.Add(Me.DtpIniPhi)
        Me.Panel1.Location = New System.Drawing.Point(272, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(165, 57)
        Me.Panel1.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "al"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "dal"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpFinPhi
        '
        Me.DtpFinPhi.CustomFormat = "dd MMMM"
        Me.DtpFinPhi.Enabled = False
        Me.DtpFinPhi.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFinPhi.Location = New System.Drawing.Point(45, 29)
        Me.DtpFinPhi.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFinPhi.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpFinPhi.Name = "DtpFinPhi"
        Me.DtpFinPhi.Size = New System.Drawing.Size(102, 20)
        Me.DtpFinPhi.TabIndex = 32
        Me.DtpFinPhi.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIniPhi
        '
        Me.DtpIniPhi.CustomFormat = "dd MMMM"
        Me.DtpIniPhi.Enabled = False
        Me.DtpIniPhi.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIniPhi.Location = New System.Drawing.Point(45, 3)
        Me.DtpIniPhi.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIniPhi.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpIniPhi.Name = "DtpIniPhi"
        Me.DtpIniPhi.Size = New System.Drawing.Size(102, 20)
        Me.DtpIniPhi.TabIndex = 31
        Me.DtpIniPhi.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'rbtRiscPhi
        '
        Me.rbtRiscPhi.AutoSize = True
        Me.rbtRiscPhi.Location = New System.Drawing.Point(14, 68)
        Me.rbtRiscPhi.Name = "rbtRiscPhi"
        Me.rbtRiscPhi.Size = New System.Drawing.Size(140, 17)
        Me.rbtRiscPhi.TabIndex = 2
        Me.rbtRiscPhi.Text = "Periodo di riscaldamento"
        Me.rbtRiscPhi.UseVisualStyleBackColor = True
        '
        'rbtEstatePhi
        '
        Me.rbtEstatePhi.AutoSize = True
        Me.rbtEstatePhi.Location = New System.Drawing.Point(14, 45)
        Me.rbtEstatePhi.Name = "rbtEstatePhi"
        Me.rbtEstatePhi.Size = New System.Drawing.Size(55, 17)
        Me.rbtEstatePhi.TabIndex = 1
        Me.rbtEstatePhi.Text = "Estate"
        Me.rbtEstatePhi.UseVisualStyleBackColor = True
        '
        'rbtUtePhi
        '
        Me.rbtUtePhi.AutoSize = True
        Me.rbtUtePhi.Location = New System.Drawing.Point(183, 22)
        Me.rbtUtePhi.Name = "rbtUtePhi"
        Me.rbtUtePhi.Size = New System.Drawing.Size(83, 17)
        Me.rbtUtePhi.TabIndex = 3
        Me.rbtUtePhi.Text = "Scelta libera"
        Me.rbtUtePhi.UseVisualStyleBackColor = True
        '
        'rbtAnnoPhi
        '
        Me.rbtAnnoPhi.AutoSize = True
        Me.rbtAnnoPhi.Checked = True
        Me.rbtAnnoPhi.Location = New System.Drawing.Point(14, 22)
        Me.rbtAnnoPhi.Name = "rbtAnnoPhi"
        Me.rbtAnnoPhi.Size = New System.Drawing.Size(79, 17)
        Me.rbtAnnoPhi.TabIndex = 0
        Me.rbtAnnoPhi.TabStop = True
        Me.rbtAnnoPhi.Text = "Anno intero"
        Me.rbtAnnoPhi.UseVisualStyleBackColor = True
        '
        'TrvRisPhi
        '
        Me.TrvRisPhi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrvRisPhi.CheckBoxes = True
        Me.TrvRisPhi.Location = New System.Drawing.Point(6, 6)
        Me.TrvRisPhi.Name = "TrvRisPhi"
        Me.TrvRisPhi.Size = New System.Drawing.Size(240, 640)
        Me.TrvRisPhi.TabIndex = 58
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TxtPhiMax)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtPhiMin)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(252, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 58)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Estremi asse Y"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(162, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "W"
        '
        'TxtPhiMax
        '
        Me.TxtPhiMax.Location = New System.Drawing.Point(386, 22)
        Me.TxtPhiMax.Name = "TxtPhiMax"
        Me.TxtPhiMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMax.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(442, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "W"
        '
        'TxtPhiMin
        '
        Me.TxtPhiMin.Location = New System.Drawing.Point(106, 21)
        Me.TxtPhiMin.Name = "TxtPhiMin"
        Me.TxtPhiMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMin.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(300, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Carico massimo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(28, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Carico minimo"
        '
        'ChrPhi
        '
        Me.ChrPhi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrPhi.Location = New System.Drawing.Point(252, 204)
        Me.ChrPhi.Name = "ChrPhi"
        Me.ChrPhi.Size = New System.Drawing.Size(843, 442)
        Me.ChrPhi.TabIndex = 59
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.ChrRad)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.TrvRisRad)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1101, 652)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Radiazione"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.TxtRadMax)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.TxtRadMin)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Location = New System.Drawing.Point(252, 140)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(493, 58)
        Me.GroupBox7.TabIndex = 125
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Estremi asse Y"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(185, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "W/m²"
        '
        'TxtRadMax
        '
        Me.TxtRadMax.Location = New System.Drawing.Point(379, 22)
        Me.TxtRadMax.Name = "TxtRadMax"
        Me.TxtRadMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtRadMax.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(435, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "W/m²"
        '
        'TxtRadMin
        '
        Me.TxtRadMin.Location = New System.Drawing.Point(129, 21)
        Me.TxtRadMin.Name = "TxtRadMin"
        Me.TxtRadMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtRadMin.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(270, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Radiazione massima"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(28, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Radiazione minima"
        '
        'ChrRad
        '
        Me.ChrRad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrRad.Location = New System.Drawing.Point(252, 204)
        Me.ChrRad.Name = "ChrRad"
        Me.ChrRad.Size = New System.Drawing.Size(843, 378)
        Me.ChrRad.TabIndex = 124
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Location = New System.Drawing.Point(252, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(493, 128)
        Me.GroupBox6.TabIndex = 123
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Estremi asse X"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.rbtAnnoRad)
        Me.GroupBox5.Controls.Add(Me.rbtRiscRad)
        Me.GroupBox5.Controls.Add(Me.rbtEstateRad)
        Me.GroupBox5.Controls.Add(Me.rbtUteRad)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(462, 98)
        Me.GroupBox5.TabIndex = 56
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Periodo"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.DtpFinRad)
        Me.Panel2.Controls.Add(Me.DtpIniRad)
        Me.Panel2.Location = New System.Drawing.Point(272, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(171, 59)
        Me.Panel2.TabIndex = 40
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "al"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(18, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "dal"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpFinRad
        '
        Me.DtpFinRad.CustomFormat = "dd MMMM"
        Me.DtpFinRad.Enabled = False
        Me.DtpFinRad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFinRad.Location = New System.Drawing.Point(45, 29)
        Me.DtpFinRad.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFinRad.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpFinRad.Name = "DtpFinRad"
        Me.DtpFinRad.Size = New System.Drawing.Size(102, 20)
        Me.DtpFinRad.TabIndex = 32
        Me.DtpFinRad.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIniRad
        '
        Me.DtpIniRad.CustomFormat = "dd MMMM"
        Me.DtpIniRad.Enabled = False
        Me.DtpIniRad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIniRad.Location = New System.Drawing.Point(45, 3)
        Me.DtpIniRad.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIniRad.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpIniRad.Name = "DtpIniRad"
        Me.DtpIniRad.Size = New System.Drawing.Size(102, 20)
        Me.DtpIniRad.TabIndex = 31
        Me.DtpIniRad.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'rbtAnnoRad
        '
        Me.rbtAnnoRad.AutoSize = True
        Me.rbtAnnoRad.Checked = True
        Me.rbtAnnoRad.Location = New System.Drawing.Point(14, 22)
        Me.rbtAnnoRad.Name = "rbtAnnoRad"
        Me.rbtAnnoRad.Size = New System.Drawing.Size(79, 17)
        Me.rbtAnnoRad.TabIndex = 0
        Me.rbtAnnoRad.TabStop = True
        Me.rbtAnnoRad.Text = "Anno intero"
        Me.rbtAnnoRad.UseVisualStyleBackColor = True
        '
        'rbtRiscRad
        '
        Me.rbtRiscRad.AutoSize = True
        Me.rbtRiscRad.Location = New System.Drawing.Point(14, 68)
        Me.rbtRiscRad.Name = "rbtRiscRad"
        Me.rbtRiscRad.Size = New System.Drawing.Size(140, 17)
        Me.rbtRiscRad.TabIndex = 2
        Me.rbtRiscRad.TabStop = True
        Me.rbtRiscRad.Text = "Periodo di riscaldamento"
        Me.rbtRiscRad.UseVisualStyleBackColor = True
        '
        'rbtEstateRad
        '
        Me.rbtEstateRad.AutoSize = True
        Me.rbtEstateRad.Location = New System.Drawing.Point(14, 45)
        Me.rbtEstateRad.Name = "rbtEstateRad"
        Me.rbtEstateRad.Size = New System.Drawing.Size(55, 17)
        Me.rbtEstateRad.TabIndex = 1
        Me.rbtEstateRad.TabStop = True
        Me.rbtEstateRad.Text = "Estate"
        Me.rbtEstateRad.UseVisualStyleBackColor = True
        '
        'rbtUteRad
        '
        Me.rbtUteRad.AutoSize = True
        Me.rbtUteRad.Location = New System.Drawing.Point(183, 22)
        Me.rbtUteRad.Name = "rbtUteRad"
        Me.rbtUteRad.Size = New System.Drawing.Size(83, 17)
        Me.rbtUteRad.TabIndex = 3
        Me.rbtUteRad.Text = "Scelta libera"
        Me.rbtUteRad.UseVisualStyleBackColor = True
        '
        'TrvRisRad
        '
        Me.TrvRisRad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrvRisRad.CheckBoxes = True
        Me.TrvRisRad.Location = New System.Drawing.Point(6, 6)
        Me.TrvRisRad.Name = "TrvRisRad"
        TreeNode4.Name = "ndRadH"
        TreeNode4.Text = "Radiazione orizzontale"
        TreeNode5.Name = "ndRadS"
        TreeNode5.Text = "Radiazione Sud"
        TreeNode6.Name = "ndRadSE"
        TreeNode6.Text = "Radiazione Sud-Est"
        TreeNode7.Name = "ndRadE"
        TreeNode7.Text = "Radiazione Est"
        TreeNode8.Name = "ndRadNE"
        TreeNode8.Text = "Radiazione Nord-Est"
        TreeNode9.Name = "ndRadN"
        TreeNode9.Text = "Radiazione Nord"
        TreeNode10.Name = "ndRadNO"
        TreeNode10.Text = "Radiazione Nord-Ovest"
        TreeNode11.Name = "ndRadO"
        TreeNode11.Text = "Radiazione Ovest"
        TreeNode12.Name = "ndRadSO"
        TreeNode12.Text = "Radiazione Sud-Ovest"
        TreeNode13.Name = "ndRad"
        TreeNode13.Text = "Radiazione diffusa"
        TreeNode14.Name = "ndClima"
        TreeNode14.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode14.Text = "Dati climatici"
        Me.TrvRisRad.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode14})
        Me.TrvRisRad.Size = New System.Drawing.Size(240, 640)
        Me.TrvRisRad.TabIndex = 55
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1101, 652)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Esporta"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'FrmOra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1133, 702)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabOra)
        Me.Name = "FrmOra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Andamenti orari"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabOra.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GrpVisTemp.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ChrTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GrpVisPhi.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ChrPhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabOra As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtTmin As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtTmax As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtPhiMax As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtPhiMin As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TrvRisTemp As TreeView
    Friend WithEvents ChrTemp As DataVisualization.Charting.Chart
    Friend WithEvents TrvRisPhi As TreeView
    Friend WithEvents ChrPhi As DataVisualization.Charting.Chart
    Friend WithEvents GrpVisTemp As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents pnlDate As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DtpFinTemp As DateTimePicker
    Friend WithEvents DtpIniTemp As DateTimePicker
    Friend WithEvents rbtAnnoTemp As RadioButton
    Friend WithEvents rbtRiscTemp As RadioButton
    Friend WithEvents rbtEstateTemp As RadioButton
    Friend WithEvents rbtUteTemp As RadioButton
    Friend WithEvents GrpVisPhi As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents DtpFinPhi As DateTimePicker
    Friend WithEvents DtpIniPhi As DateTimePicker
    Friend WithEvents rbtAnnoPhi As RadioButton
    Friend WithEvents rbtRiscPhi As RadioButton
    Friend WithEvents rbtEstatePhi As RadioButton
    Friend WithEvents rbtUtePhi As RadioButton
    Friend WithEvents TtpGrafico As ToolTip
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TrvRisRad As TreeView
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents DtpFinRad As DateTimePicker
    Friend WithEvents DtpIniRad As DateTimePicker
    Friend WithEvents rbtAnnoRad As RadioButton
    Friend WithEvents rbtRiscRad As RadioButton
    Friend WithEvents rbtEstateRad As RadioButton
    Friend WithEvents rbtUteRad As RadioButton
    Friend WithEvents ChrRad As DataVisualization.Charting.Chart
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtRadMax As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtRadMin As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TabPage4 As TabPage
End Class
