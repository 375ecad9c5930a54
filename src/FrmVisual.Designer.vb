<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVisual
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
        Me.components = New System.ComponentModel.Container
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura esterna continua")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione orizzontale")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud-Est")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Est")
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord-Est")
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord")
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Nord-Ovest")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Ovest")
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione Sud-Ovest")
        Dim TreeNode93 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Radiazione diffusa")
        Dim TreeNode94 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati climatici", New System.Windows.Forms.TreeNode() {TreeNode82, TreeNode83, TreeNode84, TreeNode85, TreeNode86, TreeNode87, TreeNode88, TreeNode89, TreeNode90, TreeNode91, TreeNode92, TreeNode93})
        Dim TreeNode95 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carichi per trasmissione")
        Dim TreeNode96 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carichi per ventilazione")
        Dim TreeNode97 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carichi solari")
        Dim TreeNode98 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carichi interni")
        Dim TreeNode99 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Potenza fornita")
        Dim TreeNode100 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura operante")
        Dim TreeNode101 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura dell'aria interna")
        Dim TreeNode102 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperatura media radiante")
        Dim TreeNode103 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Parete1 - S")
        Dim TreeNode104 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temperature superficiali interne", New System.Windows.Forms.TreeNode() {TreeNode103})
        Dim TreeNode105 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Zona", New System.Windows.Forms.TreeNode() {TreeNode95, TreeNode96, TreeNode97, TreeNode98, TreeNode99, TreeNode100, TreeNode101, TreeNode102, TreeNode104})
        Me.BtnEsporta = New System.Windows.Forms.Button
        Me.PrbEsporta = New System.Windows.Forms.ProgressBar
        Me.LblEsporta = New System.Windows.Forms.Label
        Me.BtnAnnulla = New System.Windows.Forms.Button
        Me.TrvEsporta = New System.Windows.Forms.TreeView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LblTempo = New System.Windows.Forms.Label
        Me.GrpVis = New System.Windows.Forms.GroupBox
        Me.BtnAnno = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DtpFin = New System.Windows.Forms.DateTimePicker
        Me.DtpIni = New System.Windows.Forms.DateTimePicker
        Me.PicTemp = New System.Windows.Forms.PictureBox
        Me.PicCarichi = New System.Windows.Forms.PictureBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtTmax = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtTmin = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PicLegTemp = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PicLegCar = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPhiMax = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtPhiMin = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TxtMin = New System.Windows.Forms.TextBox
        Me.ChkMinMax = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtMax = New System.Windows.Forms.TextBox
        Me.CboZona = New System.Windows.Forms.ComboBox
        Me.PicMappa = New System.Windows.Forms.PictureBox
        Me.CboClima = New System.Windows.Forms.ComboBox
        Me.CboDato = New System.Windows.Forms.ComboBox
        Me.GrpVis.SuspendLayout()
        CType(Me.PicTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCarichi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicLegTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PicLegCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PicMappa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnEsporta
        '
        Me.BtnEsporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnEsporta.Location = New System.Drawing.Point(9, 579)
        Me.BtnEsporta.Name = "BtnEsporta"
        Me.BtnEsporta.Size = New System.Drawing.Size(80, 40)
        Me.BtnEsporta.TabIndex = 41
        Me.BtnEsporta.Text = "Esporta"
        Me.BtnEsporta.UseVisualStyleBackColor = True
        '
        'PrbEsporta
        '
        Me.PrbEsporta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrbEsporta.Location = New System.Drawing.Point(95, 634)
        Me.PrbEsporta.Maximum = 8760
        Me.PrbEsporta.Name = "PrbEsporta"
        Me.PrbEsporta.Size = New System.Drawing.Size(1026, 23)
        Me.PrbEsporta.TabIndex = 44
        '
        'LblEsporta
        '
        Me.LblEsporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblEsporta.Location = New System.Drawing.Point(92, 579)
        Me.LblEsporta.Name = "LblEsporta"
        Me.LblEsporta.Size = New System.Drawing.Size(176, 27)
        Me.LblEsporta.TabIndex = 45
        Me.LblEsporta.Text = "Esportazione"
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnulla.Location = New System.Drawing.Point(9, 625)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(80, 40)
        Me.BtnAnnulla.TabIndex = 46
        Me.BtnAnnulla.Text = "Annulla esportazione"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'TrvEsporta
        '
        Me.TrvEsporta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrvEsporta.CheckBoxes = True
        Me.TrvEsporta.Location = New System.Drawing.Point(9, 12)
        Me.TrvEsporta.Name = "TrvEsporta"
        TreeNode82.Name = "NdTemp"
        TreeNode82.Text = "Temperatura"
        TreeNode83.Name = "NdTeRm"
        TreeNode83.Text = "Temperatura esterna continua"
        TreeNode84.Name = "NdRadOrizz"
        TreeNode84.Text = "Radiazione orizzontale"
        TreeNode85.Name = "NdRadSud"
        TreeNode85.Text = "Radiazione Sud"
        TreeNode86.Name = "Nodo5"
        TreeNode86.Text = "Radiazione Sud-Est"
        TreeNode87.Name = "Nodo6"
        TreeNode87.Text = "Radiazione Est"
        TreeNode88.Name = "Nodo7"
        TreeNode88.Text = "Radiazione Nord-Est"
        TreeNode89.Name = "Nodo8"
        TreeNode89.Text = "Radiazione Nord"
        TreeNode90.Name = "Nodo9"
        TreeNode90.Text = "Radiazione Nord-Ovest"
        TreeNode91.Name = "Nodo10"
        TreeNode91.Text = "Radiazione Ovest"
        TreeNode92.Name = "Nodo11"
        TreeNode92.Text = "Radiazione Sud-Ovest"
        TreeNode93.Name = "Nodo12"
        TreeNode93.Text = "Radiazione diffusa"
        TreeNode94.Name = "NdClima"
        TreeNode94.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode94.Text = "Dati climatici"
        TreeNode95.Name = "Nodo0"
        TreeNode95.Text = "Carichi per trasmissione"
        TreeNode96.Name = "Nodo16"
        TreeNode96.Text = "Carichi per ventilazione"
        TreeNode97.Name = "Nodo17"
        TreeNode97.Text = "Carichi solari"
        TreeNode98.Name = "Nodo18"
        TreeNode98.Text = "Carichi interni"
        TreeNode99.Name = "Nodo14"
        TreeNode99.Text = "Potenza fornita"
        TreeNode100.Name = "Nodo13"
        TreeNode100.Text = "Temperatura operante"
        TreeNode101.Name = "Nodo0"
        TreeNode101.Text = "Temperatura dell'aria interna"
        TreeNode102.Name = "Nodo1"
        TreeNode102.Text = "Temperatura media radiante"
        TreeNode103.Name = "Nodo1"
        TreeNode103.Text = "Parete1 - S"
        TreeNode104.Name = "Nodo0"
        TreeNode104.Text = "Temperature superficiali interne"
        TreeNode105.Name = "Nodo1"
        TreeNode105.Text = "Zona"
        Me.TrvEsporta.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode94, TreeNode105})
        Me.TrvEsporta.Size = New System.Drawing.Size(258, 561)
        Me.TrvEsporta.TabIndex = 47
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'LblTempo
        '
        Me.LblTempo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblTempo.AutoSize = True
        Me.LblTempo.Location = New System.Drawing.Point(95, 611)
        Me.LblTempo.Name = "LblTempo"
        Me.LblTempo.Size = New System.Drawing.Size(28, 13)
        Me.LblTempo.TabIndex = 48
        Me.LblTempo.Text = "0:00"
        '
        'GrpVis
        '
        Me.GrpVis.Controls.Add(Me.BtnAnno)
        Me.GrpVis.Controls.Add(Me.Label6)
        Me.GrpVis.Controls.Add(Me.Label5)
        Me.GrpVis.Controls.Add(Me.DtpFin)
        Me.GrpVis.Controls.Add(Me.DtpIni)
        Me.GrpVis.Location = New System.Drawing.Point(274, 12)
        Me.GrpVis.Name = "GrpVis"
        Me.GrpVis.Size = New System.Drawing.Size(603, 58)
        Me.GrpVis.TabIndex = 50
        Me.GrpVis.TabStop = False
        Me.GrpVis.Text = "Visualizza/esporta"
        '
        'BtnAnno
        '
        Me.BtnAnno.Location = New System.Drawing.Point(511, 23)
        Me.BtnAnno.Name = "BtnAnno"
        Me.BtnAnno.Size = New System.Drawing.Size(75, 23)
        Me.BtnAnno.TabIndex = 35
        Me.BtnAnno.Text = "Intero anno"
        Me.BtnAnno.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(270, 28)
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
        Me.DtpFin.Location = New System.Drawing.Point(289, 24)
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
        'PicTemp
        '
        Me.PicTemp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicTemp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicTemp.Location = New System.Drawing.Point(6, 62)
        Me.PicTemp.Name = "PicTemp"
        Me.PicTemp.Size = New System.Drawing.Size(827, 461)
        Me.PicTemp.TabIndex = 51
        Me.PicTemp.TabStop = False
        '
        'PicCarichi
        '
        Me.PicCarichi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicCarichi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicCarichi.Location = New System.Drawing.Point(6, 62)
        Me.PicCarichi.Name = "PicCarichi"
        Me.PicCarichi.Size = New System.Drawing.Size(827, 453)
        Me.PicCarichi.TabIndex = 52
        Me.PicCarichi.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(274, 76)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(847, 552)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.PicTemp)
        Me.TabPage1.Controls.Add(Me.PicLegTemp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(839, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Temperature"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtTmax)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtTmin)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(415, 50)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estremi asse Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(178, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "°C"
        '
        'TxtTmax
        '
        Me.TxtTmax.Location = New System.Drawing.Point(328, 20)
        Me.TxtTmax.Name = "TxtTmax"
        Me.TxtTmax.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmax.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(384, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "°C"
        '
        'TxtTmin
        '
        Me.TxtTmin.Location = New System.Drawing.Point(122, 19)
        Me.TxtTmin.Name = "TxtTmin"
        Me.TxtTmin.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmin.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(212, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Temperatura massima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Temperatura minima"
        '
        'PicLegTemp
        '
        Me.PicLegTemp.Location = New System.Drawing.Point(450, 0)
        Me.PicLegTemp.Name = "PicLegTemp"
        Me.PicLegTemp.Size = New System.Drawing.Size(384, 60)
        Me.PicLegTemp.TabIndex = 53
        Me.PicLegTemp.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PicLegCar)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.PicCarichi)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(839, 526)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Carichi"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PicLegCar
        '
        Me.PicLegCar.Location = New System.Drawing.Point(450, 0)
        Me.PicLegCar.Name = "PicLegCar"
        Me.PicLegCar.Size = New System.Drawing.Size(384, 60)
        Me.PicLegCar.TabIndex = 54
        Me.PicLegCar.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TxtPhiMax)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtPhiMin)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(415, 50)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Estremi asse Y"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(178, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "W"
        '
        'TxtPhiMax
        '
        Me.TxtPhiMax.Location = New System.Drawing.Point(328, 20)
        Me.TxtPhiMax.Name = "TxtPhiMax"
        Me.TxtPhiMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMax.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(384, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "W"
        '
        'TxtPhiMin
        '
        Me.TxtPhiMin.Location = New System.Drawing.Point(122, 19)
        Me.TxtPhiMin.Name = "TxtPhiMin"
        Me.TxtPhiMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMin.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(242, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Carico massimo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(44, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Carico minimo"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.CboZona)
        Me.TabPage3.Controls.Add(Me.PicMappa)
        Me.TabPage3.Controls.Add(Me.CboClima)
        Me.TabPage3.Controls.Add(Me.CboDato)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(839, 526)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Mappature annuali"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtMin)
        Me.GroupBox3.Controls.Add(Me.ChkMinMax)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TxtMax)
        Me.GroupBox3.Location = New System.Drawing.Point(507, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(198, 61)
        Me.GroupBox3.TabIndex = 57
        Me.GroupBox3.TabStop = False
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(66, 10)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.ReadOnly = True
        Me.TxtMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtMin.TabIndex = 4
        '
        'ChkMinMax
        '
        Me.ChkMinMax.AutoSize = True
        Me.ChkMinMax.Checked = True
        Me.ChkMinMax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkMinMax.Location = New System.Drawing.Point(135, 21)
        Me.ChkMinMax.Name = "ChkMinMax"
        Me.ChkMinMax.Size = New System.Drawing.Size(57, 30)
        Me.ChkMinMax.TabIndex = 5
        Me.ChkMinMax.Text = "Adatta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scala"
        Me.ChkMinMax.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Minimo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Massimo"
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(66, 36)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.ReadOnly = True
        Me.TxtMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtMax.TabIndex = 1
        '
        'CboZona
        '
        Me.CboZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboZona.FormattingEnabled = True
        Me.CboZona.Location = New System.Drawing.Point(43, 26)
        Me.CboZona.Name = "CboZona"
        Me.CboZona.Size = New System.Drawing.Size(200, 21)
        Me.CboZona.TabIndex = 54
        '
        'PicMappa
        '
        Me.PicMappa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicMappa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicMappa.Location = New System.Drawing.Point(6, 62)
        Me.PicMappa.Name = "PicMappa"
        Me.PicMappa.Size = New System.Drawing.Size(827, 453)
        Me.PicMappa.TabIndex = 53
        Me.PicMappa.TabStop = False
        '
        'CboClima
        '
        Me.CboClima.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClima.FormattingEnabled = True
        Me.CboClima.Items.AddRange(New Object() {"Temperatura", "Radiazione orizzontale", "Radiazione Sud", "Radiazione Sud-Est", "Radiazione Est", "Radiazione Nord-Est", "Radiazione Nord", "Radiazione Nord-Ovest", "Radiazione Ovest", "Radiazione Sud-Ovest", "Radiazione Diffusa"})
        Me.CboClima.Location = New System.Drawing.Point(285, 26)
        Me.CboClima.Name = "CboClima"
        Me.CboClima.Size = New System.Drawing.Size(200, 21)
        Me.CboClima.TabIndex = 56
        Me.CboClima.Visible = False
        '
        'CboDato
        '
        Me.CboDato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDato.FormattingEnabled = True
        Me.CboDato.Items.AddRange(New Object() {"Carichi per trasmissione", "Carichi per ventilazione", "Carichi solari su opaco", "Carichi solari su trasparente", "Carichi interni", "Potenza fornita", "Temperatura operante", "Temperatura dell'aria interna", "Temperatura media radiante"})
        Me.CboDato.Location = New System.Drawing.Point(285, 26)
        Me.CboDato.Name = "CboDato"
        Me.CboDato.Size = New System.Drawing.Size(200, 21)
        Me.CboDato.TabIndex = 55
        Me.CboDato.Visible = False
        '
        'FrmVisual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1133, 672)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GrpVis)
        Me.Controls.Add(Me.LblTempo)
        Me.Controls.Add(Me.TrvEsporta)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.Controls.Add(Me.LblEsporta)
        Me.Controls.Add(Me.PrbEsporta)
        Me.Controls.Add(Me.BtnEsporta)
        Me.Name = "FrmVisual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esporta dati"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GrpVis.ResumeLayout(False)
        Me.GrpVis.PerformLayout()
        CType(Me.PicTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCarichi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PicLegTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.PicLegCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PicMappa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnEsporta As System.Windows.Forms.Button
    Friend WithEvents PrbEsporta As System.Windows.Forms.ProgressBar
    Friend WithEvents LblEsporta As System.Windows.Forms.Label
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
    Friend WithEvents TrvEsporta As System.Windows.Forms.TreeView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LblTempo As System.Windows.Forms.Label
    Friend WithEvents GrpVis As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents PicTemp As System.Windows.Forms.PictureBox
    Friend WithEvents PicCarichi As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtTmin As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTmax As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtPhiMax As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtPhiMin As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PicLegTemp As System.Windows.Forms.PictureBox
    Friend WithEvents PicLegCar As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CboDato As System.Windows.Forms.ComboBox
    Friend WithEvents CboZona As System.Windows.Forms.ComboBox
    Friend WithEvents PicMappa As System.Windows.Forms.PictureBox
    Friend WithEvents CboClima As System.Windows.Forms.ComboBox
    Friend WithEvents ChkMinMax As System.Windows.Forms.CheckBox
    Friend WithEvents TxtMax As System.Windows.Forms.TextBox
    Friend WithEvents TxtMin As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAnno As System.Windows.Forms.Button
End Class
