<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmStruttOpa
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
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim GrdAree_Column9_Style As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column2Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column10_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column12_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column13_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column14_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column15_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column16_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column17_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column18_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column19_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column20_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column21_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column22_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column23_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column1_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim U_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim chi_Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim Column3Style1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStruttOpa))
		Me.pnlArea = New System.Windows.Forms.Panel()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.txtArea = New System.Windows.Forms.TextBox()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.grpAree = New System.Windows.Forms.GroupBox()
		Me.GrdAree = New System.Windows.Forms.DataGridView()
		Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewButtonColumn()
		Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.grpDiv = New System.Windows.Forms.GroupBox()
		Me.rbtDivEst = New System.Windows.Forms.RadioButton()
		Me.rbtDivInt = New System.Windows.Forms.RadioButton()
		Me.GrdPareti = New System.Windows.Forms.DataGridView()
		Me.descr = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.U = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column3 = New System.Windows.Forms.DataGridViewButtonColumn()
		Me.btnOK = New System.Windows.Forms.Button()
		Me.btnAnnulla = New System.Windows.Forms.Button()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.lblChi = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lblU = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.lblDescr = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.grpOrient = New System.Windows.Forms.GroupBox()
		Me.rbtOrientOrizz = New System.Windows.Forms.RadioButton()
		Me.rbtOrientVert = New System.Windows.Forms.RadioButton()
		Me.pnlArea.SuspendLayout()
		Me.grpAree.SuspendLayout()
		CType(Me.GrdAree, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpDiv.SuspendLayout()
		CType(Me.GrdPareti, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.grpOrient.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlArea
		'
		Me.pnlArea.Controls.Add(Me.Label28)
		Me.pnlArea.Controls.Add(Me.txtArea)
		Me.pnlArea.Controls.Add(Me.Label27)
		Me.pnlArea.Location = New System.Drawing.Point(42, 163)
		Me.pnlArea.Name = "pnlArea"
		Me.pnlArea.Size = New System.Drawing.Size(202, 41)
		Me.pnlArea.TabIndex = 26
		Me.pnlArea.Visible = False
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.Location = New System.Drawing.Point(161, 14)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(18, 13)
		Me.Label28.TabIndex = 2
		Me.Label28.Text = "m²"
		'
		'txtArea
		'
		Me.txtArea.Location = New System.Drawing.Point(105, 10)
		Me.txtArea.Name = "txtArea"
		Me.txtArea.Size = New System.Drawing.Size(50, 20)
		Me.txtArea.TabIndex = 1
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.Location = New System.Drawing.Point(70, 14)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(29, 13)
		Me.Label27.TabIndex = 0
		Me.Label27.Text = "Area"
		'
		'grpAree
		'
		Me.grpAree.Controls.Add(Me.GrdAree)
		Me.grpAree.Controls.Add(Me.Label26)
		Me.grpAree.ForeColor = System.Drawing.Color.Black
		Me.grpAree.Location = New System.Drawing.Point(12, 295)
		Me.grpAree.Name = "grpAree"
		Me.grpAree.Size = New System.Drawing.Size(827, 321)
		Me.grpAree.TabIndex = 25
		Me.grpAree.TabStop = False
		Me.grpAree.Text = "Aree suddivise per orientamento"
		Me.grpAree.Visible = False
		'
		'GrdAree
		'
		Me.GrdAree.AllowUserToAddRows = False
		Me.GrdAree.AllowUserToDeleteRows = False
		Me.GrdAree.BackgroundColor = System.Drawing.Color.White
		Me.GrdAree.BorderStyle = System.Windows.Forms.BorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GrdAree.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.GrdAree.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.GrdAree.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column2, Me.Column10, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column1})
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
		DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.GrdAree.DefaultCellStyle = DataGridViewCellStyle10
		Me.GrdAree.Location = New System.Drawing.Point(16, 46)
		Me.GrdAree.Name = "GrdAree"
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GrdAree.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
		Me.GrdAree.RowHeadersWidth = 80
		Me.GrdAree.Size = New System.Drawing.Size(749, 269)
		Me.GrdAree.TabIndex = 1
		Me.GrdAree.TabStop = False
		'
		'Column9
		'
		Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		GrdAree_Column9_Style.BackColor = System.Drawing.Color.White
		GrdAree_Column9_Style.Format = "N2"
		Me.Column9.DefaultCellStyle = GrdAree_Column9_Style
		Me.Column9.HeaderText = "Area" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m²]"
		Me.Column9.Name = "Column9"
		Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column9.Width = 60
		'
		'Column2
		'
		Column2Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Column2Style1.NullValue = "Modifica"
		Me.Column2.DefaultCellStyle = Column2Style1
		Me.Column2.HeaderText = ""
		Me.Column2.Name = "Column2"
		Me.Column2.Width = 80
		'
		'Column10
		'
		Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column10_Style1.BackColor = System.Drawing.Color.White
		Column10_Style1.Format = "N0"
		Column10_Style1.NullValue = Nothing
		Me.Column10.DefaultCellStyle = Column10_Style1
		Me.Column10.HeaderText = "Angolo ostruzioni esterne [°]"
		Me.Column10.Name = "Column10"
		Me.Column10.ReadOnly = True
		Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column10.Width = 55
		'
		'Column12
		'
		Me.Column12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column12_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column12_Style1.Format = "N2"
		Me.Column12.DefaultCellStyle = Column12_Style1
		Me.Column12.HeaderText = "Gen"
		Me.Column12.Name = "Column12"
		Me.Column12.ReadOnly = True
		Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column12.Width = 35
		'
		'Column13
		'
		Me.Column13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column13_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column13_Style1.Format = "N2"
		Me.Column13.DefaultCellStyle = Column13_Style1
		Me.Column13.HeaderText = "Feb"
		Me.Column13.Name = "Column13"
		Me.Column13.ReadOnly = True
		Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column13.Width = 35
		'
		'Column14
		'
		Me.Column14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column14_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column14_Style1.Format = "N2"
		Me.Column14.DefaultCellStyle = Column14_Style1
		Me.Column14.HeaderText = "Mar"
		Me.Column14.Name = "Column14"
		Me.Column14.ReadOnly = True
		Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column14.Width = 35
		'
		'Column15
		'
		Me.Column15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column15_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column15_Style1.Format = "N2"
		Me.Column15.DefaultCellStyle = Column15_Style1
		Me.Column15.HeaderText = "Apr"
		Me.Column15.Name = "Column15"
		Me.Column15.ReadOnly = True
		Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column15.Width = 35
		'
		'Column16
		'
		Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column16_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column16_Style1.Format = "N2"
		Me.Column16.DefaultCellStyle = Column16_Style1
		Me.Column16.HeaderText = "Mag"
		Me.Column16.Name = "Column16"
		Me.Column16.ReadOnly = True
		Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column16.Width = 35
		'
		'Column17
		'
		Me.Column17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column17_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column17_Style1.Format = "N2"
		Me.Column17.DefaultCellStyle = Column17_Style1
		Me.Column17.HeaderText = "Giu"
		Me.Column17.Name = "Column17"
		Me.Column17.ReadOnly = True
		Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column17.Width = 35
		'
		'Column18
		'
		Me.Column18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column18_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column18_Style1.Format = "N2"
		Me.Column18.DefaultCellStyle = Column18_Style1
		Me.Column18.HeaderText = "Lug"
		Me.Column18.Name = "Column18"
		Me.Column18.ReadOnly = True
		Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column18.Width = 35
		'
		'Column19
		'
		Me.Column19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column19_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column19_Style1.Format = "N2"
		Me.Column19.DefaultCellStyle = Column19_Style1
		Me.Column19.HeaderText = "Ago"
		Me.Column19.Name = "Column19"
		Me.Column19.ReadOnly = True
		Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column19.Width = 35
		'
		'Column20
		'
		Me.Column20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column20_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column20_Style1.Format = "N2"
		Me.Column20.DefaultCellStyle = Column20_Style1
		Me.Column20.HeaderText = "Set"
		Me.Column20.Name = "Column20"
		Me.Column20.ReadOnly = True
		Me.Column20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column20.Width = 35
		'
		'Column21
		'
		Me.Column21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column21_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column21_Style1.Format = "N2"
		Me.Column21.DefaultCellStyle = Column21_Style1
		Me.Column21.HeaderText = "Ott"
		Me.Column21.Name = "Column21"
		Me.Column21.ReadOnly = True
		Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column21.Width = 35
		'
		'Column22
		'
		Me.Column22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column22_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column22_Style1.Format = "N2"
		Me.Column22.DefaultCellStyle = Column22_Style1
		Me.Column22.HeaderText = "Nov"
		Me.Column22.Name = "Column22"
		Me.Column22.ReadOnly = True
		Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column22.Width = 35
		'
		'Column23
		'
		Me.Column23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Column23_Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Column23_Style1.Format = "N2"
		Me.Column23.DefaultCellStyle = Column23_Style1
		Me.Column23.HeaderText = "Dic"
		Me.Column23.Name = "Column23"
		Me.Column23.ReadOnly = True
		Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column23.Width = 35
		'
		'Column1
		'
		Column1_Style1.Format = "N2"
		Me.Column1.DefaultCellStyle = Column1_Style1
		Me.Column1.HeaderText = "Anno"
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column1.Width = 35
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label26.Location = New System.Drawing.Point(290, 27)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(457, 20)
		Me.Label26.TabIndex = 2
		Me.Label26.Text = "Fattori di ombreggiatura f_sh,dir [-]"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'grpDiv
		'
		Me.grpDiv.Controls.Add(Me.rbtDivEst)
		Me.grpDiv.Controls.Add(Me.rbtDivInt)
		Me.grpDiv.Location = New System.Drawing.Point(556, 290)
		Me.grpDiv.Name = "grpDiv"
		Me.grpDiv.Size = New System.Drawing.Size(283, 81)
		Me.grpDiv.TabIndex = 49
		Me.grpDiv.TabStop = False
		Me.grpDiv.Visible = False
		'
		'rbtDivEst
		'
		Me.rbtDivEst.AutoSize = True
		Me.rbtDivEst.Checked = True
		Me.rbtDivEst.Location = New System.Drawing.Point(55, 20)
		Me.rbtDivEst.Name = "rbtDivEst"
		Me.rbtDivEst.Size = New System.Drawing.Size(143, 17)
		Me.rbtDivEst.TabIndex = 4
		Me.rbtDivEst.TabStop = True
		Me.rbtDivEst.Tag = "0"
		Me.rbtDivEst.Text = "Divisorio verso altra zona"
		Me.rbtDivEst.UseVisualStyleBackColor = True
		'
		'rbtDivInt
		'
		Me.rbtDivInt.AutoSize = True
		Me.rbtDivInt.Location = New System.Drawing.Point(55, 46)
		Me.rbtDivInt.Name = "rbtDivInt"
		Me.rbtDivInt.Size = New System.Drawing.Size(145, 17)
		Me.rbtDivInt.TabIndex = 5
		Me.rbtDivInt.Tag = "1"
		Me.rbtDivInt.Text = "Divisorio interno alla zona"
		Me.rbtDivInt.UseVisualStyleBackColor = True
		'
		'GrdPareti
		'
		Me.GrdPareti.AllowUserToAddRows = False
		Me.GrdPareti.AllowUserToDeleteRows = False
		Me.GrdPareti.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
		Me.GrdPareti.BackgroundColor = System.Drawing.SystemColors.ControlDark
		Me.GrdPareti.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.GrdPareti.CausesValidation = False
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GrdPareti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
		Me.GrdPareti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.GrdPareti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.descr, Me.U, Me.chi, Me.Column3})
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GrdPareti.DefaultCellStyle = DataGridViewCellStyle15
		Me.GrdPareti.Location = New System.Drawing.Point(12, 72)
		Me.GrdPareti.Name = "GrdPareti"
		Me.GrdPareti.ReadOnly = True
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GrdPareti.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.GrdPareti.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
		Me.GrdPareti.Size = New System.Drawing.Size(528, 212)
		Me.GrdPareti.TabIndex = 1
		Me.GrdPareti.TabStop = False
		'
		'descr
		'
		Me.descr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.descr.DefaultCellStyle = DataGridViewCellStyle3
		Me.descr.HeaderText = "Descrizione"
		Me.descr.Name = "descr"
		Me.descr.ReadOnly = True
		'
		'U
		'
		U_Style1.Format = "N3"
		Me.U.DefaultCellStyle = U_Style1
		Me.U.HeaderText = "U [W/m²K]"
		Me.U.Name = "U"
		Me.U.ReadOnly = True
		Me.U.Width = 60
		'
		'chi
		'
		chi_Style1.Format = "N1"
		Me.chi.DefaultCellStyle = chi_Style1
		Me.chi.HeaderText = "κ [kJ/m²K]"
		Me.chi.Name = "chi"
		Me.chi.ReadOnly = True
		Me.chi.Width = 60
		'
		'Column3
		'
		Column3Style1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Column3Style1.NullValue = "Seleziona"
		Me.Column3.DefaultCellStyle = Column3Style1
		Me.Column3.HeaderText = ""
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		Me.Column3.Width = 80
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(673, 20)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(80, 40)
		Me.btnOK.TabIndex = 29
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnAnnulla
		'
		Me.btnAnnulla.Location = New System.Drawing.Point(759, 20)
		Me.btnAnnulla.Name = "btnAnnulla"
		Me.btnAnnulla.Size = New System.Drawing.Size(80, 40)
		Me.btnAnnulla.TabIndex = 30
		Me.btnAnnulla.Text = "Annulla"
		Me.btnAnnulla.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.lblChi)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.pnlArea)
		Me.GroupBox1.Controls.Add(Me.lblU)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.lblDescr)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Location = New System.Drawing.Point(556, 67)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(283, 217)
		Me.GroupBox1.TabIndex = 47
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Caratteristiche del tamponamento"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(203, 139)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(41, 13)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "kJ/m²K"
		'
		'lblChi
		'
		Me.lblChi.BackColor = System.Drawing.SystemColors.Control
		Me.lblChi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblChi.Location = New System.Drawing.Point(147, 135)
		Me.lblChi.Name = "lblChi"
		Me.lblChi.Size = New System.Drawing.Size(50, 20)
		Me.lblChi.TabIndex = 6
		Me.lblChi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(55, 139)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(86, 13)
		Me.Label6.TabIndex = 5
		Me.Label6.Text = "Capacità termica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(203, 104)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(41, 13)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "W/m²K"
		'
		'lblU
		'
		Me.lblU.BackColor = System.Drawing.SystemColors.Control
		Me.lblU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblU.Location = New System.Drawing.Point(147, 100)
		Me.lblU.Name = "lblU"
		Me.lblU.Size = New System.Drawing.Size(50, 20)
		Me.lblU.TabIndex = 3
		Me.lblU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(74, 104)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(67, 13)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Trasmittanza"
		'
		'lblDescr
		'
		Me.lblDescr.BackColor = System.Drawing.SystemColors.Control
		Me.lblDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDescr.Location = New System.Drawing.Point(13, 43)
		Me.lblDescr.Name = "lblDescr"
		Me.lblDescr.Size = New System.Drawing.Size(255, 30)
		Me.lblDescr.TabIndex = 1
		Me.lblDescr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(11, 27)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(62, 13)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "Descrizione"
		'
		'grpOrient
		'
		Me.grpOrient.Controls.Add(Me.rbtOrientOrizz)
		Me.grpOrient.Controls.Add(Me.rbtOrientVert)
		Me.grpOrient.Location = New System.Drawing.Point(12, 12)
		Me.grpOrient.Name = "grpOrient"
		Me.grpOrient.Size = New System.Drawing.Size(528, 54)
		Me.grpOrient.TabIndex = 0
		Me.grpOrient.TabStop = False
		'
		'rbtOrientOrizz
		'
		Me.rbtOrientOrizz.AutoSize = True
		Me.rbtOrientOrizz.Location = New System.Drawing.Point(261, 20)
		Me.rbtOrientOrizz.Name = "rbtOrientOrizz"
		Me.rbtOrientOrizz.Size = New System.Drawing.Size(122, 17)
		Me.rbtOrientOrizz.TabIndex = 1
		Me.rbtOrientOrizz.TabStop = True
		Me.rbtOrientOrizz.Tag = "0"
		Me.rbtOrientOrizz.Text = "Elemento orizzontale"
		Me.rbtOrientOrizz.UseVisualStyleBackColor = True
		'
		'rbtOrientVert
		'
		Me.rbtOrientVert.AutoSize = True
		Me.rbtOrientVert.Location = New System.Drawing.Point(61, 20)
		Me.rbtOrientVert.Name = "rbtOrientVert"
		Me.rbtOrientVert.Size = New System.Drawing.Size(112, 17)
		Me.rbtOrientVert.TabIndex = 0
		Me.rbtOrientVert.TabStop = True
		Me.rbtOrientVert.Tag = "1"
		Me.rbtOrientVert.Text = "Elemento verticale"
		Me.rbtOrientVert.UseVisualStyleBackColor = True
		'
		'FrmStruttOpa
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(851, 628)
		Me.ControlBox = False
		Me.Controls.Add(Me.grpDiv)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.btnAnnulla)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.grpOrient)
		Me.Controls.Add(Me.GrdPareti)
		Me.Controls.Add(Me.grpAree)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "FrmStruttOpa"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Elementi opachi"
		Me.pnlArea.ResumeLayout(False)
		Me.pnlArea.PerformLayout()
		Me.grpAree.ResumeLayout(False)
		CType(Me.GrdAree, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpDiv.ResumeLayout(False)
		Me.grpDiv.PerformLayout()
		CType(Me.GrdPareti, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.grpOrient.ResumeLayout(False)
		Me.grpOrient.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlArea As System.Windows.Forms.Panel
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents txtArea As System.Windows.Forms.TextBox
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents grpAree As System.Windows.Forms.GroupBox
	Friend WithEvents GrdAree As System.Windows.Forms.DataGridView
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents GrdPareti As System.Windows.Forms.DataGridView
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents btnAnnulla As System.Windows.Forms.Button
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lblChi As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblU As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents lblDescr As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents rbtDivEst As System.Windows.Forms.RadioButton
	Friend WithEvents rbtDivInt As System.Windows.Forms.RadioButton
	Friend WithEvents grpDiv As System.Windows.Forms.GroupBox
	Friend WithEvents grpOrient As System.Windows.Forms.GroupBox
	Friend WithEvents rbtOrientOrizz As System.Windows.Forms.RadioButton
	Friend WithEvents rbtOrientVert As System.Windows.Forms.RadioButton
	Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewButtonColumn
	Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents descr As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents U As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents chi As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewButtonColumn
End Class
