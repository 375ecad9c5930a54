<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRadI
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.tbl = New System.Windows.Forms.TableLayoutPanel()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.lblDal = New System.Windows.Forms.Label()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.lblAl = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.lblOrient = New System.Windows.Forms.Label()
        Me.CboOrient = New System.Windows.Forms.ComboBox()
        Me.ChrTe = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChrRad = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tbl.SuspendLayout()
        Me.pnl.SuspendLayout()
        CType(Me.ChrTe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbl
        '
        Me.tbl.Controls.Add(Me.pnl, 0, 0)
        Me.tbl.Controls.Add(Me.ChrTe, 0, 1)
        Me.tbl.Controls.Add(Me.ChrRad, 0, 2)
        Me.tbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl.Name = "tbl"
        Me.tbl.RowCount = 3
        Me.tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        '
        'pnl
        '
        Me.pnl.Controls.Add(Me.lblDal)
        Me.pnl.Controls.Add(Me.DtpIni)
        Me.pnl.Controls.Add(Me.lblAl)
        Me.pnl.Controls.Add(Me.DtpFin)
        Me.pnl.Controls.Add(Me.lblOrient)
        Me.pnl.Controls.Add(Me.CboOrient)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Name = "pnl"
        '
        'lblDal
        '
        Me.lblDal.AutoSize = True
        Me.lblDal.Location = New System.Drawing.Point(8, 12)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.Text = "Dal"
        '
        'DtpIni
        '
        Me.DtpIni.Location = New System.Drawing.Point(40, 8)
        Me.DtpIni.Width = 110
        Me.DtpIni.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpIni.MinDate = New Date(2015, 1, 1)
        Me.DtpIni.MaxDate = New Date(2015, 12, 31)
        Me.DtpIni.Value = New Date(2015, 1, 1)
        Me.DtpIni.Name = "DtpIni"
        '
        'lblAl
        '
        Me.lblAl.AutoSize = True
        Me.lblAl.Location = New System.Drawing.Point(158, 12)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Text = "al"
        '
        'DtpFin
        '
        Me.DtpFin.Location = New System.Drawing.Point(180, 8)
        Me.DtpFin.Width = 110
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFin.MinDate = New Date(2015, 1, 1)
        Me.DtpFin.MaxDate = New Date(2015, 12, 31)
        Me.DtpFin.Value = New Date(2015, 12, 31)
        Me.DtpFin.Name = "DtpFin"
        '
        'lblOrient
        '
        Me.lblOrient.AutoSize = True
        Me.lblOrient.Location = New System.Drawing.Point(310, 12)
        Me.lblOrient.Name = "lblOrient"
        Me.lblOrient.Text = "Orientamento"
        '
        'CboOrient
        '
        Me.CboOrient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOrient.Location = New System.Drawing.Point(400, 8)
        Me.CboOrient.Name = "CboOrient"
        Me.CboOrient.Width = 120
        '
        'ChrTe
        '
        Me.ChrTe.ChartAreas.Add(ChartArea1)
        Me.ChrTe.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Me.ChrTe.Legends.Add(Legend1)
        Me.ChrTe.Name = "ChrTe"
        '
        'ChrRad
        '
        Me.ChrRad.ChartAreas.Add(ChartArea2)
        Me.ChrRad.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Me.ChrRad.Legends.Add(Legend2)
        Me.ChrRad.Name = "ChrRad"
        '
        'FrmRadI
        '
        Me.Controls.Add(Me.tbl)
        Me.Name = "FrmRadI"
        Me.Text = "Dati climatici orari"
        Me.tbl.ResumeLayout(False)
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        CType(Me.ChrTe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents lblDal As System.Windows.Forms.Label
    Friend WithEvents DtpIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrient As System.Windows.Forms.Label
    Friend WithEvents CboOrient As System.Windows.Forms.ComboBox
    Friend WithEvents ChrTe As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChrRad As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
