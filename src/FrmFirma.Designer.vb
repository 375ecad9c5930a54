<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmFirma
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TrvZone = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.rbtAnno = New System.Windows.Forms.RadioButton()
        Me.rbtRisc = New System.Windows.Forms.RadioButton()
        Me.rbtEstate = New System.Windows.Forms.RadioButton()
        Me.RbtUte = New System.Windows.Forms.RadioButton()
        Me.ChrFirma = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtPhiMin = New System.Windows.Forms.TextBox()
        Me.TxtPhiMax = New System.Windows.Forms.TextBox()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        CType(Me.ChrFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrvZone
        '
        Me.TrvZone.CheckBoxes = True
        Me.TrvZone.Location = New System.Drawing.Point(511, 12)
        Me.TrvZone.Name = "TrvZone"
        Me.TrvZone.Size = New System.Drawing.Size(353, 162)
        Me.TrvZone.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(192, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "kW"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(442, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "kW"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(291, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Potenza massima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(49, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Potenza minima"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlDate)
        Me.GroupBox2.Controls.Add(Me.rbtAnno)
        Me.GroupBox2.Controls.Add(Me.rbtRisc)
        Me.GroupBox2.Controls.Add(Me.rbtEstate)
        Me.GroupBox2.Controls.Add(Me.RbtUte)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 98)
        Me.GroupBox2.TabIndex = 41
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
        'RbtUte
        '
        Me.RbtUte.AutoSize = True
        Me.RbtUte.Location = New System.Drawing.Point(183, 22)
        Me.RbtUte.Name = "RbtUte"
        Me.RbtUte.Size = New System.Drawing.Size(83, 17)
        Me.RbtUte.TabIndex = 3
        Me.RbtUte.Text = "Scelta libera"
        Me.RbtUte.UseVisualStyleBackColor = True
        '
        'ChrFirma
        '
        Me.ChrFirma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChrFirma.Location = New System.Drawing.Point(12, 180)
        Me.ChrFirma.Name = "ChrFirma"
        Me.ChrFirma.Size = New System.Drawing.Size(970, 491)
        Me.ChrFirma.TabIndex = 125
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtPhiMin)
        Me.GroupBox3.Controls.Add(Me.TxtPhiMax)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(493, 58)
        Me.GroupBox3.TabIndex = 126
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Estremi asse Y"
        '
        'TxtPhiMin
        '
        Me.TxtPhiMin.Location = New System.Drawing.Point(136, 22)
        Me.TxtPhiMin.Name = "TxtPhiMin"
        Me.TxtPhiMin.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMin.TabIndex = 4
        '
        'TxtPhiMax
        '
        Me.TxtPhiMax.Location = New System.Drawing.Point(386, 22)
        Me.TxtPhiMax.Name = "TxtPhiMax"
        Me.TxtPhiMax.Size = New System.Drawing.Size(50, 20)
        Me.TxtPhiMax.TabIndex = 1
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'FrmFirma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 683)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TrvZone)
        Me.Controls.Add(Me.ChrFirma)
        Me.Name = "FrmFirma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firma energetica"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        CType(Me.ChrFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TrvZone As TreeView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents pnlDate As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpIni As DateTimePicker
    Friend WithEvents rbtAnno As RadioButton
    Friend WithEvents rbtRisc As RadioButton
    Friend WithEvents rbtEstate As RadioButton
    Friend WithEvents RbtUte As RadioButton
    Friend WithEvents ChrFirma As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtPhiMin As TextBox
    Friend WithEvents TxtPhiMax As TextBox
    Friend WithEvents TtpGrafico As ToolTip
End Class
