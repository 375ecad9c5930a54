<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalc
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalc))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GrdRis = New System.Windows.Forms.DataGridView()
        Me.BtnInfo = New System.Windows.Forms.Button()
        Me.ChrTop = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.rbtRisc = New System.Windows.Forms.RadioButton()
        Me.rbtEstate = New System.Windows.Forms.RadioButton()
        Me.rbtUte = New System.Windows.Forms.RadioButton()
        Me.rbtAnno = New System.Windows.Forms.RadioButton()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.GrdRis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChrTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdRis
        '
        Me.GrdRis.AllowUserToAddRows = False
        Me.GrdRis.AllowUserToDeleteRows = False
        Me.GrdRis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdRis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdRis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column1, Me.Column3, Me.Column4, Me.Column5})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdRis.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdRis.Location = New System.Drawing.Point(12, 12)
        Me.GrdRis.Name = "GrdRis"
        Me.GrdRis.ReadOnly = True
        Me.GrdRis.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdRis.Size = New System.Drawing.Size(527, 106)
        Me.GrdRis.TabIndex = 23
        Me.GrdRis.TabStop = False
        '
        'BtnInfo
        '
        Me.BtnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInfo.Image = CType(resources.GetObject("BtnInfo.Image"), System.Drawing.Image)
        Me.BtnInfo.Location = New System.Drawing.Point(480, 152)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(40, 40)
        Me.BtnInfo.TabIndex = 0
        Me.BtnInfo.UseVisualStyleBackColor = True
        '
        'ChrTop
        '
        Me.ChrTop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrTop.Location = New System.Drawing.Point(12, 228)
        Me.ChrTop.Name = "ChrTop"
        Me.ChrTop.Size = New System.Drawing.Size(1199, 569)
        Me.ChrTop.TabIndex = 122
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlDate)
        Me.GroupBox1.Controls.Add(Me.rbtRisc)
        Me.GroupBox1.Controls.Add(Me.rbtEstate)
        Me.GroupBox1.Controls.Add(Me.rbtUte)
        Me.GroupBox1.Controls.Add(Me.rbtAnno)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 98)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periodo"
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.Label6)
        Me.pnlDate.Controls.Add(Me.Label5)
        Me.pnlDate.Controls.Add(Me.DtpFin)
        Me.pnlDate.Controls.Add(Me.DtpIni)
        Me.pnlDate.Location = New System.Drawing.Point(272, 16)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(171, 71)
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
        Me.rbtUte.Location = New System.Drawing.Point(183, 22)
        Me.rbtUte.Name = "rbtUte"
        Me.rbtUte.Size = New System.Drawing.Size(83, 17)
        Me.rbtUte.TabIndex = 3
        Me.rbtUte.Text = "Scelta libera"
        Me.rbtUte.UseVisualStyleBackColor = True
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
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'Column2
        '
        DataGridViewCellStyle5.Format = "N3"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "Potenza utilizzata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "max [kW]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 75
        '
        'Column1
        '
        DataGridViewCellStyle3.Format = "N0"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "Energia utilizzata [kWh]"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 75
        '
        'Column3
        '
        DataGridViewCellStyle4.Format = "N1"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.HeaderText = "Temperatura operante min/max [°C]"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 75
        '
        'Column4
        '
        DataGridViewCellStyle6.Format = "N0"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "Ore di attivazione [h]"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 75
        '
        'Column5
        '
        DataGridViewCellStyle7.Format = "N0"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "Giorni di attivazione [d]"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 75
        '
        'FrmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1223, 809)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnInfo)
        Me.Controls.Add(Me.GrdRis)
        Me.Controls.Add(Me.ChrTop)
        Me.Name = "FrmCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcola"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GrdRis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChrTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrdRis As DataGridView
    Friend WithEvents BtnInfo As Button
    Friend WithEvents ChrTop As DataVisualization.Charting.Chart
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents pnlDate As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpIni As DateTimePicker
    Friend WithEvents rbtRisc As RadioButton
    Friend WithEvents rbtEstate As RadioButton
    Friend WithEvents rbtUte As RadioButton
    Friend WithEvents rbtAnno As RadioButton
    Friend WithEvents TtpGrafico As ToolTip
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
End Class
