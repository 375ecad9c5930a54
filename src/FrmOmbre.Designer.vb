<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOmbre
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ChkOvh = New System.Windows.Forms.CheckBox()
        Me.ChkObst = New System.Windows.Forms.CheckBox()
        Me.ChkFinR = New System.Windows.Forms.CheckBox()
        Me.ChkFinL = New System.Windows.Forms.CheckBox()
        Me.GrpOvh = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtLovh = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDovh = New System.Windows.Forms.TextBox()
        Me.GrpFinR = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtLfinR = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtDfinR = New System.Windows.Forms.TextBox()
        Me.GrpFinL = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtLfinL = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDfinL = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtGamma = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grdDecl = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GrpObst = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtH0 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtLobst = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtHobst = New System.Windows.Forms.TextBox()
        Me.pnlVert = New System.Windows.Forms.Panel()
        Me.rbtOrientSO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientNO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientN = New System.Windows.Forms.RadioButton()
        Me.rbtOrientNE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientSE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientS = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grpOrient = New System.Windows.Forms.GroupBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtHw = New System.Windows.Forms.TextBox()
        Me.TxtLw = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOvh.SuspendLayout()
        Me.GrpFinR.SuspendLayout()
        Me.GrpFinL.SuspendLayout()
        CType(Me.grdDecl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpObst.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOrient.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Icaro.My.Resources.Resources.Finestre_ostruzioni
        Me.PictureBox2.Location = New System.Drawing.Point(588, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(324, 272)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'ChkOvh
        '
        Me.ChkOvh.AutoSize = True
        Me.ChkOvh.Location = New System.Drawing.Point(22, 300)
        Me.ChkOvh.Name = "ChkOvh"
        Me.ChkOvh.Size = New System.Drawing.Size(116, 17)
        Me.ChkOvh.TabIndex = 2
        Me.ChkOvh.Text = "Aggetto orizzontale"
        Me.ChkOvh.UseVisualStyleBackColor = True
        '
        'ChkObst
        '
        Me.ChkObst.AutoSize = True
        Me.ChkObst.Location = New System.Drawing.Point(598, 300)
        Me.ChkObst.Name = "ChkObst"
        Me.ChkObst.Size = New System.Drawing.Size(110, 17)
        Me.ChkObst.TabIndex = 4
        Me.ChkObst.Text = "Ostruzioni esterne"
        Me.ChkObst.UseVisualStyleBackColor = True
        '
        'ChkFinR
        '
        Me.ChkFinR.AutoSize = True
        Me.ChkFinR.Location = New System.Drawing.Point(214, 293)
        Me.ChkFinR.Name = "ChkFinR"
        Me.ChkFinR.Size = New System.Drawing.Size(163, 30)
        Me.ChkFinR.TabIndex = 5
        Me.ChkFinR.Text = "Aggetto verticale destro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(guardando da dentro a fuori)"
        Me.ChkFinR.UseVisualStyleBackColor = True
        '
        'ChkFinL
        '
        Me.ChkFinL.AutoSize = True
        Me.ChkFinL.Location = New System.Drawing.Point(406, 293)
        Me.ChkFinL.Name = "ChkFinL"
        Me.ChkFinL.Size = New System.Drawing.Size(163, 30)
        Me.ChkFinL.TabIndex = 6
        Me.ChkFinL.Text = "Aggetto verticale sinistro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(guardando da dentro a fuori)"
        Me.ChkFinL.UseVisualStyleBackColor = True
        '
        'GrpOvh
        '
        Me.GrpOvh.Controls.Add(Me.Label1)
        Me.GrpOvh.Controls.Add(Me.Label29)
        Me.GrpOvh.Controls.Add(Me.Label24)
        Me.GrpOvh.Controls.Add(Me.Label28)
        Me.GrpOvh.Controls.Add(Me.Label3)
        Me.GrpOvh.Controls.Add(Me.TxtLovh)
        Me.GrpOvh.Controls.Add(Me.Label2)
        Me.GrpOvh.Controls.Add(Me.TxtDovh)
        Me.GrpOvh.Location = New System.Drawing.Point(12, 301)
        Me.GrpOvh.Name = "GrpOvh"
        Me.GrpOvh.Size = New System.Drawing.Size(180, 100)
        Me.GrpOvh.TabIndex = 7
        Me.GrpOvh.TabStop = False
        Me.GrpOvh.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(47, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 12)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "ovh"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(37, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 118
        Me.Label29.Text = "L"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(47, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 12)
        Me.Label24.TabIndex = 117
        Me.Label24.Text = "ovh"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(37, 36)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 13)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "D"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(130, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "m"
        '
        'TxtLovh
        '
        Me.TxtLovh.Location = New System.Drawing.Point(74, 67)
        Me.TxtLovh.Name = "TxtLovh"
        Me.TxtLovh.Size = New System.Drawing.Size(50, 20)
        Me.TxtLovh.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "m"
        '
        'TxtDovh
        '
        Me.TxtDovh.Location = New System.Drawing.Point(74, 32)
        Me.TxtDovh.Name = "TxtDovh"
        Me.TxtDovh.Size = New System.Drawing.Size(50, 20)
        Me.TxtDovh.TabIndex = 1
        '
        'GrpFinR
        '
        Me.GrpFinR.Controls.Add(Me.Label8)
        Me.GrpFinR.Controls.Add(Me.Label31)
        Me.GrpFinR.Controls.Add(Me.Label4)
        Me.GrpFinR.Controls.Add(Me.Label30)
        Me.GrpFinR.Controls.Add(Me.Label5)
        Me.GrpFinR.Controls.Add(Me.TxtLfinR)
        Me.GrpFinR.Controls.Add(Me.Label7)
        Me.GrpFinR.Controls.Add(Me.TxtDfinR)
        Me.GrpFinR.Location = New System.Drawing.Point(204, 301)
        Me.GrpFinR.Name = "GrpFinR"
        Me.GrpFinR.Size = New System.Drawing.Size(180, 100)
        Me.GrpFinR.TabIndex = 8
        Me.GrpFinR.TabStop = False
        Me.GrpFinR.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(47, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 12)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "fin,r"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(37, 71)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 120
        Me.Label31.Text = "L"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(47, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 12)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "fin,r"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(37, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 13)
        Me.Label30.TabIndex = 118
        Me.Label30.Text = "D"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(130, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "m"
        '
        'TxtLfinR
        '
        Me.TxtLfinR.Location = New System.Drawing.Point(74, 67)
        Me.TxtLfinR.Name = "TxtLfinR"
        Me.TxtLfinR.Size = New System.Drawing.Size(50, 20)
        Me.TxtLfinR.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(130, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "m"
        '
        'TxtDfinR
        '
        Me.TxtDfinR.Location = New System.Drawing.Point(74, 32)
        Me.TxtDfinR.Name = "TxtDfinR"
        Me.TxtDfinR.Size = New System.Drawing.Size(50, 20)
        Me.TxtDfinR.TabIndex = 1
        '
        'GrpFinL
        '
        Me.GrpFinL.Controls.Add(Me.Label10)
        Me.GrpFinL.Controls.Add(Me.Label33)
        Me.GrpFinL.Controls.Add(Me.Label12)
        Me.GrpFinL.Controls.Add(Me.Label32)
        Me.GrpFinL.Controls.Add(Me.Label9)
        Me.GrpFinL.Controls.Add(Me.TxtLfinL)
        Me.GrpFinL.Controls.Add(Me.Label11)
        Me.GrpFinL.Controls.Add(Me.TxtDfinL)
        Me.GrpFinL.Location = New System.Drawing.Point(396, 301)
        Me.GrpFinL.Name = "GrpFinL"
        Me.GrpFinL.Size = New System.Drawing.Size(180, 100)
        Me.GrpFinL.TabIndex = 9
        Me.GrpFinL.TabStop = False
        Me.GrpFinL.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(48, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 12)
        Me.Label10.TabIndex = 123
        Me.Label10.Text = "fin,l"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(38, 71)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 122
        Me.Label33.Text = "L"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(48, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 12)
        Me.Label12.TabIndex = 121
        Me.Label12.Text = "fin,l"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(38, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(15, 13)
        Me.Label32.TabIndex = 120
        Me.Label32.Text = "D"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(130, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "m"
        '
        'TxtLfinL
        '
        Me.TxtLfinL.Location = New System.Drawing.Point(74, 67)
        Me.TxtLfinL.Name = "TxtLfinL"
        Me.TxtLfinL.Size = New System.Drawing.Size(50, 20)
        Me.TxtLfinL.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(130, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "m"
        '
        'TxtDfinL
        '
        Me.TxtDfinL.Location = New System.Drawing.Point(74, 32)
        Me.TxtDfinL.Name = "TxtDfinL"
        Me.TxtDfinL.Size = New System.Drawing.Size(50, 20)
        Me.TxtDfinL.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(141, 665)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "°"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Visible = False
        '
        'TxtGamma
        '
        Me.TxtGamma.Location = New System.Drawing.Point(85, 662)
        Me.TxtGamma.Name = "TxtGamma"
        Me.TxtGamma.Size = New System.Drawing.Size(50, 20)
        Me.TxtGamma.TabIndex = 11
        Me.TxtGamma.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 708)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 26)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "( N -> E -> S -> O -> N =" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " -180 -> -90 -> 0 -> 90 -> 180 ° )"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Visible = False
        '
        'grdDecl
        '
        Me.grdDecl.AllowUserToAddRows = False
        Me.grdDecl.AllowUserToDeleteRows = False
        Me.grdDecl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdDecl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDecl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdDecl.DefaultCellStyle = DataGridViewCellStyle6
        Me.grdDecl.Location = New System.Drawing.Point(396, 424)
        Me.grdDecl.Name = "grdDecl"
        Me.grdDecl.ReadOnly = True
        Me.grdDecl.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdDecl.Size = New System.Drawing.Size(516, 401)
        Me.grdDecl.TabIndex = 32
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Giorno"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle1.Format = "N2"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "Declinazione"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 70
        '
        'Column3
        '
        DataGridViewCellStyle2.Format = "N2"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "f_sh"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 60
        '
        'Column4
        '
        DataGridViewCellStyle3.Format = "N2"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.HeaderText = "f_ovh"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 60
        '
        'Column5
        '
        DataGridViewCellStyle4.Format = "N2"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column5.HeaderText = "f_fin"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 60
        '
        'Column6
        '
        DataGridViewCellStyle5.Format = "N2"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column6.HeaderText = "f_obst"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 60
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(396, 408)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Valori medi mensili"
        '
        'GrpObst
        '
        Me.GrpObst.Controls.Add(Me.Label21)
        Me.GrpObst.Controls.Add(Me.Label37)
        Me.GrpObst.Controls.Add(Me.Label25)
        Me.GrpObst.Controls.Add(Me.Label36)
        Me.GrpObst.Controls.Add(Me.Label34)
        Me.GrpObst.Controls.Add(Me.Label35)
        Me.GrpObst.Controls.Add(Me.Label26)
        Me.GrpObst.Controls.Add(Me.TxtH0)
        Me.GrpObst.Controls.Add(Me.Label17)
        Me.GrpObst.Controls.Add(Me.TxtLobst)
        Me.GrpObst.Controls.Add(Me.Label23)
        Me.GrpObst.Controls.Add(Me.TxtHobst)
        Me.GrpObst.Location = New System.Drawing.Point(588, 301)
        Me.GrpObst.Name = "GrpObst"
        Me.GrpObst.Size = New System.Drawing.Size(324, 100)
        Me.GrpObst.TabIndex = 39
        Me.GrpObst.TabStop = False
        Me.GrpObst.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(199, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 12)
        Me.Label21.TabIndex = 129
        Me.Label21.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(189, 36)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 13)
        Me.Label37.TabIndex = 128
        Me.Label37.Text = "H"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(45, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "obst"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(35, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 126
        Me.Label36.Text = "L"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(45, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 12)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "obst"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(35, 36)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 13)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "H"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(271, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "m"
        '
        'TxtH0
        '
        Me.TxtH0.Location = New System.Drawing.Point(215, 32)
        Me.TxtH0.Name = "TxtH0"
        Me.TxtH0.Size = New System.Drawing.Size(50, 20)
        Me.TxtH0.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(130, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "m"
        '
        'TxtLobst
        '
        Me.TxtLobst.Location = New System.Drawing.Point(74, 69)
        Me.TxtLobst.Name = "TxtLobst"
        Me.TxtLobst.Size = New System.Drawing.Size(50, 20)
        Me.TxtLobst.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(130, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "m"
        '
        'TxtHobst
        '
        Me.TxtHobst.Location = New System.Drawing.Point(74, 32)
        Me.TxtHobst.Name = "TxtHobst"
        Me.TxtHobst.Size = New System.Drawing.Size(50, 20)
        Me.TxtHobst.TabIndex = 1
        '
        'pnlVert
        '
        Me.pnlVert.Enabled = False
        Me.pnlVert.Location = New System.Drawing.Point(206, 607)
        Me.pnlVert.Name = "pnlVert"
        Me.pnlVert.Size = New System.Drawing.Size(178, 139)
        Me.pnlVert.TabIndex = 40
        '
        'rbtOrientSO
        '
        Me.rbtOrientSO.AutoSize = True
        Me.rbtOrientSO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientSO.Location = New System.Drawing.Point(16, 114)
        Me.rbtOrientSO.Name = "rbtOrientSO"
        Me.rbtOrientSO.Size = New System.Drawing.Size(40, 17)
        Me.rbtOrientSO.TabIndex = 8
        Me.rbtOrientSO.Tag = "45"
        Me.rbtOrientSO.Text = "SO"
        Me.rbtOrientSO.UseVisualStyleBackColor = True
        '
        'rbtOrientO
        '
        Me.rbtOrientO.AutoSize = True
        Me.rbtOrientO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientO.Location = New System.Drawing.Point(2, 76)
        Me.rbtOrientO.Name = "rbtOrientO"
        Me.rbtOrientO.Size = New System.Drawing.Size(33, 17)
        Me.rbtOrientO.TabIndex = 7
        Me.rbtOrientO.Tag = "90"
        Me.rbtOrientO.Text = "O"
        Me.rbtOrientO.UseVisualStyleBackColor = True
        '
        'rbtOrientNO
        '
        Me.rbtOrientNO.AutoSize = True
        Me.rbtOrientNO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientNO.Location = New System.Drawing.Point(15, 38)
        Me.rbtOrientNO.Name = "rbtOrientNO"
        Me.rbtOrientNO.Size = New System.Drawing.Size(41, 17)
        Me.rbtOrientNO.TabIndex = 6
        Me.rbtOrientNO.Tag = "135"
        Me.rbtOrientNO.Text = "NO"
        Me.rbtOrientNO.UseVisualStyleBackColor = True
        '
        'rbtOrientN
        '
        Me.rbtOrientN.AutoSize = True
        Me.rbtOrientN.Location = New System.Drawing.Point(87, 21)
        Me.rbtOrientN.Name = "rbtOrientN"
        Me.rbtOrientN.Size = New System.Drawing.Size(33, 17)
        Me.rbtOrientN.TabIndex = 5
        Me.rbtOrientN.Tag = "180"
        Me.rbtOrientN.Text = "N"
        Me.rbtOrientN.UseVisualStyleBackColor = True
        '
        'rbtOrientNE
        '
        Me.rbtOrientNE.AutoSize = True
        Me.rbtOrientNE.Location = New System.Drawing.Point(131, 38)
        Me.rbtOrientNE.Name = "rbtOrientNE"
        Me.rbtOrientNE.Size = New System.Drawing.Size(40, 17)
        Me.rbtOrientNE.TabIndex = 4
        Me.rbtOrientNE.Tag = "-135"
        Me.rbtOrientNE.Text = "NE"
        Me.rbtOrientNE.UseVisualStyleBackColor = True
        '
        'rbtOrientE
        '
        Me.rbtOrientE.AutoSize = True
        Me.rbtOrientE.Location = New System.Drawing.Point(147, 76)
        Me.rbtOrientE.Name = "rbtOrientE"
        Me.rbtOrientE.Size = New System.Drawing.Size(32, 17)
        Me.rbtOrientE.TabIndex = 3
        Me.rbtOrientE.Tag = "-90"
        Me.rbtOrientE.Text = "E"
        Me.rbtOrientE.UseVisualStyleBackColor = True
        '
        'rbtOrientSE
        '
        Me.rbtOrientSE.AutoSize = True
        Me.rbtOrientSE.Location = New System.Drawing.Point(131, 114)
        Me.rbtOrientSE.Name = "rbtOrientSE"
        Me.rbtOrientSE.Size = New System.Drawing.Size(39, 17)
        Me.rbtOrientSE.TabIndex = 2
        Me.rbtOrientSE.Tag = "-45"
        Me.rbtOrientSE.Text = "SE"
        Me.rbtOrientSE.UseVisualStyleBackColor = True
        '
        'rbtOrientS
        '
        Me.rbtOrientS.AutoSize = True
        Me.rbtOrientS.Location = New System.Drawing.Point(87, 136)
        Me.rbtOrientS.Name = "rbtOrientS"
        Me.rbtOrientS.Size = New System.Drawing.Size(32, 17)
        Me.rbtOrientS.TabIndex = 1
        Me.rbtOrientS.Tag = "0"
        Me.rbtOrientS.Text = "S"
        Me.rbtOrientS.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.Icaro.My.Resources.Resources.orient
        Me.PictureBox3.Location = New System.Drawing.Point(36, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(112, 107)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'grpOrient
        '
        Me.grpOrient.Controls.Add(Me.rbtOrientS)
        Me.grpOrient.Controls.Add(Me.rbtOrientSO)
        Me.grpOrient.Controls.Add(Me.rbtOrientO)
        Me.grpOrient.Controls.Add(Me.rbtOrientSE)
        Me.grpOrient.Controls.Add(Me.rbtOrientNO)
        Me.grpOrient.Controls.Add(Me.rbtOrientE)
        Me.grpOrient.Controls.Add(Me.rbtOrientN)
        Me.grpOrient.Controls.Add(Me.rbtOrientNE)
        Me.grpOrient.Controls.Add(Me.PictureBox3)
        Me.grpOrient.Enabled = False
        Me.grpOrient.Location = New System.Drawing.Point(204, 417)
        Me.grpOrient.Name = "grpOrient"
        Me.grpOrient.Size = New System.Drawing.Size(180, 160)
        Me.grpOrient.TabIndex = 41
        Me.grpOrient.TabStop = False
        Me.grpOrient.Text = "Orientamento"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(218, 785)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 40)
        Me.BtnOk.TabIndex = 42
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.Location = New System.Drawing.Point(304, 785)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(80, 40)
        Me.BtnAnnulla.TabIndex = 43
        Me.BtnAnnulla.Text = "Annulla"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TxtHw)
        Me.GroupBox1.Controls.Add(Me.TxtLw)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblArea)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 417)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 160)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dimensioni del serramento"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Icaro.My.Resources.Resources.Finestre_aggetti
        Me.PictureBox1.Location = New System.Drawing.Point(12, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(564, 272)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(55, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 12)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "w"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(44, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 145
        Me.Label15.Text = "H"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(55, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 12)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "w"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(46, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 143
        Me.Label18.Text = "L"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHw
        '
        Me.TxtHw.Location = New System.Drawing.Point(74, 73)
        Me.TxtHw.Name = "TxtHw"
        Me.TxtHw.Size = New System.Drawing.Size(50, 20)
        Me.TxtHw.TabIndex = 142
        '
        'TxtLw
        '
        Me.TxtLw.Location = New System.Drawing.Point(74, 32)
        Me.TxtLw.Name = "TxtLw"
        Me.TxtLw.Size = New System.Drawing.Size(50, 20)
        Me.TxtLw.TabIndex = 141
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(130, 118)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 13)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "m²"
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArea.Location = New System.Drawing.Point(74, 114)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(50, 20)
        Me.lblArea.TabIndex = 139
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(39, 118)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 13)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = "Area"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(130, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 137
        Me.Label27.Text = "m"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(133, 36)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 13)
        Me.Label38.TabIndex = 136
        Me.Label38.Text = "m"
        '
        'FrmOmbre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(921, 832)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlVert)
        Me.Controls.Add(Me.TxtGamma)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.grpOrient)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.grdDecl)
        Me.Controls.Add(Me.ChkObst)
        Me.Controls.Add(Me.ChkOvh)
        Me.Controls.Add(Me.ChkFinL)
        Me.Controls.Add(Me.ChkFinR)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GrpOvh)
        Me.Controls.Add(Me.GrpFinR)
        Me.Controls.Add(Me.GrpFinL)
        Me.Controls.Add(Me.GrpObst)
        Me.Name = "FrmOmbre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ombreggiamenti"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOvh.ResumeLayout(False)
        Me.GrpOvh.PerformLayout()
        Me.GrpFinR.ResumeLayout(False)
        Me.GrpFinR.PerformLayout()
        Me.GrpFinL.ResumeLayout(False)
        Me.GrpFinL.PerformLayout()
        CType(Me.grdDecl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpObst.ResumeLayout(False)
        Me.GrpObst.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOrient.ResumeLayout(False)
        Me.grpOrient.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ChkOvh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkObst As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFinR As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFinL As System.Windows.Forms.CheckBox
    Friend WithEvents GrpOvh As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtLovh As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDovh As System.Windows.Forms.TextBox
    Friend WithEvents GrpFinR As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtLfinR As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDfinR As System.Windows.Forms.TextBox
    Friend WithEvents GrpFinL As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtLfinL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDfinL As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtGamma As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents grdDecl As System.Windows.Forms.DataGridView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GrpObst As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtLobst As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtHobst As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtH0 As System.Windows.Forms.TextBox
    Friend WithEvents pnlVert As System.Windows.Forms.Panel
    Friend WithEvents rbtOrientSO As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientO As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientNO As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientN As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientNE As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientE As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientSE As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientS As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents grpOrient As System.Windows.Forms.GroupBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtHw As TextBox
    Friend WithEvents TxtLw As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents lblArea As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label38 As Label
End Class
