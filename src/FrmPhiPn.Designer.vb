<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPhiPn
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPhitH = New System.Windows.Forms.TextBox()
        Me.TxtPhiC = New System.Windows.Forms.TextBox()
        Me.GrdProfiliH = New System.Windows.Forms.DataGridView()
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
        Me.BtnAggH = New System.Windows.Forms.Button()
        Me.GrdProfiliC = New System.Windows.Forms.DataGridView()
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
        Me.BtnAggC = New System.Windows.Forms.Button()
        Me.PicProfiliH = New System.Windows.Forms.PictureBox()
        Me.GrpVis = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFinH = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniH = New System.Windows.Forms.DateTimePicker()
        Me.PicProfiliC = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnSalvaH = New System.Windows.Forms.Button()
        Me.BtnApriH = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtFcH = New System.Windows.Forms.TextBox()
        Me.CboEmissH = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnSalvaC = New System.Windows.Forms.Button()
        Me.BtnApriC = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtFcC = New System.Windows.Forms.TextBox()
        Me.CboEmissC = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpFinC = New System.Windows.Forms.DateTimePicker()
        Me.DtpIniC = New System.Windows.Forms.DateTimePicker()
        CType(Me.GrdProfiliH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdProfiliC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProfiliH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpVis.SuspendLayout()
        CType(Me.PicProfiliC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(221, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "kW"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(68, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 26)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Potenza nominale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per riscaldamento"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(68, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 26)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Potenza nominale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per raffrescamento"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(221, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "kW"
        '
        'TxtPhitH
        '
        Me.TxtPhitH.Location = New System.Drawing.Point(165, 22)
        Me.TxtPhitH.Name = "TxtPhitH"
        Me.TxtPhitH.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhitH.TabIndex = 42
        '
        'TxtPhiC
        '
        Me.TxtPhiC.Location = New System.Drawing.Point(165, 22)
        Me.TxtPhiC.Name = "TxtPhiC"
        Me.TxtPhiC.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiC.TabIndex = 43
        '
        'GrdProfiliH
        '
        Me.GrdProfiliH.AllowUserToAddRows = False
        Me.GrdProfiliH.AllowUserToDeleteRows = False
        Me.GrdProfiliH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdProfiliH.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdProfiliH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column10})
        Me.GrdProfiliH.Location = New System.Drawing.Point(10, 61)
        Me.GrdProfiliH.Name = "GrdProfiliH"
        Me.GrdProfiliH.ReadOnly = True
        Me.GrdProfiliH.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdProfiliH.Size = New System.Drawing.Size(1041, 125)
        Me.GrdProfiliH.TabIndex = 45
        Me.GrdProfiliH.Tag = "0"
        '
        'Column9
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.HeaderText = "Descrizione"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 200
        '
        'Column1
        '
        Me.Column1.HeaderText = "Data inizio"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Data fine"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Giorni della settimana"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Ora inizio"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ora fine"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "Potenza [kW] "
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 80
        '
        'Column8
        '
        Me.Column8.HeaderText = ""
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 80
        '
        'Column10
        '
        Me.Column10.HeaderText = ""
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 80
        '
        'BtnAggH
        '
        Me.BtnAggH.Location = New System.Drawing.Point(260, 10)
        Me.BtnAggH.Name = "BtnAggH"
        Me.BtnAggH.Size = New System.Drawing.Size(80, 40)
        Me.BtnAggH.TabIndex = 48
        Me.BtnAggH.Tag = "0"
        Me.BtnAggH.Text = "Aggiungi nuovo profilo"
        Me.BtnAggH.UseVisualStyleBackColor = True
        '
        'GrdProfiliC
        '
        Me.GrdProfiliC.AllowUserToAddRows = False
        Me.GrdProfiliC.AllowUserToDeleteRows = False
        Me.GrdProfiliC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdProfiliC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdProfiliC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewButtonColumn1, Me.DataGridViewButtonColumn2, Me.DataGridViewButtonColumn3})
        Me.GrdProfiliC.Location = New System.Drawing.Point(10, 61)
        Me.GrdProfiliC.Name = "GrdProfiliC"
        Me.GrdProfiliC.ReadOnly = True
        Me.GrdProfiliC.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdProfiliC.Size = New System.Drawing.Size(1041, 125)
        Me.GrdProfiliC.TabIndex = 49
        Me.GrdProfiliC.Tag = "1"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data inizio"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data fine"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Giorni della settimana"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ora inizio"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ora fine"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Potenza [kW] "
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Width = 80
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.ReadOnly = True
        Me.DataGridViewButtonColumn2.Width = 80
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.HeaderText = ""
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.ReadOnly = True
        Me.DataGridViewButtonColumn3.Width = 80
        '
        'BtnAggC
        '
        Me.BtnAggC.Location = New System.Drawing.Point(260, 10)
        Me.BtnAggC.Name = "BtnAggC"
        Me.BtnAggC.Size = New System.Drawing.Size(80, 40)
        Me.BtnAggC.TabIndex = 52
        Me.BtnAggC.Tag = "1"
        Me.BtnAggC.Text = "Aggiungi nuovo profilo"
        Me.BtnAggC.UseVisualStyleBackColor = True
        '
        'PicProfiliH
        '
        Me.PicProfiliH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicProfiliH.Location = New System.Drawing.Point(10, 252)
        Me.PicProfiliH.Name = "PicProfiliH"
        Me.PicProfiliH.Size = New System.Drawing.Size(1161, 526)
        Me.PicProfiliH.TabIndex = 53
        Me.PicProfiliH.TabStop = False
        '
        'GrpVis
        '
        Me.GrpVis.Controls.Add(Me.Label6)
        Me.GrpVis.Controls.Add(Me.Label5)
        Me.GrpVis.Controls.Add(Me.DtpFinH)
        Me.GrpVis.Controls.Add(Me.DtpIniH)
        Me.GrpVis.Location = New System.Drawing.Point(10, 191)
        Me.GrpVis.Name = "GrpVis"
        Me.GrpVis.Size = New System.Drawing.Size(533, 55)
        Me.GrpVis.TabIndex = 54
        Me.GrpVis.TabStop = False
        Me.GrpVis.Text = "Visualizza"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(296, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "a"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "da"
        '
        'DtpFinH
        '
        Me.DtpFinH.Location = New System.Drawing.Point(315, 21)
        Me.DtpFinH.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFinH.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpFinH.Name = "DtpFinH"
        Me.DtpFinH.Size = New System.Drawing.Size(200, 20)
        Me.DtpFinH.TabIndex = 32
        Me.DtpFinH.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIniH
        '
        Me.DtpIniH.Location = New System.Drawing.Point(45, 21)
        Me.DtpIniH.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIniH.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpIniH.Name = "DtpIniH"
        Me.DtpIniH.Size = New System.Drawing.Size(200, 20)
        Me.DtpIniH.TabIndex = 31
        Me.DtpIniH.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'PicProfiliC
        '
        Me.PicProfiliC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicProfiliC.Location = New System.Drawing.Point(10, 252)
        Me.PicProfiliC.Name = "PicProfiliC"
        Me.PicProfiliC.Size = New System.Drawing.Size(1161, 526)
        Me.PicProfiliC.TabIndex = 55
        Me.PicProfiliC.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1185, 810)
        Me.TabControl1.TabIndex = 56
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.BtnSalvaH)
        Me.TabPage1.Controls.Add(Me.BtnApriH)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TxtFcH)
        Me.TabPage1.Controls.Add(Me.CboEmissH)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.GrpVis)
        Me.TabPage1.Controls.Add(Me.PicProfiliH)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TxtPhitH)
        Me.TabPage1.Controls.Add(Me.BtnAggH)
        Me.TabPage1.Controls.Add(Me.GrdProfiliH)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1177, 784)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Riscaldamento"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Heating
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'BtnSalvaH
        '
        Me.BtnSalvaH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSalvaH.Location = New System.Drawing.Point(770, 202)
        Me.BtnSalvaH.Name = "BtnSalvaH"
        Me.BtnSalvaH.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalvaH.TabIndex = 60
        Me.BtnSalvaH.Tag = "0"
        Me.BtnSalvaH.Text = "Salva in archivio"
        Me.BtnSalvaH.UseVisualStyleBackColor = True
        '
        'BtnApriH
        '
        Me.BtnApriH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnApriH.Location = New System.Drawing.Point(684, 202)
        Me.BtnApriH.Name = "BtnApriH"
        Me.BtnApriH.Size = New System.Drawing.Size(80, 40)
        Me.BtnApriH.TabIndex = 59
        Me.BtnApriH.Tag = "0"
        Me.BtnApriH.Text = "Apri da archivio"
        Me.BtnApriH.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(694, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Frazione convettiva"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtFcH
        '
        Me.TxtFcH.Location = New System.Drawing.Point(800, 22)
        Me.TxtFcH.Name = "TxtFcH"
        Me.TxtFcH.Size = New System.Drawing.Size(50, 20)
        Me.TxtFcH.TabIndex = 58
        '
        'CboEmissH
        '
        Me.CboEmissH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEmissH.FormattingEnabled = True
        Me.CboEmissH.Items.AddRange(New Object() {"Ventilconvettori", "Termoconvettori", "Radiatori (multicolonna)", "Radiatori (pannelli doppi e tripli)", "Radiatori (pannello singolo)", "Pannelli annegati", "Pannelli radianti a soffitto", "Tubi radianti", "Riscaldatori a infrarossi"})
        Me.CboEmissH.Location = New System.Drawing.Point(500, 21)
        Me.CboEmissH.Name = "CboEmissH"
        Me.CboEmissH.Size = New System.Drawing.Size(170, 21)
        Me.CboEmissH.TabIndex = 56
        Me.CboEmissH.Tag = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(385, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Terminali di emissione"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.BtnSalvaC)
        Me.TabPage2.Controls.Add(Me.BtnApriC)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TxtFcC)
        Me.TabPage2.Controls.Add(Me.CboEmissC)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.PicProfiliC)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.TxtPhiC)
        Me.TabPage2.Controls.Add(Me.BtnAggC)
        Me.TabPage2.Controls.Add(Me.GrdProfiliC)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1177, 784)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Raffrescamento"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Cooling
        Me.PictureBox2.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 82
        Me.PictureBox2.TabStop = False
        '
        'BtnSalvaC
        '
        Me.BtnSalvaC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSalvaC.Location = New System.Drawing.Point(770, 202)
        Me.BtnSalvaC.Name = "BtnSalvaC"
        Me.BtnSalvaC.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalvaC.TabIndex = 62
        Me.BtnSalvaC.Tag = "1"
        Me.BtnSalvaC.Text = "Salva in archivio"
        Me.BtnSalvaC.UseVisualStyleBackColor = True
        '
        'BtnApriC
        '
        Me.BtnApriC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnApriC.Location = New System.Drawing.Point(684, 202)
        Me.BtnApriC.Name = "BtnApriC"
        Me.BtnApriC.Size = New System.Drawing.Size(80, 40)
        Me.BtnApriC.TabIndex = 61
        Me.BtnApriC.Tag = "1"
        Me.BtnApriC.Text = "Apri da archivio"
        Me.BtnApriC.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(694, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Frazione convettiva"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtFcC
        '
        Me.TxtFcC.Location = New System.Drawing.Point(800, 21)
        Me.TxtFcC.Name = "TxtFcC"
        Me.TxtFcC.Size = New System.Drawing.Size(50, 20)
        Me.TxtFcC.TabIndex = 60
        '
        'CboEmissC
        '
        Me.CboEmissC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEmissC.FormattingEnabled = True
        Me.CboEmissC.Items.AddRange(New Object() {"Ventilconvettori", "Altro"})
        Me.CboEmissC.Location = New System.Drawing.Point(500, 21)
        Me.CboEmissC.Name = "CboEmissC"
        Me.CboEmissC.Size = New System.Drawing.Size(170, 21)
        Me.CboEmissC.TabIndex = 58
        Me.CboEmissC.Tag = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(385, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Terminali di emissione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DtpFinC)
        Me.GroupBox1.Controls.Add(Me.DtpIniC)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 191)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 55)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Visualizza"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(296, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "a"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "da"
        '
        'DtpFinC
        '
        Me.DtpFinC.Location = New System.Drawing.Point(315, 21)
        Me.DtpFinC.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFinC.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpFinC.Name = "DtpFinC"
        Me.DtpFinC.Size = New System.Drawing.Size(200, 20)
        Me.DtpFinC.TabIndex = 32
        Me.DtpFinC.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIniC
        '
        Me.DtpIniC.Location = New System.Drawing.Point(45, 21)
        Me.DtpIniC.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIniC.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpIniC.Name = "DtpIniC"
        Me.DtpIniC.Size = New System.Drawing.Size(200, 20)
        Me.DtpIniC.TabIndex = 31
        Me.DtpIniC.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'FrmPhiPn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1209, 834)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmPhiPn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impianti di riscaldamento e raffrescamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GrdProfiliH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdProfiliC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProfiliH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpVis.ResumeLayout(False)
        Me.GrpVis.PerformLayout()
        CType(Me.PicProfiliC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtPhitH As System.Windows.Forms.TextBox
    Friend WithEvents TxtPhiC As System.Windows.Forms.TextBox
    Friend WithEvents GrdProfiliC As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAggC As System.Windows.Forms.Button
    Friend WithEvents GrdProfiliH As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAggH As System.Windows.Forms.Button
    Friend WithEvents PicProfiliH As System.Windows.Forms.PictureBox
    Friend WithEvents GrpVis As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtpFinH As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIniH As System.Windows.Forms.DateTimePicker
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
    Friend WithEvents PicProfiliC As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpFinC As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIniC As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboEmissH As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CboEmissC As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtFcH As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtFcC As System.Windows.Forms.TextBox
    Friend WithEvents BtnSalvaH As System.Windows.Forms.Button
    Friend WithEvents BtnApriH As System.Windows.Forms.Button
    Friend WithEvents BtnSalvaC As System.Windows.Forms.Button
    Friend WithEvents BtnApriC As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
