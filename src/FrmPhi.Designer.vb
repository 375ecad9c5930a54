<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPhi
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.rbtAnno = New System.Windows.Forms.RadioButton()
        Me.rbtRisc = New System.Windows.Forms.RadioButton()
        Me.rbtEstate = New System.Windows.Forms.RadioButton()
        Me.rbtUte = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboZona = New System.Windows.Forms.ComboBox()
        Me.NrSuddiv = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ChrOreFreqPhi = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ChrPercPhi = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ChrOrexMeseFreqPhi = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NrSuddiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ChrOreFreqPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.ChrPercPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.ChrOrexMeseFreqPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlDate)
        Me.GroupBox2.Controls.Add(Me.rbtAnno)
        Me.GroupBox2.Controls.Add(Me.rbtRisc)
        Me.GroupBox2.Controls.Add(Me.rbtEstate)
        Me.GroupBox2.Controls.Add(Me.rbtUte)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 98)
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Periodo"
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
        Me.rbtRisc.TabStop = True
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
        Me.rbtEstate.TabStop = True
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CboZona)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(493, 64)
        Me.GroupBox3.TabIndex = 127
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Visualizza"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Zona termica"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboZona
        '
        Me.CboZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboZona.FormattingEnabled = True
        Me.CboZona.Location = New System.Drawing.Point(118, 23)
        Me.CboZona.Name = "CboZona"
        Me.CboZona.Size = New System.Drawing.Size(301, 21)
        Me.CboZona.TabIndex = 59
        '
        'NrSuddiv
        '
        Me.NrSuddiv.Location = New System.Drawing.Point(114, 10)
        Me.NrSuddiv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NrSuddiv.Name = "NrSuddiv"
        Me.NrSuddiv.Size = New System.Drawing.Size(50, 20)
        Me.NrSuddiv.TabIndex = 62
        Me.NrSuddiv.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Numero suddivisioni"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 186)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(963, 583)
        Me.TabControl1.TabIndex = 128
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ChrOreFreqPhi)
        Me.TabPage1.Controls.Add(Me.NrSuddiv)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(955, 557)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Distribuzione % delle potenze"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ChrOreFreqPhi
        '
        Me.ChrOreFreqPhi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrOreFreqPhi.Location = New System.Drawing.Point(6, 46)
        Me.ChrOreFreqPhi.Name = "ChrOreFreqPhi"
        Me.ChrOreFreqPhi.Size = New System.Drawing.Size(943, 505)
        Me.ChrOreFreqPhi.TabIndex = 127
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ChrPercPhi)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(955, 557)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Andamento % delle potenze"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ChrPercPhi
        '
        Me.ChrPercPhi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrPercPhi.Location = New System.Drawing.Point(6, 6)
        Me.ChrPercPhi.Name = "ChrPercPhi"
        Me.ChrPercPhi.Size = New System.Drawing.Size(943, 545)
        Me.ChrPercPhi.TabIndex = 128
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ChrOrexMeseFreqPhi)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(955, 557)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Distribuzione mensile"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ChrOrexMeseFreqPhi
        '
        Me.ChrOrexMeseFreqPhi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrOrexMeseFreqPhi.Location = New System.Drawing.Point(6, 6)
        Me.ChrOrexMeseFreqPhi.Name = "ChrOrexMeseFreqPhi"
        Me.ChrOrexMeseFreqPhi.Size = New System.Drawing.Size(943, 545)
        Me.ChrOrexMeseFreqPhi.TabIndex = 129
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'FrmPhi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 781)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FrmPhi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisi delle potenze"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NrSuddiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.ChrOreFreqPhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.ChrPercPhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.ChrOrexMeseFreqPhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtAnno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRisc As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEstate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUte As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboZona As System.Windows.Forms.ComboBox
    Friend WithEvents NrSuddiv As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ChrOreFreqPhi As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ChrPercPhi As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TtpGrafico As System.Windows.Forms.ToolTip
    Friend WithEvents ChrOrexMeseFreqPhi As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
