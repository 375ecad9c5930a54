<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProfilo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProfilo))
        Me.TxtDescr = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ChkGioTutti = New System.Windows.Forms.CheckBox()
        Me.LblUMval = New System.Windows.Forms.Label()
        Me.TxtValore = New System.Windows.Forms.TextBox()
        Me.ChkGioDo = New System.Windows.Forms.CheckBox()
        Me.ChkGioSa = New System.Windows.Forms.CheckBox()
        Me.ChkGioVe = New System.Windows.Forms.CheckBox()
        Me.ChkGioGio = New System.Windows.Forms.CheckBox()
        Me.ChkGioMe = New System.Windows.Forms.CheckBox()
        Me.ChkGioMa = New System.Windows.Forms.CheckBox()
        Me.ChkGioLu = New System.Windows.Forms.CheckBox()
        Me.OraFin = New System.Windows.Forms.NumericUpDown()
        Me.OraIni = New System.Windows.Forms.NumericUpDown()
        Me.LblVal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GrpGiorni = New System.Windows.Forms.GroupBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GrpPeriodo = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        CType(Me.OraFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OraIni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGiorni.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpPeriodo.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtDescr
        '
        Me.TxtDescr.Location = New System.Drawing.Point(119, 29)
        Me.TxtDescr.Name = "TxtDescr"
        Me.TxtDescr.Size = New System.Drawing.Size(345, 20)
        Me.TxtDescr.TabIndex = 47
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(51, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Descrizione"
        '
        'ChkGioTutti
        '
        Me.ChkGioTutti.AutoSize = True
        Me.ChkGioTutti.Location = New System.Drawing.Point(41, 190)
        Me.ChkGioTutti.Name = "ChkGioTutti"
        Me.ChkGioTutti.Size = New System.Drawing.Size(126, 17)
        Me.ChkGioTutti.TabIndex = 7
        Me.ChkGioTutti.Tag = "7"
        Me.ChkGioTutti.Text = "Giorni della settimana"
        Me.ChkGioTutti.UseVisualStyleBackColor = True
        '
        'LblUMval
        '
        Me.LblUMval.AutoSize = True
        Me.LblUMval.Location = New System.Drawing.Point(175, 68)
        Me.LblUMval.Name = "LblUMval"
        Me.LblUMval.Size = New System.Drawing.Size(18, 13)
        Me.LblUMval.TabIndex = 44
        Me.LblUMval.Text = "W"
        Me.LblUMval.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtValore
        '
        Me.TxtValore.Location = New System.Drawing.Point(119, 64)
        Me.TxtValore.Name = "TxtValore"
        Me.TxtValore.Size = New System.Drawing.Size(50, 20)
        Me.TxtValore.TabIndex = 43
        '
        'ChkGioDo
        '
        Me.ChkGioDo.AutoSize = True
        Me.ChkGioDo.Location = New System.Drawing.Point(100, 63)
        Me.ChkGioDo.Name = "ChkGioDo"
        Me.ChkGioDo.Size = New System.Drawing.Size(72, 17)
        Me.ChkGioDo.TabIndex = 0
        Me.ChkGioDo.Tag = "0"
        Me.ChkGioDo.Text = "domenica"
        Me.ChkGioDo.UseVisualStyleBackColor = True
        '
        'ChkGioSa
        '
        Me.ChkGioSa.AutoSize = True
        Me.ChkGioSa.Location = New System.Drawing.Point(28, 63)
        Me.ChkGioSa.Name = "ChkGioSa"
        Me.ChkGioSa.Size = New System.Drawing.Size(58, 17)
        Me.ChkGioSa.TabIndex = 6
        Me.ChkGioSa.Tag = "6"
        Me.ChkGioSa.Text = "sabato"
        Me.ChkGioSa.UseVisualStyleBackColor = True
        '
        'ChkGioVe
        '
        Me.ChkGioVe.AutoSize = True
        Me.ChkGioVe.Location = New System.Drawing.Point(345, 28)
        Me.ChkGioVe.Name = "ChkGioVe"
        Me.ChkGioVe.Size = New System.Drawing.Size(61, 17)
        Me.ChkGioVe.TabIndex = 5
        Me.ChkGioVe.Tag = "5"
        Me.ChkGioVe.Text = "venerdì"
        Me.ChkGioVe.UseVisualStyleBackColor = True
        '
        'ChkGioGio
        '
        Me.ChkGioGio.AutoSize = True
        Me.ChkGioGio.Location = New System.Drawing.Point(267, 28)
        Me.ChkGioGio.Name = "ChkGioGio"
        Me.ChkGioGio.Size = New System.Drawing.Size(60, 17)
        Me.ChkGioGio.TabIndex = 4
        Me.ChkGioGio.Tag = "4"
        Me.ChkGioGio.Text = "giovedì"
        Me.ChkGioGio.UseVisualStyleBackColor = True
        '
        'ChkGioMe
        '
        Me.ChkGioMe.AutoSize = True
        Me.ChkGioMe.Location = New System.Drawing.Point(178, 28)
        Me.ChkGioMe.Name = "ChkGioMe"
        Me.ChkGioMe.Size = New System.Drawing.Size(71, 17)
        Me.ChkGioMe.TabIndex = 3
        Me.ChkGioMe.Tag = "3"
        Me.ChkGioMe.Text = "mercoledì"
        Me.ChkGioMe.UseVisualStyleBackColor = True
        '
        'ChkGioMa
        '
        Me.ChkGioMa.AutoSize = True
        Me.ChkGioMa.Location = New System.Drawing.Point(100, 28)
        Me.ChkGioMa.Name = "ChkGioMa"
        Me.ChkGioMa.Size = New System.Drawing.Size(60, 17)
        Me.ChkGioMa.TabIndex = 2
        Me.ChkGioMa.Tag = "2"
        Me.ChkGioMa.Text = "martedì"
        Me.ChkGioMa.UseVisualStyleBackColor = True
        '
        'ChkGioLu
        '
        Me.ChkGioLu.AutoSize = True
        Me.ChkGioLu.Location = New System.Drawing.Point(28, 28)
        Me.ChkGioLu.Name = "ChkGioLu"
        Me.ChkGioLu.Size = New System.Drawing.Size(54, 17)
        Me.ChkGioLu.TabIndex = 1
        Me.ChkGioLu.Tag = "1"
        Me.ChkGioLu.Text = "lunedì"
        Me.ChkGioLu.UseVisualStyleBackColor = True
        '
        'OraFin
        '
        Me.OraFin.Location = New System.Drawing.Point(282, 23)
        Me.OraFin.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.OraFin.Name = "OraFin"
        Me.OraFin.Size = New System.Drawing.Size(40, 20)
        Me.OraFin.TabIndex = 35
        Me.OraFin.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'OraIni
        '
        Me.OraIni.Location = New System.Drawing.Point(90, 23)
        Me.OraIni.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.OraIni.Name = "OraIni"
        Me.OraIni.Size = New System.Drawing.Size(40, 20)
        Me.OraIni.TabIndex = 34
        '
        'LblVal
        '
        Me.LblVal.Location = New System.Drawing.Point(12, 68)
        Me.LblVal.Name = "LblVal"
        Me.LblVal.Size = New System.Drawing.Size(101, 13)
        Me.LblVal.TabIndex = 33
        Me.LblVal.Text = "Apporti interni"
        Me.LblVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(253, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "alle"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(55, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "dalle"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpGiorni
        '
        Me.GrpGiorni.Controls.Add(Me.ChkGioLu)
        Me.GrpGiorni.Controls.Add(Me.ChkGioMa)
        Me.GrpGiorni.Controls.Add(Me.ChkGioMe)
        Me.GrpGiorni.Controls.Add(Me.ChkGioGio)
        Me.GrpGiorni.Controls.Add(Me.ChkGioVe)
        Me.GrpGiorni.Controls.Add(Me.ChkGioDo)
        Me.GrpGiorni.Controls.Add(Me.ChkGioSa)
        Me.GrpGiorni.Location = New System.Drawing.Point(29, 191)
        Me.GrpGiorni.Name = "GrpGiorni"
        Me.GrpGiorni.Size = New System.Drawing.Size(435, 96)
        Me.GrpGiorni.TabIndex = 48
        Me.GrpGiorni.TabStop = False
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(298, 391)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(80, 40)
        Me.BtnOK.TabIndex = 49
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.Location = New System.Drawing.Point(384, 391)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(80, 40)
        Me.BtnAnnulla.TabIndex = 50
        Me.BtnAnnulla.Text = "Annulla"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OraFin)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.OraIni)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(29, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(435, 62)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ore"
        '
        'GrpPeriodo
        '
        Me.GrpPeriodo.Controls.Add(Me.Label9)
        Me.GrpPeriodo.Controls.Add(Me.Label12)
        Me.GrpPeriodo.Controls.Add(Me.DtpIni)
        Me.GrpPeriodo.Controls.Add(Me.DtpFin)
        Me.GrpPeriodo.Location = New System.Drawing.Point(29, 111)
        Me.GrpPeriodo.Name = "GrpPeriodo"
        Me.GrpPeriodo.Size = New System.Drawing.Size(435, 62)
        Me.GrpPeriodo.TabIndex = 124
        Me.GrpPeriodo.TabStop = False
        Me.GrpPeriodo.Text = "Periodo"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(261, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "al"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(55, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "dal"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpIni
        '
        Me.DtpIni.CustomFormat = "dd MMMM"
        Me.DtpIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIni.Location = New System.Drawing.Point(90, 23)
        Me.DtpIni.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIni.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpIni.Name = "DtpIni"
        Me.DtpIni.Size = New System.Drawing.Size(102, 20)
        Me.DtpIni.TabIndex = 31
        Me.DtpIni.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'DtpFin
        '
        Me.DtpFin.CustomFormat = "dd MMMM"
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFin.Location = New System.Drawing.Point(282, 23)
        Me.DtpFin.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFin.MinDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(102, 20)
        Me.DtpFin.TabIndex = 32
        Me.DtpFin.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'FrmProfilo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(493, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.ChkGioTutti)
        Me.Controls.Add(Me.GrpPeriodo)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.GrpGiorni)
        Me.Controls.Add(Me.TxtDescr)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblUMval)
        Me.Controls.Add(Me.TxtValore)
        Me.Controls.Add(Me.LblVal)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmProfilo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Profilo orario"
        CType(Me.OraFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OraIni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGiorni.ResumeLayout(False)
        Me.GrpGiorni.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpPeriodo.ResumeLayout(False)
        Me.GrpPeriodo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtDescr As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ChkGioTutti As CheckBox
    Friend WithEvents LblUMval As Label
    Friend WithEvents TxtValore As TextBox
    Friend WithEvents ChkGioDo As CheckBox
    Friend WithEvents ChkGioSa As CheckBox
    Friend WithEvents ChkGioVe As CheckBox
    Friend WithEvents ChkGioGio As CheckBox
    Friend WithEvents ChkGioMe As CheckBox
    Friend WithEvents ChkGioMa As CheckBox
    Friend WithEvents ChkGioLu As CheckBox
    Friend WithEvents OraFin As NumericUpDown
    Friend WithEvents OraIni As NumericUpDown
    Friend WithEvents LblVal As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents GrpGiorni As GroupBox
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnAnnulla As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GrpPeriodo As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpIni As DateTimePicker
End Class
