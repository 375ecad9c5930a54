<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGrafici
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TbpCom = New System.Windows.Forms.TabPage()
        Me.GrdComfort = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CboCat = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtTmaxCom = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtTminCom = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PicComfort = New System.Windows.Forms.PictureBox()
        Me.TbpFirma = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPhiMax = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtPhiMin = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PicFirma = New System.Windows.Forms.PictureBox()
        Me.TbpFreq = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NrSuddiv = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PicFreq = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PicQmeseH = New System.Windows.Forms.PictureBox()
        Me.PnlLegQ = New System.Windows.Forms.Panel()
        Me.LblNdH = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblNdC = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PicQmeseC = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PicQmese = New System.Windows.Forms.PictureBox()
        Me.GrpVis = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.TrvZone = New System.Windows.Forms.TreeView()
        Me.LblDelC = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LblDelH = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LblRigaC = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LblRigaH = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TbpCom.SuspendLayout()
        CType(Me.GrdComfort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PicComfort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFirma.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFreq.SuspendLayout()
        CType(Me.NrSuddiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PicQmeseH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLegQ.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PicQmeseC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PicQmese, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpVis.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TbpCom)
        Me.TabControl1.Controls.Add(Me.TbpFirma)
        Me.TabControl1.Controls.Add(Me.TbpFreq)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 109)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1025, 660)
        Me.TabControl1.TabIndex = 54
        '
        'TbpCom
        '
        Me.TbpCom.Controls.Add(Me.GrdComfort)
        Me.TbpCom.Controls.Add(Me.Label16)
        Me.TbpCom.Controls.Add(Me.CboCat)
        Me.TbpCom.Controls.Add(Me.GroupBox3)
        Me.TbpCom.Controls.Add(Me.PicComfort)
        Me.TbpCom.Location = New System.Drawing.Point(4, 22)
        Me.TbpCom.Name = "TbpCom"
        Me.TbpCom.Size = New System.Drawing.Size(1017, 634)
        Me.TbpCom.TabIndex = 2
        Me.TbpCom.Text = "Comfort"
        Me.TbpCom.UseVisualStyleBackColor = True
        '
        'GrdComfort
        '
        Me.GrdComfort.AllowUserToAddRows = False
        Me.GrdComfort.AllowUserToDeleteRows = False
        Me.GrdComfort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdComfort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdComfort.ColumnHeadersHeight = 50
        Me.GrdComfort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdComfort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.GrdComfort.Location = New System.Drawing.Point(147, 10)
        Me.GrdComfort.Name = "GrdComfort"
        Me.GrdComfort.ReadOnly = True
        Me.GrdComfort.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdComfort.Size = New System.Drawing.Size(863, 149)
        Me.GrdComfort.TabIndex = 58
        '
        'Column2
        '
        Me.Column2.HeaderText = "Ore comfort"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Ore discomfort - freddo"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "Distanza media dalla zona di comfort - freddo [°C]"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ore discomfort - caldo"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 120
        '
        'Column6
        '
        Me.Column6.HeaderText = "Distanza media dalla zona di comfort - caldo [°C]"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 120
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(101, 13)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "Categoria di comfort"
        '
        'CboCat
        '
        Me.CboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCat.FormattingEnabled = True
        Me.CboCat.Items.AddRange(New Object() {"I", "II", "III"})
        Me.CboCat.Location = New System.Drawing.Point(43, 133)
        Me.CboCat.Name = "CboCat"
        Me.CboCat.Size = New System.Drawing.Size(50, 21)
        Me.CboCat.TabIndex = 56
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TxtTmaxCom)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TxtTminCom)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(135, 108)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Estremi asse Y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(93, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "°C"
        '
        'TxtTmaxCom
        '
        Me.TxtTmaxCom.Location = New System.Drawing.Point(37, 78)
        Me.TxtTmaxCom.Name = "TxtTmaxCom"
        Me.TxtTmaxCom.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmaxCom.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(93, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "°C"
        '
        'TxtTminCom
        '
        Me.TxtTminCom.Location = New System.Drawing.Point(37, 39)
        Me.TxtTminCom.Name = "TxtTminCom"
        Me.TxtTminCom.Size = New System.Drawing.Size(50, 20)
        Me.TxtTminCom.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Temperatura massima"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Temperatura minima"
        '
        'PicComfort
        '
        Me.PicComfort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicComfort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicComfort.Location = New System.Drawing.Point(6, 165)
        Me.PicComfort.Name = "PicComfort"
        Me.PicComfort.Size = New System.Drawing.Size(1005, 466)
        Me.PicComfort.TabIndex = 52
        Me.PicComfort.TabStop = False
        '
        'TbpFirma
        '
        Me.TbpFirma.Controls.Add(Me.GroupBox1)
        Me.TbpFirma.Controls.Add(Me.PicFirma)
        Me.TbpFirma.Location = New System.Drawing.Point(4, 22)
        Me.TbpFirma.Name = "TbpFirma"
        Me.TbpFirma.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFirma.Size = New System.Drawing.Size(1017, 634)
        Me.TbpFirma.TabIndex = 3
        Me.TbpFirma.Text = "Firma energetica"
        Me.TbpFirma.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtPhiMax)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtPhiMin)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(387, 53)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estremi asse Y"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(157, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "kW"
        '
        'TxtPhiMax
        '
        Me.TxtPhiMax.Location = New System.Drawing.Point(293, 19)
        Me.TxtPhiMax.Name = "TxtPhiMax"
        Me.TxtPhiMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMax.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(349, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "kW"
        '
        'TxtPhiMin
        '
        Me.TxtPhiMin.Location = New System.Drawing.Point(101, 19)
        Me.TxtPhiMin.Name = "TxtPhiMin"
        Me.TxtPhiMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMin.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(198, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Potenza massima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Potenza minima"
        '
        'PicFirma
        '
        Me.PicFirma.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicFirma.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicFirma.Location = New System.Drawing.Point(6, 63)
        Me.PicFirma.Name = "PicFirma"
        Me.PicFirma.Size = New System.Drawing.Size(1005, 565)
        Me.PicFirma.TabIndex = 54
        Me.PicFirma.TabStop = False
        '
        'TbpFreq
        '
        Me.TbpFreq.Controls.Add(Me.Label9)
        Me.TbpFreq.Controls.Add(Me.Label10)
        Me.TbpFreq.Controls.Add(Me.NrSuddiv)
        Me.TbpFreq.Controls.Add(Me.Label7)
        Me.TbpFreq.Controls.Add(Me.PicFreq)
        Me.TbpFreq.Location = New System.Drawing.Point(4, 22)
        Me.TbpFreq.Name = "TbpFreq"
        Me.TbpFreq.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFreq.Size = New System.Drawing.Size(1017, 634)
        Me.TbpFreq.TabIndex = 4
        Me.TbpFreq.Text = "Uso della potenza disponibile"
        Me.TbpFreq.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(639, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 30)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Raffrescamento"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Red
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(543, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 30)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Riscaldamento"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NrSuddiv
        '
        Me.NrSuddiv.Location = New System.Drawing.Point(137, 26)
        Me.NrSuddiv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NrSuddiv.Name = "NrSuddiv"
        Me.NrSuddiv.Size = New System.Drawing.Size(50, 20)
        Me.NrSuddiv.TabIndex = 58
        Me.NrSuddiv.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Numero suddivisioni"
        '
        'PicFreq
        '
        Me.PicFreq.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicFreq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicFreq.Location = New System.Drawing.Point(6, 64)
        Me.PicFreq.Name = "PicFreq"
        Me.PicFreq.Size = New System.Drawing.Size(1005, 564)
        Me.PicFreq.TabIndex = 56
        Me.PicFreq.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PicQmeseH)
        Me.TabPage1.Controls.Add(Me.PnlLegQ)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1017, 634)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Risultati mensili - Riscaldamento"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PicQmeseH
        '
        Me.PicQmeseH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicQmeseH.Location = New System.Drawing.Point(8, 73)
        Me.PicQmeseH.Name = "PicQmeseH"
        Me.PicQmeseH.Size = New System.Drawing.Size(1006, 558)
        Me.PicQmeseH.TabIndex = 3
        Me.PicQmeseH.TabStop = False
        '
        'PnlLegQ
        '
        Me.PnlLegQ.Controls.Add(Me.LblDelH)
        Me.PnlLegQ.Controls.Add(Me.Label33)
        Me.PnlLegQ.Controls.Add(Me.LblNdH)
        Me.PnlLegQ.Controls.Add(Me.Label15)
        Me.PnlLegQ.Controls.Add(Me.Label17)
        Me.PnlLegQ.Controls.Add(Me.Label18)
        Me.PnlLegQ.Controls.Add(Me.Label19)
        Me.PnlLegQ.Controls.Add(Me.Label20)
        Me.PnlLegQ.Location = New System.Drawing.Point(6, 6)
        Me.PnlLegQ.Name = "PnlLegQ"
        Me.PnlLegQ.Size = New System.Drawing.Size(774, 61)
        Me.PnlLegQ.TabIndex = 4
        '
        'LblNdH
        '
        Me.LblNdH.BackColor = System.Drawing.Color.Gray
        Me.LblNdH.Location = New System.Drawing.Point(358, 15)
        Me.LblNdH.Name = "LblNdH"
        Me.LblNdH.Size = New System.Drawing.Size(246, 2)
        Me.LblNdH.TabIndex = 63
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(609, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "Fabbisogno di energia"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Blue
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(14, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 45)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Dispersioni e apporti solari su opaco"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Red
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(263, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 45)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Apporti interni"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Cyan
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(97, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 45)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Dispersioni per ventilazione"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Yellow
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(181, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(78, 45)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Apporti solari attraverso trasparenti"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.PicQmeseC)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1017, 634)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "Risultati mensili - Raffrescamento"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblDelC)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.LblNdC)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(841, 61)
        Me.Panel1.TabIndex = 6
        '
        'LblNdC
        '
        Me.LblNdC.BackColor = System.Drawing.Color.Gray
        Me.LblNdC.Location = New System.Drawing.Point(358, 15)
        Me.LblNdC.Name = "LblNdC"
        Me.LblNdC.Size = New System.Drawing.Size(246, 2)
        Me.LblNdC.TabIndex = 63
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(609, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(111, 13)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "Fabbisogno di energia"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Blue
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(14, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 45)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "Dispersioni e apporti solari su opaco"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Red
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(263, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 45)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Apporti interni"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Cyan
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(97, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 45)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Dispersioni per ventilazione"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Yellow
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(180, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 45)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "Apporti solari attraverso trasparenti"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicQmeseC
        '
        Me.PicQmeseC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicQmeseC.Location = New System.Drawing.Point(8, 73)
        Me.PicQmeseC.Name = "PicQmeseC"
        Me.PicQmeseC.Size = New System.Drawing.Size(1006, 555)
        Me.PicQmeseC.TabIndex = 5
        Me.PicQmeseC.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.PicQmese)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1017, 634)
        Me.TabPage3.TabIndex = 7
        Me.TabPage3.Text = "Risultati mensili - Totale"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblRigaC)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.LblRigaH)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 61)
        Me.Panel2.TabIndex = 6
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Blue
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(14, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 45)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Dispersioni e apporti solari su opaco"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Red
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(263, 9)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(78, 45)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "Apporti interni"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Cyan
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(97, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(78, 45)
        Me.Label30.TabIndex = 59
        Me.Label30.Text = "Dispersioni per ventilazione"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Yellow
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(180, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 45)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Apporti solari attraverso trasparenti"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicQmese
        '
        Me.PicQmese.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicQmese.Location = New System.Drawing.Point(8, 73)
        Me.PicQmese.Name = "PicQmese"
        Me.PicQmese.Size = New System.Drawing.Size(1003, 555)
        Me.PicQmese.TabIndex = 5
        Me.PicQmese.TabStop = False
        '
        'GrpVis
        '
        Me.GrpVis.Controls.Add(Me.Label6)
        Me.GrpVis.Controls.Add(Me.Label5)
        Me.GrpVis.Controls.Add(Me.DtpFin)
        Me.GrpVis.Controls.Add(Me.DtpIni)
        Me.GrpVis.Location = New System.Drawing.Point(12, 12)
        Me.GrpVis.Name = "GrpVis"
        Me.GrpVis.Size = New System.Drawing.Size(281, 91)
        Me.GrpVis.TabIndex = 55
        Me.GrpVis.TabStop = False
        Me.GrpVis.Text = "Visualizza"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "a"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "da"
        '
        'DtpFin
        '
        Me.DtpFin.Location = New System.Drawing.Point(47, 59)
        Me.DtpFin.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFin.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(200, 20)
        Me.DtpFin.TabIndex = 32
        Me.DtpFin.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIni
        '
        Me.DtpIni.Location = New System.Drawing.Point(47, 24)
        Me.DtpIni.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIni.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpIni.Name = "DtpIni"
        Me.DtpIni.Size = New System.Drawing.Size(200, 20)
        Me.DtpIni.TabIndex = 31
        Me.DtpIni.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'TrvZone
        '
        Me.TrvZone.CheckBoxes = True
        Me.TrvZone.Location = New System.Drawing.Point(779, 17)
        Me.TrvZone.Name = "TrvZone"
        Me.TrvZone.Size = New System.Drawing.Size(205, 108)
        Me.TrvZone.TabIndex = 57
        '
        'LblDelC
        '
        Me.LblDelC.BackColor = System.Drawing.Color.Black
        Me.LblDelC.Location = New System.Drawing.Point(357, 46)
        Me.LblDelC.Name = "LblDelC"
        Me.LblDelC.Size = New System.Drawing.Size(246, 2)
        Me.LblDelC.TabIndex = 65
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(609, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 13)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Energia fornita"
        '
        'LblDelH
        '
        Me.LblDelH.BackColor = System.Drawing.Color.Black
        Me.LblDelH.Location = New System.Drawing.Point(358, 46)
        Me.LblDelH.Name = "LblDelH"
        Me.LblDelH.Size = New System.Drawing.Size(246, 2)
        Me.LblDelH.TabIndex = 65
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(609, 41)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "Energia fornita"
        '
        'LblRigaC
        '
        Me.LblRigaC.BackColor = System.Drawing.Color.Black
        Me.LblRigaC.Location = New System.Drawing.Point(357, 46)
        Me.LblRigaC.Name = "LblRigaC"
        Me.LblRigaC.Size = New System.Drawing.Size(246, 2)
        Me.LblRigaC.TabIndex = 69
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(609, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(153, 13)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Fabbisogno per raffrescamento"
        '
        'LblRigaH
        '
        Me.LblRigaH.BackColor = System.Drawing.Color.Gray
        Me.LblRigaH.Location = New System.Drawing.Point(358, 15)
        Me.LblRigaH.Name = "LblRigaH"
        Me.LblRigaH.Size = New System.Drawing.Size(246, 2)
        Me.LblRigaH.TabIndex = 67
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(609, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(148, 13)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "Fabbisogno per riscaldamento"
        '
        'FrmGrafici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 781)
        Me.ControlBox = False
        Me.Controls.Add(Me.TrvZone)
        Me.Controls.Add(Me.GrpVis)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmGrafici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grafici"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TbpCom.ResumeLayout(False)
        Me.TbpCom.PerformLayout()
        CType(Me.GrdComfort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PicComfort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFirma.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PicFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFreq.ResumeLayout(False)
        Me.TbpFreq.PerformLayout()
        CType(Me.NrSuddiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PicQmeseH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLegQ.ResumeLayout(False)
        Me.PnlLegQ.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicQmeseC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PicQmese, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpVis.ResumeLayout(False)
        Me.GrpVis.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TbpCom As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CboCat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtTmaxCom As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtTminCom As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PicComfort As System.Windows.Forms.PictureBox
    Friend WithEvents TbpFirma As System.Windows.Forms.TabPage
    Friend WithEvents TbpFreq As System.Windows.Forms.TabPage
    Friend WithEvents GrpVis As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents GrdComfort As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPhiMax As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPhiMin As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PicFirma As System.Windows.Forms.PictureBox
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents TrvZone As TreeView
    Friend WithEvents PicFreq As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents NrSuddiv As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents PicQmeseH As PictureBox
    Friend WithEvents PnlLegQ As Panel
    Friend WithEvents LblNdH As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LblNdC As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents PicQmeseC As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents PicQmese As PictureBox
    Friend WithEvents LblDelC As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents LblDelH As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents LblRigaC As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents LblRigaH As Label
    Friend WithEvents Label34 As Label
End Class
