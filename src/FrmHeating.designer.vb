<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHeating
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GrpAmb = New System.Windows.Forms.GroupBox()
        Me.RbtAmb1 = New System.Windows.Forms.RadioButton()
        Me.RbtAmb0 = New System.Windows.Forms.RadioButton()
        Me.RbtAmb2 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabHeat = New System.Windows.Forms.TabControl()
        Me.TabTemp = New System.Windows.Forms.TabPage()
        Me.GrpPeriodo = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.rbtAnno = New System.Windows.Forms.RadioButton()
        Me.rbtRisc = New System.Windows.Forms.RadioButton()
        Me.rbtEstate = New System.Windows.Forms.RadioButton()
        Me.rbtUte = New System.Windows.Forms.RadioButton()
        Me.ChrThetaSet = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BtnAgg = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtThetaSet = New System.Windows.Forms.TextBox()
        Me.GrdThetaSet = New System.Windows.Forms.DataGridView()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BtnSalva = New System.Windows.Forms.Button()
        Me.BtnApri = New System.Windows.Forms.Button()
        Me.TabPhi = New System.Windows.Forms.TabPage()
        Me.BtnAggPhi = New System.Windows.Forms.Button()
        Me.GrdPhi = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BtnSalvaPhi = New System.Windows.Forms.Button()
        Me.BtnApriPhi = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtFc = New System.Windows.Forms.TextBox()
        Me.CboEmiss = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtPhit = New System.Windows.Forms.TextBox()
        Me.GrpPeriodoPhi = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtpFinPhi = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniPhi = New System.Windows.Forms.DateTimePicker()
        Me.rbtRiscPhi = New System.Windows.Forms.RadioButton()
        Me.rbtEstatePhi = New System.Windows.Forms.RadioButton()
        Me.rbtUtePhi = New System.Windows.Forms.RadioButton()
        Me.rbtAnnoPhi = New System.Windows.Forms.RadioButton()
        Me.ChrPhi = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GrpAmb.SuspendLayout()
        Me.TabHeat.SuspendLayout()
        Me.TabTemp.SuspendLayout()
        Me.GrpPeriodo.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        CType(Me.ChrThetaSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdThetaSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPhi.SuspendLayout()
        CType(Me.GrdPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPeriodoPhi.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ChrPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GrpAmb)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TabHeat)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1209, 1003)
        Me.Panel1.TabIndex = 0
        '
        'GrpAmb
        '
        Me.GrpAmb.Controls.Add(Me.RbtAmb1)
        Me.GrpAmb.Controls.Add(Me.RbtAmb0)
        Me.GrpAmb.Controls.Add(Me.RbtAmb2)
        Me.GrpAmb.Location = New System.Drawing.Point(16, 82)
        Me.GrpAmb.Name = "GrpAmb"
        Me.GrpAmb.Size = New System.Drawing.Size(532, 78)
        Me.GrpAmb.TabIndex = 12
        Me.GrpAmb.TabStop = False
        Me.GrpAmb.Text = "Tipo di ambiente"
        '
        'RbtAmb1
        '
        Me.RbtAmb1.Location = New System.Drawing.Point(185, 19)
        Me.RbtAmb1.Name = "RbtAmb1"
        Me.RbtAmb1.Size = New System.Drawing.Size(140, 44)
        Me.RbtAmb1.TabIndex = 1
        Me.RbtAmb1.Text = "Temperatura controllata variabile"
        Me.RbtAmb1.UseVisualStyleBackColor = True
        '
        'RbtAmb0
        '
        Me.RbtAmb0.Location = New System.Drawing.Point(20, 19)
        Me.RbtAmb0.Name = "RbtAmb0"
        Me.RbtAmb0.Size = New System.Drawing.Size(140, 44)
        Me.RbtAmb0.TabIndex = 0
        Me.RbtAmb0.Text = "Temperatura controllata costante"
        Me.RbtAmb0.UseVisualStyleBackColor = True
        '
        'RbtAmb2
        '
        Me.RbtAmb2.Location = New System.Drawing.Point(350, 19)
        Me.RbtAmb2.Name = "RbtAmb2"
        Me.RbtAmb2.Size = New System.Drawing.Size(161, 44)
        Me.RbtAmb2.TabIndex = 2
        Me.RbtAmb2.Text = "Temperatura non controllata (free-running)"
        Me.RbtAmb2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(86, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 25)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Riscaldamento"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabHeat
        '
        Me.TabHeat.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TabHeat.Controls.Add(Me.TabTemp)
        Me.TabHeat.Controls.Add(Me.TabPhi)
        Me.TabHeat.Location = New System.Drawing.Point(16, 166)
        Me.TabHeat.Name = "TabHeat"
        Me.TabHeat.SelectedIndex = 0
        Me.TabHeat.Size = New System.Drawing.Size(1177, 825)
        Me.TabHeat.TabIndex = 117
        '
        'TabTemp
        '
        Me.TabTemp.Controls.Add(Me.GrpPeriodo)
        Me.TabTemp.Controls.Add(Me.ChrThetaSet)
        Me.TabTemp.Controls.Add(Me.BtnAgg)
        Me.TabTemp.Controls.Add(Me.Label10)
        Me.TabTemp.Controls.Add(Me.Label11)
        Me.TabTemp.Controls.Add(Me.TxtThetaSet)
        Me.TabTemp.Controls.Add(Me.GrdThetaSet)
        Me.TabTemp.Controls.Add(Me.BtnSalva)
        Me.TabTemp.Controls.Add(Me.BtnApri)
        Me.TabTemp.Location = New System.Drawing.Point(4, 22)
        Me.TabTemp.Name = "TabTemp"
        Me.TabTemp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTemp.Size = New System.Drawing.Size(1169, 799)
        Me.TabTemp.TabIndex = 0
        Me.TabTemp.Text = "Temperatura"
        Me.TabTemp.UseVisualStyleBackColor = True
        '
        'GrpPeriodo
        '
        Me.GrpPeriodo.Controls.Add(Me.pnlDate)
        Me.GrpPeriodo.Controls.Add(Me.rbtAnno)
        Me.GrpPeriodo.Controls.Add(Me.rbtRisc)
        Me.GrpPeriodo.Controls.Add(Me.rbtEstate)
        Me.GrpPeriodo.Controls.Add(Me.rbtUte)
        Me.GrpPeriodo.Location = New System.Drawing.Point(11, 288)
        Me.GrpPeriodo.Name = "GrpPeriodo"
        Me.GrpPeriodo.Size = New System.Drawing.Size(517, 98)
        Me.GrpPeriodo.TabIndex = 123
        Me.GrpPeriodo.TabStop = False
        Me.GrpPeriodo.Text = "Periodo"
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.Label6)
        Me.pnlDate.Controls.Add(Me.Label5)
        Me.pnlDate.Controls.Add(Me.DtpFin)
        Me.pnlDate.Controls.Add(Me.DtpIni)
        Me.pnlDate.Location = New System.Drawing.Point(259, 16)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(171, 57)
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
        'DtpFin
        '
        Me.DtpFin.CustomFormat = "dd MMMM"
        Me.DtpFin.Enabled = False
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFin.Location = New System.Drawing.Point(45, 29)
        Me.DtpFin.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFin.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(102, 20)
        Me.DtpFin.TabIndex = 32
        Me.DtpFin.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIni
        '
        Me.DtpIni.CustomFormat = "dd MMMM"
        Me.DtpIni.Enabled = False
        Me.DtpIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIni.Location = New System.Drawing.Point(45, 3)
        Me.DtpIni.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIni.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpIni.Name = "DtpIni"
        Me.DtpIni.Size = New System.Drawing.Size(102, 20)
        Me.DtpIni.TabIndex = 31
        Me.DtpIni.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'rbtAnno
        '
        Me.rbtAnno.AutoSize = True
        Me.rbtAnno.Checked = True
        Me.rbtAnno.Location = New System.Drawing.Point(14, 22)
        Me.rbtAnno.Name = "rbtAnno"
        Me.rbtAnno.Size = New System.Drawing.Size(79, 17)
        Me.rbtAnno.TabIndex = 0
        Me.rbtAnno.TabStop = True
        Me.rbtAnno.Text = "Anno intero"
        Me.rbtAnno.UseVisualStyleBackColor = True
        '
        'rbtRisc
        '
        Me.rbtRisc.AutoSize = True
        Me.rbtRisc.Location = New System.Drawing.Point(14, 68)
        Me.rbtRisc.Name = "rbtRisc"
        Me.rbtRisc.Size = New System.Drawing.Size(140, 17)
        Me.rbtRisc.TabIndex = 2
        Me.rbtRisc.Text = "Periodo di riscaldamento"
        Me.rbtRisc.UseVisualStyleBackColor = True
        '
        'rbtEstate
        '
        Me.rbtEstate.AutoSize = True
        Me.rbtEstate.Location = New System.Drawing.Point(14, 45)
        Me.rbtEstate.Name = "rbtEstate"
        Me.rbtEstate.Size = New System.Drawing.Size(55, 17)
        Me.rbtEstate.TabIndex = 1
        Me.rbtEstate.Text = "Estate"
        Me.rbtEstate.UseVisualStyleBackColor = True
        '
        'rbtUte
        '
        Me.rbtUte.AutoSize = True
        Me.rbtUte.Location = New System.Drawing.Point(170, 22)
        Me.rbtUte.Name = "rbtUte"
        Me.rbtUte.Size = New System.Drawing.Size(83, 17)
        Me.rbtUte.TabIndex = 3
        Me.rbtUte.Text = "Scelta libera"
        Me.rbtUte.UseVisualStyleBackColor = True
        '
        'ChrThetaSet
        '
        Me.ChrThetaSet.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ChrThetaSet.Location = New System.Drawing.Point(11, 392)
        Me.ChrThetaSet.Name = "ChrThetaSet"
        Me.ChrThetaSet.Size = New System.Drawing.Size(1152, 401)
        Me.ChrThetaSet.TabIndex = 122
        '
        'BtnAgg
        '
        Me.BtnAgg.Location = New System.Drawing.Point(12, 53)
        Me.BtnAgg.Name = "BtnAgg"
        Me.BtnAgg.Size = New System.Drawing.Size(48, 38)
        Me.BtnAgg.TabIndex = 1
        Me.BtnAgg.Tag = "3"
        Me.BtnAgg.Text = "+"
        Me.BtnAgg.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(237, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "°C"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(54, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Temperatura di set-point"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtThetaSet
        '
        Me.TxtThetaSet.Location = New System.Drawing.Point(181, 16)
        Me.TxtThetaSet.Name = "TxtThetaSet"
        Me.TxtThetaSet.Size = New System.Drawing.Size(50, 20)
        Me.TxtThetaSet.TabIndex = 0
        '
        'GrdThetaSet
        '
        Me.GrdThetaSet.AllowUserToAddRows = False
        Me.GrdThetaSet.AllowUserToDeleteRows = False
        Me.GrdThetaSet.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GrdThetaSet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdThetaSet.ColumnHeadersHeight = 40
        Me.GrdThetaSet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdThetaSet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column10})
        Me.GrdThetaSet.Location = New System.Drawing.Point(11, 52)
        Me.GrdThetaSet.Name = "GrdThetaSet"
        Me.GrdThetaSet.ReadOnly = True
        Me.GrdThetaSet.RowHeadersWidth = 50
        Me.GrdThetaSet.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdThetaSet.Size = New System.Drawing.Size(1152, 230)
        Me.GrdThetaSet.TabIndex = 4
        Me.GrdThetaSet.TabStop = False
        Me.GrdThetaSet.Tag = "3"
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column9.HeaderText = "Descrizione"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inizio"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.HeaderText = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fine"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.HeaderText = "Giorni della settimana"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 170
        '
        'Column4
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column4.HeaderText = "Ora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inizio"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 60
        '
        'Column5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column5.HeaderText = "Ora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fine"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 60
        '
        'Column6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N1"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column6.HeaderText = "θ [°C] "
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 80
        '
        'Column7
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "Modifica"
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 80
        '
        'Column8
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "Duplica"
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column8.HeaderText = ""
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 80
        '
        'Column10
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = "Elimina"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column10.HeaderText = ""
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 80
        '
        'BtnSalva
        '
        Me.BtnSalva.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSalva.Location = New System.Drawing.Point(1083, 6)
        Me.BtnSalva.Name = "BtnSalva"
        Me.BtnSalva.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalva.TabIndex = 3
        Me.BtnSalva.Tag = "3"
        Me.BtnSalva.Text = "Salva"
        Me.BtnSalva.UseVisualStyleBackColor = True
        '
        'BtnApri
        '
        Me.BtnApri.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnApri.Location = New System.Drawing.Point(997, 6)
        Me.BtnApri.Name = "BtnApri"
        Me.BtnApri.Size = New System.Drawing.Size(80, 40)
        Me.BtnApri.TabIndex = 2
        Me.BtnApri.Tag = "3"
        Me.BtnApri.Text = "Apri"
        Me.BtnApri.UseVisualStyleBackColor = True
        '
        'TabPhi
        '
        Me.TabPhi.Controls.Add(Me.BtnAggPhi)
        Me.TabPhi.Controls.Add(Me.GrdPhi)
        Me.TabPhi.Controls.Add(Me.BtnSalvaPhi)
        Me.TabPhi.Controls.Add(Me.BtnApriPhi)
        Me.TabPhi.Controls.Add(Me.Label7)
        Me.TabPhi.Controls.Add(Me.TxtFc)
        Me.TabPhi.Controls.Add(Me.CboEmiss)
        Me.TabPhi.Controls.Add(Me.Label1)
        Me.TabPhi.Controls.Add(Me.Label4)
        Me.TabPhi.Controls.Add(Me.Label8)
        Me.TabPhi.Controls.Add(Me.TxtPhit)
        Me.TabPhi.Controls.Add(Me.GrpPeriodoPhi)
        Me.TabPhi.Controls.Add(Me.ChrPhi)
        Me.TabPhi.Location = New System.Drawing.Point(4, 22)
        Me.TabPhi.Name = "TabPhi"
        Me.TabPhi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPhi.Size = New System.Drawing.Size(1169, 799)
        Me.TabPhi.TabIndex = 1
        Me.TabPhi.Text = "Potenza"
        Me.TabPhi.UseVisualStyleBackColor = True
        '
        'BtnAggPhi
        '
        Me.BtnAggPhi.Location = New System.Drawing.Point(12, 53)
        Me.BtnAggPhi.Name = "BtnAggPhi"
        Me.BtnAggPhi.Size = New System.Drawing.Size(48, 38)
        Me.BtnAggPhi.TabIndex = 131
        Me.BtnAggPhi.Tag = "5"
        Me.BtnAggPhi.Text = "+"
        Me.BtnAggPhi.UseVisualStyleBackColor = True
        '
        'GrdPhi
        '
        Me.GrdPhi.AllowUserToAddRows = False
        Me.GrdPhi.AllowUserToDeleteRows = False
        Me.GrdPhi.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GrdPhi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdPhi.ColumnHeadersHeight = 40
        Me.GrdPhi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdPhi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewButtonColumn1, Me.DataGridViewButtonColumn2, Me.DataGridViewButtonColumn3})
        Me.GrdPhi.Location = New System.Drawing.Point(11, 52)
        Me.GrdPhi.Name = "GrdPhi"
        Me.GrdPhi.ReadOnly = True
        Me.GrdPhi.RowHeadersWidth = 50
        Me.GrdPhi.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdPhi.Size = New System.Drawing.Size(1152, 230)
        Me.GrdPhi.TabIndex = 132
        Me.GrdPhi.TabStop = False
        Me.GrdPhi.Tag = "5"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inizio"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fine"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn4.HeaderText = "Giorni della settimana"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 170
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inizio"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fine"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N3"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn7.HeaderText = "Potenza [kW]"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewButtonColumn1
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.NullValue = "Modifica"
        Me.DataGridViewButtonColumn1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Width = 80
        '
        'DataGridViewButtonColumn2
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.NullValue = "Duplica"
        Me.DataGridViewButtonColumn2.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.ReadOnly = True
        Me.DataGridViewButtonColumn2.Width = 80
        '
        'DataGridViewButtonColumn3
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.NullValue = "Elimina"
        Me.DataGridViewButtonColumn3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewButtonColumn3.HeaderText = ""
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.ReadOnly = True
        Me.DataGridViewButtonColumn3.Width = 80
        '
        'BtnSalvaPhi
        '
        Me.BtnSalvaPhi.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSalvaPhi.Location = New System.Drawing.Point(1083, 6)
        Me.BtnSalvaPhi.Name = "BtnSalvaPhi"
        Me.BtnSalvaPhi.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalvaPhi.TabIndex = 130
        Me.BtnSalvaPhi.Tag = "5"
        Me.BtnSalvaPhi.Text = "Salva"
        Me.BtnSalvaPhi.UseVisualStyleBackColor = True
        '
        'BtnApriPhi
        '
        Me.BtnApriPhi.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnApriPhi.Location = New System.Drawing.Point(997, 6)
        Me.BtnApriPhi.Name = "BtnApriPhi"
        Me.BtnApriPhi.Size = New System.Drawing.Size(80, 40)
        Me.BtnApriPhi.TabIndex = 129
        Me.BtnApriPhi.Tag = "5"
        Me.BtnApriPhi.Text = "Apri"
        Me.BtnApriPhi.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(727, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "Frazione convettiva"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtFc
        '
        Me.TxtFc.Location = New System.Drawing.Point(833, 16)
        Me.TxtFc.Name = "TxtFc"
        Me.TxtFc.Size = New System.Drawing.Size(50, 20)
        Me.TxtFc.TabIndex = 128
        '
        'CboEmiss
        '
        Me.CboEmiss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEmiss.FormattingEnabled = True
        Me.CboEmiss.Items.AddRange(New Object() {"Ventilconvettori", "Termoconvettori", "Radiatori (multicolonna)", "Radiatori (pannelli doppi e tripli)", "Radiatori (pannello singolo)", "Pannelli annegati", "Pannelli radianti a soffitto", "Tubi radianti", "Riscaldatori a infrarossi"})
        Me.CboEmiss.Location = New System.Drawing.Point(496, 16)
        Me.CboEmiss.Name = "CboEmiss"
        Me.CboEmiss.Size = New System.Drawing.Size(170, 21)
        Me.CboEmiss.TabIndex = 126
        Me.CboEmiss.Tag = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(381, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Terminali di emissione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(77, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Potenza disponibile"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(237, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "kW"
        '
        'TxtPhit
        '
        Me.TxtPhit.Location = New System.Drawing.Point(181, 16)
        Me.TxtPhit.Name = "TxtPhit"
        Me.TxtPhit.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhit.TabIndex = 124
        '
        'GrpPeriodoPhi
        '
        Me.GrpPeriodoPhi.Controls.Add(Me.Panel2)
        Me.GrpPeriodoPhi.Controls.Add(Me.rbtRiscPhi)
        Me.GrpPeriodoPhi.Controls.Add(Me.rbtEstatePhi)
        Me.GrpPeriodoPhi.Controls.Add(Me.rbtUtePhi)
        Me.GrpPeriodoPhi.Controls.Add(Me.rbtAnnoPhi)
        Me.GrpPeriodoPhi.Location = New System.Drawing.Point(11, 288)
        Me.GrpPeriodoPhi.Name = "GrpPeriodoPhi"
        Me.GrpPeriodoPhi.Size = New System.Drawing.Size(517, 98)
        Me.GrpPeriodoPhi.TabIndex = 123
        Me.GrpPeriodoPhi.TabStop = False
        Me.GrpPeriodoPhi.Text = "Periodo"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.DtpFinPhi)
        Me.Panel2.Controls.Add(Me.DtpIniPhi)
        Me.Panel2.Location = New System.Drawing.Point(259, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(171, 56)
        Me.Panel2.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "al"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.rbtUtePhi.Location = New System.Drawing.Point(170, 22)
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
        'ChrPhi
        '
        Me.ChrPhi.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ChrPhi.Location = New System.Drawing.Point(11, 392)
        Me.ChrPhi.Name = "ChrPhi"
        Me.ChrPhi.Size = New System.Drawing.Size(1152, 401)
        Me.ChrPhi.TabIndex = 133
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Heating
        Me.PictureBox1.Location = New System.Drawing.Point(16, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 115
        Me.PictureBox1.TabStop = False
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'FrmHeating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1209, 1003)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmHeating"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riscaldamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GrpAmb.ResumeLayout(False)
        Me.TabHeat.ResumeLayout(False)
        Me.TabTemp.ResumeLayout(False)
        Me.TabTemp.PerformLayout()
        Me.GrpPeriodo.ResumeLayout(False)
        Me.GrpPeriodo.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        CType(Me.ChrThetaSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdThetaSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPhi.ResumeLayout(False)
        Me.TabPhi.PerformLayout()
        CType(Me.GrdPhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPeriodoPhi.ResumeLayout(False)
        Me.GrpPeriodoPhi.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ChrPhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabHeat As System.Windows.Forms.TabControl
    Friend WithEvents TabTemp As System.Windows.Forms.TabPage
    Friend WithEvents BtnAgg As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtThetaSet As System.Windows.Forms.TextBox
    Friend WithEvents GrdThetaSet As System.Windows.Forms.DataGridView
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BtnSalva As System.Windows.Forms.Button
    Friend WithEvents BtnApri As System.Windows.Forms.Button
    Friend WithEvents TabPhi As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GrpAmb As System.Windows.Forms.GroupBox
    Friend WithEvents RbtAmb0 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtAmb2 As System.Windows.Forms.RadioButton
    Friend WithEvents TtpGrafico As System.Windows.Forms.ToolTip
    Friend WithEvents GrpPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtAnno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRisc As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEstate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUte As System.Windows.Forms.RadioButton
    Friend WithEvents ChrThetaSet As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents BtnAggPhi As System.Windows.Forms.Button
    Friend WithEvents GrdPhi As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSalvaPhi As System.Windows.Forms.Button
    Friend WithEvents BtnApriPhi As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtFc As System.Windows.Forms.TextBox
    Friend WithEvents CboEmiss As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtPhit As System.Windows.Forms.TextBox
    Friend WithEvents GrpPeriodoPhi As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DtpFinPhi As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIniPhi As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtRiscPhi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEstatePhi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUtePhi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAnnoPhi As System.Windows.Forms.RadioButton
    Friend WithEvents ChrPhi As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RbtAmb1 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewButtonColumn3 As System.Windows.Forms.DataGridViewButtonColumn
End Class
