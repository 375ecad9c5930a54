<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTerreno
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpPav = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDt = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblDescrPav = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlChiPav = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblChiPav = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.btnPav = New System.Windows.Forms.Button()
        Me.txtP = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtAreaPav = New System.Windows.Forms.TextBox()
        Me.lblUpav = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblSpessPav = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblDw = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblDescrMuro = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlChiMuro = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblChiMuro = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.btnMuro = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblUmuro = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lblSpessMuro = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtZ = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlH = New System.Windows.Forms.Panel()
        Me.txtH = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnlLambda = New System.Windows.Forms.GroupBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LblSpess = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TxtRho = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtCp = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CboTerra = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblRes = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LblChi = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtLambda = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblUbf = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblUbw = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblLs = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.grpAer = New System.Windows.Forms.GroupBox()
        Me.grpScherm = New System.Windows.Forms.GroupBox()
        Me.txtFw = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.rbtSchermEsp = New System.Windows.Forms.RadioButton()
        Me.rbtSchermMed = New System.Windows.Forms.RadioButton()
        Me.rbtSchermPro = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblHv = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtEps = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.grpPavSosp = New System.Windows.Forms.GroupBox()
        Me.lblDescrPavSosp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlChiPavSosp = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblChiPavSosp = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnPavSosp = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblUpavSosp = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSpessPavSosp = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.grpPonti = New System.Windows.Forms.GroupBox()
        Me.btnAggPon = New System.Windows.Forms.Button()
        Me.GrdPon = New System.Windows.Forms.DataGridView()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblHg = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrdThetaV = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.LblHpe = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.LblHpi = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LblDelta = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.grpPav.SuspendLayout()
        Me.pnlChiPav.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlChiMuro.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlH.SuspendLayout()
        Me.pnlLambda.SuspendLayout()
        Me.grpAer.SuspendLayout()
        Me.grpScherm.SuspendLayout()
        Me.grpPavSosp.SuspendLayout()
        Me.pnlChiPavSosp.SuspendLayout()
        Me.grpPonti.SuspendLayout()
        CType(Me.GrdPon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GrdThetaV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpPav
        '
        Me.grpPav.Controls.Add(Me.Label7)
        Me.grpPav.Controls.Add(Me.lblDt)
        Me.grpPav.Controls.Add(Me.Label22)
        Me.grpPav.Controls.Add(Me.Label3)
        Me.grpPav.Controls.Add(Me.lblB)
        Me.grpPav.Controls.Add(Me.Label11)
        Me.grpPav.Controls.Add(Me.lblDescrPav)
        Me.grpPav.Controls.Add(Me.Label5)
        Me.grpPav.Controls.Add(Me.pnlChiPav)
        Me.grpPav.Controls.Add(Me.btnPav)
        Me.grpPav.Controls.Add(Me.txtP)
        Me.grpPav.Controls.Add(Me.Label13)
        Me.grpPav.Controls.Add(Me.Label14)
        Me.grpPav.Controls.Add(Me.Label49)
        Me.grpPav.Controls.Add(Me.txtAreaPav)
        Me.grpPav.Controls.Add(Me.lblUpav)
        Me.grpPav.Controls.Add(Me.Label52)
        Me.grpPav.Controls.Add(Me.Label15)
        Me.grpPav.Controls.Add(Me.Label48)
        Me.grpPav.Controls.Add(Me.Label16)
        Me.grpPav.Controls.Add(Me.lblSpessPav)
        Me.grpPav.Controls.Add(Me.Label50)
        Me.grpPav.ForeColor = System.Drawing.Color.Black
        Me.grpPav.Location = New System.Drawing.Point(12, 126)
        Me.grpPav.Name = "grpPav"
        Me.grpPav.Size = New System.Drawing.Size(665, 132)
        Me.grpPav.TabIndex = 1
        Me.grpPav.TabStop = False
        Me.grpPav.Text = "Pavimento controterra"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(610, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "m"
        '
        'lblDt
        '
        Me.lblDt.BackColor = System.Drawing.SystemColors.Control
        Me.lblDt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDt.Location = New System.Drawing.Point(554, 97)
        Me.lblDt.Name = "lblDt"
        Me.lblDt.Size = New System.Drawing.Size(50, 20)
        Me.lblDt.TabIndex = 41
        Me.lblDt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(486, 94)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 26)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Spessore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "equivalente"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(418, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "m"
        '
        'lblB
        '
        Me.lblB.BackColor = System.Drawing.SystemColors.Control
        Me.lblB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblB.Location = New System.Drawing.Point(362, 97)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(50, 20)
        Me.lblB.TabIndex = 38
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(289, 94)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 26)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Dimensione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "caratteristica"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescrPav
        '
        Me.lblDescrPav.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescrPav.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescrPav.Location = New System.Drawing.Point(186, 17)
        Me.lblDescrPav.Name = "lblDescrPav"
        Me.lblDescrPav.Size = New System.Drawing.Size(468, 20)
        Me.lblDescrPav.TabIndex = 36
        Me.lblDescrPav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(118, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Descrizione"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlChiPav
        '
        Me.pnlChiPav.Controls.Add(Me.Label51)
        Me.pnlChiPav.Controls.Add(Me.lblChiPav)
        Me.pnlChiPav.Controls.Add(Me.Label54)
        Me.pnlChiPav.Location = New System.Drawing.Point(481, 40)
        Me.pnlChiPav.Name = "pnlChiPav"
        Me.pnlChiPav.Size = New System.Drawing.Size(179, 41)
        Me.pnlChiPav.TabIndex = 32
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(129, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 13)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "kJ/m²K"
        '
        'lblChiPav
        '
        Me.lblChiPav.BackColor = System.Drawing.SystemColors.Control
        Me.lblChiPav.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChiPav.Location = New System.Drawing.Point(73, 12)
        Me.lblChiPav.Name = "lblChiPav"
        Me.lblChiPav.Size = New System.Drawing.Size(50, 20)
        Me.lblChiPav.TabIndex = 26
        Me.lblChiPav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(13, 9)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(54, 27)
        Me.Label54.TabIndex = 25
        Me.Label54.Text = "Capacità termica"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPav
        '
        Me.btnPav.Location = New System.Drawing.Point(6, 19)
        Me.btnPav.Name = "btnPav"
        Me.btnPav.Size = New System.Drawing.Size(80, 40)
        Me.btnPav.TabIndex = 31
        Me.btnPav.Text = "Seleziona"
        Me.btnPav.UseVisualStyleBackColor = True
        '
        'txtP
        '
        Me.txtP.Location = New System.Drawing.Point(186, 97)
        Me.txtP.Name = "txtP"
        Me.txtP.Size = New System.Drawing.Size(50, 20)
        Me.txtP.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(242, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "m"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(129, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Perimetro"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(418, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 13)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "W/m²K"
        '
        'txtAreaPav
        '
        Me.txtAreaPav.Location = New System.Drawing.Point(43, 97)
        Me.txtAreaPav.Name = "txtAreaPav"
        Me.txtAreaPav.Size = New System.Drawing.Size(50, 20)
        Me.txtAreaPav.TabIndex = 27
        '
        'lblUpav
        '
        Me.lblUpav.BackColor = System.Drawing.SystemColors.Control
        Me.lblUpav.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUpav.Location = New System.Drawing.Point(362, 52)
        Me.lblUpav.Name = "lblUpav"
        Me.lblUpav.Size = New System.Drawing.Size(50, 20)
        Me.lblUpav.TabIndex = 23
        Me.lblUpav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(289, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(67, 13)
        Me.Label52.TabIndex = 22
        Me.Label52.Text = "Trasmittanza"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(99, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "m²"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(242, 56)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 13)
        Me.Label48.TabIndex = 21
        Me.Label48.Text = "m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Area"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSpessPav
        '
        Me.lblSpessPav.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpessPav.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpessPav.Location = New System.Drawing.Point(186, 52)
        Me.lblSpessPav.Name = "lblSpessPav"
        Me.lblSpessPav.Size = New System.Drawing.Size(50, 20)
        Me.lblSpessPav.TabIndex = 20
        Me.lblSpessPav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(129, 56)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 13)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "Spessore"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblDw)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lblDescrMuro)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.pnlChiMuro)
        Me.GroupBox2.Controls.Add(Me.btnMuro)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.lblUmuro)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.lblSpessMuro)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(665, 147)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Muro controterra"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(610, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "m"
        '
        'lblDw
        '
        Me.lblDw.BackColor = System.Drawing.SystemColors.Control
        Me.lblDw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDw.Location = New System.Drawing.Point(554, 97)
        Me.lblDw.Name = "lblDw"
        Me.lblDw.Size = New System.Drawing.Size(50, 20)
        Me.lblDw.TabIndex = 44
        Me.lblDw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(487, 94)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 26)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "Spessore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "equivalente"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescrMuro
        '
        Me.lblDescrMuro.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescrMuro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescrMuro.Location = New System.Drawing.Point(186, 17)
        Me.lblDescrMuro.Name = "lblDescrMuro"
        Me.lblDescrMuro.Size = New System.Drawing.Size(468, 20)
        Me.lblDescrMuro.TabIndex = 40
        Me.lblDescrMuro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(118, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Descrizione"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlChiMuro
        '
        Me.pnlChiMuro.Controls.Add(Me.Label53)
        Me.pnlChiMuro.Controls.Add(Me.lblChiMuro)
        Me.pnlChiMuro.Controls.Add(Me.Label56)
        Me.pnlChiMuro.Location = New System.Drawing.Point(482, 40)
        Me.pnlChiMuro.Name = "pnlChiMuro"
        Me.pnlChiMuro.Size = New System.Drawing.Size(178, 48)
        Me.pnlChiMuro.TabIndex = 38
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(129, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 13)
        Me.Label53.TabIndex = 36
        Me.Label53.Text = "kJ/m²K"
        '
        'lblChiMuro
        '
        Me.lblChiMuro.BackColor = System.Drawing.SystemColors.Control
        Me.lblChiMuro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChiMuro.Location = New System.Drawing.Point(73, 12)
        Me.lblChiMuro.Name = "lblChiMuro"
        Me.lblChiMuro.Size = New System.Drawing.Size(50, 20)
        Me.lblChiMuro.TabIndex = 35
        Me.lblChiMuro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(13, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(54, 27)
        Me.Label56.TabIndex = 34
        Me.Label56.Text = "Capacità termica"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMuro
        '
        Me.btnMuro.Location = New System.Drawing.Point(6, 19)
        Me.btnMuro.Name = "btnMuro"
        Me.btnMuro.Size = New System.Drawing.Size(80, 40)
        Me.btnMuro.TabIndex = 37
        Me.btnMuro.Text = "Seleziona"
        Me.btnMuro.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(416, 56)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(41, 13)
        Me.Label57.TabIndex = 33
        Me.Label57.Text = "W/m²K"
        '
        'lblUmuro
        '
        Me.lblUmuro.BackColor = System.Drawing.SystemColors.Control
        Me.lblUmuro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmuro.Location = New System.Drawing.Point(360, 52)
        Me.lblUmuro.Name = "lblUmuro"
        Me.lblUmuro.Size = New System.Drawing.Size(50, 20)
        Me.lblUmuro.TabIndex = 32
        Me.lblUmuro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(287, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(67, 13)
        Me.Label59.TabIndex = 31
        Me.Label59.Text = "Trasmittanza"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(128, 56)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 13)
        Me.Label62.TabIndex = 28
        Me.Label62.Text = "Spessore "
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(242, 56)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 13)
        Me.Label60.TabIndex = 30
        Me.Label60.Text = "m"
        '
        'lblSpessMuro
        '
        Me.lblSpessMuro.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpessMuro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpessMuro.Location = New System.Drawing.Point(186, 52)
        Me.lblSpessMuro.Name = "lblSpessMuro"
        Me.lblSpessMuro.Size = New System.Drawing.Size(50, 20)
        Me.lblSpessMuro.TabIndex = 29
        Me.lblSpessMuro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtZ)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.pnlH)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(452, 58)
        Me.GroupBox4.TabIndex = 46
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Altezza media della parete (rispetto il livello del terreno)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(63, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Al di sotto"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZ
        '
        Me.txtZ.Location = New System.Drawing.Point(122, 25)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(50, 20)
        Me.txtZ.TabIndex = 27
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(178, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "m"
        '
        'pnlH
        '
        Me.pnlH.Controls.Add(Me.txtH)
        Me.pnlH.Controls.Add(Me.Label18)
        Me.pnlH.Controls.Add(Me.Label17)
        Me.pnlH.Location = New System.Drawing.Point(233, 17)
        Me.pnlH.Name = "pnlH"
        Me.pnlH.Size = New System.Drawing.Size(206, 35)
        Me.pnlH.TabIndex = 32
        Me.pnlH.Visible = False
        '
        'txtH
        '
        Me.txtH.Location = New System.Drawing.Point(119, 9)
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(50, 20)
        Me.txtH.TabIndex = 30
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(57, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Al di sopra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(175, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "m"
        '
        'pnlLambda
        '
        Me.pnlLambda.Controls.Add(Me.Label67)
        Me.pnlLambda.Controls.Add(Me.Label27)
        Me.pnlLambda.Controls.Add(Me.LblSpess)
        Me.pnlLambda.Controls.Add(Me.Label63)
        Me.pnlLambda.Controls.Add(Me.TxtRho)
        Me.pnlLambda.Controls.Add(Me.Label58)
        Me.pnlLambda.Controls.Add(Me.Label61)
        Me.pnlLambda.Controls.Add(Me.TxtCp)
        Me.pnlLambda.Controls.Add(Me.Label33)
        Me.pnlLambda.Controls.Add(Me.Label55)
        Me.pnlLambda.Controls.Add(Me.CboTerra)
        Me.pnlLambda.Controls.Add(Me.Label25)
        Me.pnlLambda.Controls.Add(Me.LblRes)
        Me.pnlLambda.Controls.Add(Me.Label28)
        Me.pnlLambda.Controls.Add(Me.Label30)
        Me.pnlLambda.Controls.Add(Me.LblChi)
        Me.pnlLambda.Controls.Add(Me.Label32)
        Me.pnlLambda.Controls.Add(Me.TxtLambda)
        Me.pnlLambda.Controls.Add(Me.Label29)
        Me.pnlLambda.Controls.Add(Me.Label34)
        Me.pnlLambda.ForeColor = System.Drawing.Color.Black
        Me.pnlLambda.Location = New System.Drawing.Point(12, 433)
        Me.pnlLambda.Name = "pnlLambda"
        Me.pnlLambda.Size = New System.Drawing.Size(371, 183)
        Me.pnlLambda.TabIndex = 0
        Me.pnlLambda.TabStop = False
        Me.pnlLambda.Text = "Terreno"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(45, 35)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 13)
        Me.Label67.TabIndex = 47
        Me.Label67.Text = "Tipo"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(318, 73)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "m"
        '
        'LblSpess
        '
        Me.LblSpess.BackColor = System.Drawing.SystemColors.Control
        Me.LblSpess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSpess.Location = New System.Drawing.Point(262, 69)
        Me.LblSpess.Name = "LblSpess"
        Me.LblSpess.Size = New System.Drawing.Size(50, 20)
        Me.LblSpess.TabIndex = 45
        Me.LblSpess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(205, 73)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(51, 13)
        Me.Label63.TabIndex = 44
        Me.Label63.Text = "Spessore"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtRho
        '
        Me.TxtRho.Location = New System.Drawing.Point(79, 69)
        Me.TxtRho.Name = "TxtRho"
        Me.TxtRho.Size = New System.Drawing.Size(50, 20)
        Me.TxtRho.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(135, 73)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(35, 13)
        Me.Label58.TabIndex = 42
        Me.Label58.Text = "kg/m³"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(30, 70)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(43, 13)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "Densità"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCp
        '
        Me.TxtCp.Location = New System.Drawing.Point(79, 139)
        Me.TxtCp.Name = "TxtCp"
        Me.TxtCp.Size = New System.Drawing.Size(50, 20)
        Me.TxtCp.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(135, 143)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 13)
        Me.Label33.TabIndex = 39
        Me.Label33.Text = "J/kgK"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(24, 133)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(49, 26)
        Me.Label55.TabIndex = 38
        Me.Label55.Text = "Calore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "specifico"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboTerra
        '
        Me.CboTerra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTerra.FormattingEnabled = True
        Me.CboTerra.Location = New System.Drawing.Point(79, 35)
        Me.CboTerra.Name = "CboTerra"
        Me.CboTerra.Size = New System.Drawing.Size(270, 21)
        Me.CboTerra.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(318, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "m²K/W"
        '
        'LblRes
        '
        Me.LblRes.BackColor = System.Drawing.SystemColors.Control
        Me.LblRes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRes.Location = New System.Drawing.Point(262, 104)
        Me.LblRes.Name = "LblRes"
        Me.LblRes.Size = New System.Drawing.Size(50, 20)
        Me.LblRes.TabIndex = 33
        Me.LblRes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(318, 143)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 13)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "kJ/m²K"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(197, 108)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 13)
        Me.Label30.TabIndex = 31
        Me.Label30.Text = "Resistenza"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblChi
        '
        Me.LblChi.BackColor = System.Drawing.SystemColors.Control
        Me.LblChi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblChi.Location = New System.Drawing.Point(262, 139)
        Me.LblChi.Name = "LblChi"
        Me.LblChi.Size = New System.Drawing.Size(50, 20)
        Me.LblChi.TabIndex = 34
        Me.LblChi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(191, 135)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 29)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Capacità termica"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLambda
        '
        Me.TxtLambda.Location = New System.Drawing.Point(79, 104)
        Me.TxtLambda.Name = "TxtLambda"
        Me.TxtLambda.Size = New System.Drawing.Size(50, 20)
        Me.TxtLambda.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(135, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "W/mK"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 105)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 13)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "Conduttività"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(223, 37)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "W/m²K"
        '
        'lblUbf
        '
        Me.lblUbf.BackColor = System.Drawing.SystemColors.Control
        Me.lblUbf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUbf.Location = New System.Drawing.Point(167, 33)
        Me.lblUbf.Name = "lblUbf"
        Me.lblUbf.Size = New System.Drawing.Size(50, 20)
        Me.lblUbf.TabIndex = 17
        Me.lblUbf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(36, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(125, 26)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "Trasmittanza equivalente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pavimento-terr" &
    "eno"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(223, 72)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 13)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "W/m²K"
        '
        'lblUbw
        '
        Me.lblUbw.BackColor = System.Drawing.SystemColors.Control
        Me.lblUbw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUbw.Location = New System.Drawing.Point(167, 68)
        Me.lblUbw.Name = "lblUbw"
        Me.lblUbw.Size = New System.Drawing.Size(50, 20)
        Me.lblUbw.TabIndex = 20
        Me.lblUbw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(36, 65)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(125, 26)
        Me.Label39.TabIndex = 19
        Me.Label39.Text = "Trasmittanza equivalente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "muro-terreno"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(223, 107)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 13)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "W/K"
        '
        'lblLs
        '
        Me.lblLs.BackColor = System.Drawing.SystemColors.Control
        Me.lblLs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLs.Location = New System.Drawing.Point(167, 103)
        Me.lblLs.Name = "lblLs"
        Me.lblLs.Size = New System.Drawing.Size(50, 20)
        Me.lblLs.TabIndex = 20
        Me.lblLs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(27, 100)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(134, 26)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "Coefficiente di trasmissione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verso il terr" &
    "eno"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpAer
        '
        Me.grpAer.Controls.Add(Me.grpScherm)
        Me.grpAer.Controls.Add(Me.Label45)
        Me.grpAer.Controls.Add(Me.lblHv)
        Me.grpAer.Controls.Add(Me.Label47)
        Me.grpAer.Controls.Add(Me.Label40)
        Me.grpAer.Controls.Add(Me.txtEps)
        Me.grpAer.Controls.Add(Me.Label42)
        Me.grpAer.Controls.Add(Me.txtV)
        Me.grpAer.Controls.Add(Me.Label43)
        Me.grpAer.Controls.Add(Me.Label44)
        Me.grpAer.ForeColor = System.Drawing.Color.Black
        Me.grpAer.Location = New System.Drawing.Point(691, 11)
        Me.grpAer.Name = "grpAer"
        Me.grpAer.Size = New System.Drawing.Size(277, 247)
        Me.grpAer.TabIndex = 22
        Me.grpAer.TabStop = False
        Me.grpAer.Text = "Aerazione"
        Me.grpAer.Visible = False
        '
        'grpScherm
        '
        Me.grpScherm.Controls.Add(Me.txtFw)
        Me.grpScherm.Controls.Add(Me.Label46)
        Me.grpScherm.Controls.Add(Me.rbtSchermEsp)
        Me.grpScherm.Controls.Add(Me.rbtSchermMed)
        Me.grpScherm.Controls.Add(Me.rbtSchermPro)
        Me.grpScherm.ForeColor = System.Drawing.Color.Black
        Me.grpScherm.Location = New System.Drawing.Point(14, 24)
        Me.grpScherm.Name = "grpScherm"
        Me.grpScherm.Size = New System.Drawing.Size(247, 83)
        Me.grpScherm.TabIndex = 41
        Me.grpScherm.TabStop = False
        Me.grpScherm.Text = "Fattore di schermatura del vento"
        '
        'txtFw
        '
        Me.txtFw.Location = New System.Drawing.Point(153, 50)
        Me.txtFw.Name = "txtFw"
        Me.txtFw.Size = New System.Drawing.Size(50, 20)
        Me.txtFw.TabIndex = 35
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(127, 54)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(18, 13)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "fw"
        '
        'rbtSchermEsp
        '
        Me.rbtSchermEsp.AutoSize = True
        Me.rbtSchermEsp.Location = New System.Drawing.Point(164, 22)
        Me.rbtSchermEsp.Name = "rbtSchermEsp"
        Me.rbtSchermEsp.Size = New System.Drawing.Size(63, 17)
        Me.rbtSchermEsp.TabIndex = 2
        Me.rbtSchermEsp.Tag = ""
        Me.rbtSchermEsp.Text = "Esposto"
        Me.rbtSchermEsp.UseVisualStyleBackColor = True
        '
        'rbtSchermMed
        '
        Me.rbtSchermMed.AutoSize = True
        Me.rbtSchermMed.Location = New System.Drawing.Point(97, 22)
        Me.rbtSchermMed.Name = "rbtSchermMed"
        Me.rbtSchermMed.Size = New System.Drawing.Size(54, 17)
        Me.rbtSchermMed.TabIndex = 1
        Me.rbtSchermMed.Tag = ""
        Me.rbtSchermMed.Text = "Medio"
        Me.rbtSchermMed.UseVisualStyleBackColor = True
        '
        'rbtSchermPro
        '
        Me.rbtSchermPro.AutoSize = True
        Me.rbtSchermPro.Location = New System.Drawing.Point(22, 22)
        Me.rbtSchermPro.Name = "rbtSchermPro"
        Me.rbtSchermPro.Size = New System.Drawing.Size(62, 17)
        Me.rbtSchermPro.TabIndex = 0
        Me.rbtSchermPro.Tag = ""
        Me.rbtSchermPro.Text = "Protetto"
        Me.rbtSchermPro.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(223, 209)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 13)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "W/K"
        '
        'lblHv
        '
        Me.lblHv.BackColor = System.Drawing.SystemColors.Control
        Me.lblHv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHv.Location = New System.Drawing.Point(167, 205)
        Me.lblHv.Name = "lblHv"
        Me.lblHv.Size = New System.Drawing.Size(50, 20)
        Me.lblHv.TabIndex = 39
        Me.lblHv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(80, 202)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 26)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "Dispersioni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per ventilazione"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(65, 160)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 26)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "Area delle aperture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per ventilazione"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEps
        '
        Me.txtEps.Location = New System.Drawing.Point(167, 163)
        Me.txtEps.Name = "txtEps"
        Me.txtEps.Size = New System.Drawing.Size(50, 20)
        Me.txtEps.TabIndex = 36
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(223, 167)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 13)
        Me.Label42.TabIndex = 35
        Me.Label42.Text = "m²/m"
        '
        'txtV
        '
        Me.txtV.Location = New System.Drawing.Point(167, 121)
        Me.txtV.Name = "txtV"
        Me.txtV.Size = New System.Drawing.Size(50, 20)
        Me.txtV.TabIndex = 34
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(223, 125)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(25, 13)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "m/s"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(69, 125)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 13)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "Velocità del vento"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpPavSosp
        '
        Me.grpPavSosp.Controls.Add(Me.lblDescrPavSosp)
        Me.grpPavSosp.Controls.Add(Me.Label2)
        Me.grpPavSosp.Controls.Add(Me.pnlChiPavSosp)
        Me.grpPavSosp.Controls.Add(Me.btnPavSosp)
        Me.grpPavSosp.Controls.Add(Me.Label6)
        Me.grpPavSosp.Controls.Add(Me.lblUpavSosp)
        Me.grpPavSosp.Controls.Add(Me.Label8)
        Me.grpPavSosp.Controls.Add(Me.Label10)
        Me.grpPavSosp.Controls.Add(Me.lblSpessPavSosp)
        Me.grpPavSosp.Controls.Add(Me.Label21)
        Me.grpPavSosp.ForeColor = System.Drawing.Color.Black
        Me.grpPavSosp.Location = New System.Drawing.Point(12, 11)
        Me.grpPavSosp.Name = "grpPavSosp"
        Me.grpPavSosp.Size = New System.Drawing.Size(665, 101)
        Me.grpPavSosp.TabIndex = 23
        Me.grpPavSosp.TabStop = False
        Me.grpPavSosp.Text = "Pavimento sospeso"
        '
        'lblDescrPavSosp
        '
        Me.lblDescrPavSosp.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescrPavSosp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescrPavSosp.Location = New System.Drawing.Point(186, 24)
        Me.lblDescrPavSosp.Name = "lblDescrPavSosp"
        Me.lblDescrPavSosp.Size = New System.Drawing.Size(468, 20)
        Me.lblDescrPavSosp.TabIndex = 34
        Me.lblDescrPavSosp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Descrizione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlChiPavSosp
        '
        Me.pnlChiPavSosp.Controls.Add(Me.Label1)
        Me.pnlChiPavSosp.Controls.Add(Me.lblChiPavSosp)
        Me.pnlChiPavSosp.Controls.Add(Me.Label4)
        Me.pnlChiPavSosp.Location = New System.Drawing.Point(481, 50)
        Me.pnlChiPavSosp.Name = "pnlChiPavSosp"
        Me.pnlChiPavSosp.Size = New System.Drawing.Size(179, 45)
        Me.pnlChiPavSosp.TabIndex = 32
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(129, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "kJ/m²K"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChiPavSosp
        '
        Me.lblChiPavSosp.BackColor = System.Drawing.SystemColors.Control
        Me.lblChiPavSosp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChiPavSosp.Location = New System.Drawing.Point(73, 14)
        Me.lblChiPavSosp.Name = "lblChiPavSosp"
        Me.lblChiPavSosp.Size = New System.Drawing.Size(50, 20)
        Me.lblChiPavSosp.TabIndex = 26
        Me.lblChiPavSosp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(13, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 27)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Capacità termica"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPavSosp
        '
        Me.btnPavSosp.Location = New System.Drawing.Point(6, 19)
        Me.btnPavSosp.Name = "btnPavSosp"
        Me.btnPavSosp.Size = New System.Drawing.Size(80, 40)
        Me.btnPavSosp.TabIndex = 31
        Me.btnPavSosp.Text = "Seleziona"
        Me.btnPavSosp.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(418, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "W/m²K"
        '
        'lblUpavSosp
        '
        Me.lblUpavSosp.BackColor = System.Drawing.SystemColors.Control
        Me.lblUpavSosp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUpavSosp.Location = New System.Drawing.Point(362, 64)
        Me.lblUpavSosp.Name = "lblUpavSosp"
        Me.lblUpavSosp.Size = New System.Drawing.Size(50, 20)
        Me.lblUpavSosp.TabIndex = 23
        Me.lblUpavSosp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(289, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Trasmittanza"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(242, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "m"
        '
        'lblSpessPavSosp
        '
        Me.lblSpessPavSosp.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpessPavSosp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpessPavSosp.Location = New System.Drawing.Point(186, 64)
        Me.lblSpessPavSosp.Name = "lblSpessPavSosp"
        Me.lblSpessPavSosp.Size = New System.Drawing.Size(50, 20)
        Me.lblSpessPavSosp.TabIndex = 20
        Me.lblSpessPavSosp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(129, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Spessore"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpPonti
        '
        Me.grpPonti.Controls.Add(Me.btnAggPon)
        Me.grpPonti.Controls.Add(Me.GrdPon)
        Me.grpPonti.Location = New System.Drawing.Point(12, 630)
        Me.grpPonti.Name = "grpPonti"
        Me.grpPonti.Size = New System.Drawing.Size(665, 232)
        Me.grpPonti.TabIndex = 27
        Me.grpPonti.TabStop = False
        Me.grpPonti.Text = "Ponti termici"
        '
        'btnAggPon
        '
        Me.btnAggPon.Location = New System.Drawing.Point(14, 21)
        Me.btnAggPon.Name = "btnAggPon"
        Me.btnAggPon.Size = New System.Drawing.Size(48, 43)
        Me.btnAggPon.TabIndex = 3
        Me.btnAggPon.Text = "+"
        Me.btnAggPon.UseVisualStyleBackColor = True
        '
        'GrdPon
        '
        Me.GrdPon.AllowUserToAddRows = False
        Me.GrdPon.AllowUserToDeleteRows = False
        Me.GrdPon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdPon.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdPon.BackgroundColor = System.Drawing.Color.White
        Me.GrdPon.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPon.ColumnHeadersHeight = 45
        Me.GrdPon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdPon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column25, Me.Column26, Me.Column27, Me.Column21, Me.Column22, Me.Column23})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPon.DefaultCellStyle = DataGridViewCellStyle4
        Me.GrdPon.EnableHeadersVisualStyles = False
        Me.GrdPon.Location = New System.Drawing.Point(13, 20)
        Me.GrdPon.Name = "GrdPon"
        Me.GrdPon.ReadOnly = True
        Me.GrdPon.RowHeadersWidth = 50
        Me.GrdPon.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdPon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrdPon.Size = New System.Drawing.Size(641, 203)
        Me.GrdPon.TabIndex = 4
        '
        'Column25
        '
        Me.Column25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column25.HeaderText = "Descrizione"
        Me.Column25.MinimumWidth = 100
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column26
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column26.HeaderText = "l" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column26.Width = 50
        '
        'Column27
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N3"
        Me.Column27.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column27.HeaderText = "Ψ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W/mK]"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        Me.Column27.Width = 50
        '
        'Column21
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "Modifica"
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column21.HeaderText = ""
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column21.Width = 80
        '
        'Column22
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = "Duplica"
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column22.HeaderText = ""
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Width = 80
        '
        'Column23
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "Elimina"
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column23.HeaderText = ""
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.Width = 80
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(223, 142)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "W/K"
        '
        'lblHg
        '
        Me.lblHg.BackColor = System.Drawing.SystemColors.Control
        Me.lblHg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHg.Location = New System.Drawing.Point(167, 138)
        Me.lblHg.Name = "lblHg"
        Me.lblHg.Size = New System.Drawing.Size(50, 20)
        Me.lblHg.TabIndex = 29
        Me.lblHg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(141, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 13)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "H"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GrdThetaV)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.LblHpe)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.LblHpi)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.LblDelta)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Location = New System.Drawing.Point(691, 272)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 589)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri dinamici"
        '
        'GrdThetaV
        '
        Me.GrdThetaV.AllowUserToAddRows = False
        Me.GrdThetaV.AllowUserToDeleteRows = False
        Me.GrdThetaV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdThetaV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdThetaV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.Format = "N1"
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdThetaV.DefaultCellStyle = DataGridViewCellStyle9
        Me.GrdThetaV.Location = New System.Drawing.Point(14, 197)
        Me.GrdThetaV.Name = "GrdThetaV"
        Me.GrdThetaV.ReadOnly = True
        Me.GrdThetaV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdThetaV.Size = New System.Drawing.Size(251, 384)
        Me.GrdThetaV.TabIndex = 28
        '
        'Column1
        '
        Me.Column1.HeaderText = "Portata termica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W]"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 70
        '
        'Column2
        '
        Me.Column2.HeaderText = "Temperatura virtuale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[°C]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 70
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(223, 141)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(30, 13)
        Me.Label69.TabIndex = 27
        Me.Label69.Text = "W/K"
        '
        'LblHpe
        '
        Me.LblHpe.BackColor = System.Drawing.SystemColors.Control
        Me.LblHpe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblHpe.Location = New System.Drawing.Point(167, 137)
        Me.LblHpe.Name = "LblHpe"
        Me.LblHpe.Size = New System.Drawing.Size(50, 20)
        Me.LblHpe.TabIndex = 26
        Me.LblHpe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(24, 134)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(137, 26)
        Me.Label71.TabIndex = 25
        Me.Label71.Text = "Coefficiente di trasferimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "periodico esterno"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(223, 89)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(30, 13)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "W/K"
        '
        'LblHpi
        '
        Me.LblHpi.BackColor = System.Drawing.SystemColors.Control
        Me.LblHpi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblHpi.Location = New System.Drawing.Point(167, 85)
        Me.LblHpi.Name = "LblHpi"
        Me.LblHpi.Size = New System.Drawing.Size(50, 20)
        Me.LblHpi.TabIndex = 23
        Me.LblHpi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(24, 82)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(137, 26)
        Me.Label68.TabIndex = 22
        Me.Label68.Text = "Coefficiente di trasferimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "periodico interno"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(223, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 13)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "m"
        '
        'LblDelta
        '
        Me.LblDelta.BackColor = System.Drawing.SystemColors.Control
        Me.LblDelta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDelta.Location = New System.Drawing.Point(167, 37)
        Me.LblDelta.Name = "LblDelta"
        Me.LblDelta.Size = New System.Drawing.Size(50, 20)
        Me.LblDelta.TabIndex = 20
        Me.LblDelta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(47, 34)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(114, 26)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "Profondità di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "penetrazione periodica"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.lblUbf)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.lblHg)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.lblLs)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.lblUbw)
        Me.GroupBox3.Location = New System.Drawing.Point(399, 434)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(278, 183)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parametri stazionari"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(151, 147)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(10, 12)
        Me.Label64.TabIndex = 31
        Me.Label64.Text = "g"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmTerreno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(980, 873)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpPonti)
        Me.Controls.Add(Me.grpPavSosp)
        Me.Controls.Add(Me.grpAer)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnlLambda)
        Me.Controls.Add(Me.grpPav)
        Me.Name = "FrmTerreno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Su terreno"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpPav.ResumeLayout(False)
        Me.grpPav.PerformLayout()
        Me.pnlChiPav.ResumeLayout(False)
        Me.pnlChiPav.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlChiMuro.ResumeLayout(False)
        Me.pnlChiMuro.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlH.ResumeLayout(False)
        Me.pnlH.PerformLayout()
        Me.pnlLambda.ResumeLayout(False)
        Me.pnlLambda.PerformLayout()
        Me.grpAer.ResumeLayout(False)
        Me.grpAer.PerformLayout()
        Me.grpScherm.ResumeLayout(False)
        Me.grpScherm.PerformLayout()
        Me.grpPavSosp.ResumeLayout(False)
        Me.grpPavSosp.PerformLayout()
        Me.pnlChiPavSosp.ResumeLayout(False)
        Me.pnlChiPavSosp.PerformLayout()
        Me.grpPonti.ResumeLayout(False)
        CType(Me.GrdPon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GrdThetaV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpPav As GroupBox
    Friend WithEvents txtP As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtAreaPav As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtH As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtZ As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents pnlLambda As GroupBox
    Friend WithEvents TxtLambda As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents lblUbf As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents lblUbw As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents lblLs As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents grpAer As GroupBox
    Friend WithEvents Label40 As Label
    Friend WithEvents txtEps As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtV As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents lblHv As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents grpScherm As GroupBox
    Friend WithEvents txtFw As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents rbtSchermEsp As RadioButton
    Friend WithEvents rbtSchermMed As RadioButton
    Friend WithEvents rbtSchermPro As RadioButton
    Friend WithEvents pnlH As Panel
    Friend WithEvents Label49 As Label
    Friend WithEvents lblUpav As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents lblSpessPav As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents lblChiPav As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents lblChiMuro As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents lblUmuro As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents lblSpessMuro As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents btnPav As Button
    Friend WithEvents grpPavSosp As GroupBox
    Friend WithEvents btnPavSosp As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblChiPavSosp As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblUpavSosp As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblSpessPavSosp As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents btnMuro As Button
    Friend WithEvents pnlChiPav As Panel
    Friend WithEvents pnlChiMuro As Panel
    Friend WithEvents pnlChiPavSosp As Panel
    Friend WithEvents lblDescrPav As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblDescrPavSosp As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblDescrMuro As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblB As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblDt As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblDw As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents grpPonti As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents lblHg As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents LblRes As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents LblChi As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents CboTerra As ComboBox
    Friend WithEvents TxtRho As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents TxtCp As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents LblSpess As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label69 As Label
    Friend WithEvents LblHpe As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents LblHpi As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents LblDelta As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GrdThetaV As DataGridView
    Friend WithEvents btnAggPon As Button
    Friend WithEvents GrdPon As DataGridView
    Friend WithEvents Column25 As DataGridViewTextBoxColumn
    Friend WithEvents Column26 As DataGridViewTextBoxColumn
    Friend WithEvents Column27 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewButtonColumn
    Friend WithEvents Column22 As DataGridViewButtonColumn
    Friend WithEvents Column23 As DataGridViewButtonColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Label64 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label18 As Label
End Class
