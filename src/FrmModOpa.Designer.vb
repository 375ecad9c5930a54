<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModOpa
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
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModOpa))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnStrat = New System.Windows.Forms.Button()
        Me.grpColore = New System.Windows.Forms.GroupBox()
        Me.txtEps = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtColMedio = New System.Windows.Forms.RadioButton()
        Me.rbtColChiaro = New System.Windows.Forms.RadioButton()
        Me.rbtColScuro = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAlpha = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.grpDatoMis = New System.Windows.Forms.GroupBox()
        Me.LblChi = New System.Windows.Forms.Label()
        Me.LblSpess = New System.Windows.Forms.Label()
        Me.LblU = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDescrOpa = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkChius = New System.Windows.Forms.CheckBox()
        Me.rbtOrientPav = New System.Windows.Forms.RadioButton()
        Me.rbtOrientOrizz = New System.Windows.Forms.RadioButton()
        Me.rbtOrientVert = New System.Windows.Forms.RadioButton()
        Me.chkSupEst = New System.Windows.Forms.CheckBox()
        Me.CboClassMassa = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PnlMassa = New System.Windows.Forms.Panel()
        Me.grpColore.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpDatoMis.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PnlMassa.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStrat
        '
        Me.btnStrat.Location = New System.Drawing.Point(370, 144)
        Me.btnStrat.Name = "btnStrat"
        Me.btnStrat.Size = New System.Drawing.Size(80, 40)
        Me.btnStrat.TabIndex = 31
        Me.btnStrat.Text = "Modifica stratigrafia"
        Me.btnStrat.UseVisualStyleBackColor = True
        '
        'grpColore
        '
        Me.grpColore.Controls.Add(Me.txtEps)
        Me.grpColore.Controls.Add(Me.GroupBox3)
        Me.grpColore.Controls.Add(Me.Label19)
        Me.grpColore.Controls.Add(Me.Label20)
        Me.grpColore.Controls.Add(Me.txtAlpha)
        Me.grpColore.Controls.Add(Me.Label18)
        Me.grpColore.Controls.Add(Me.Label17)
        Me.grpColore.ForeColor = System.Drawing.Color.Black
        Me.grpColore.Location = New System.Drawing.Point(498, 104)
        Me.grpColore.Name = "grpColore"
        Me.grpColore.Size = New System.Drawing.Size(252, 168)
        Me.grpColore.TabIndex = 24
        Me.grpColore.TabStop = False
        Me.grpColore.Visible = False
        '
        'txtEps
        '
        Me.txtEps.Location = New System.Drawing.Point(175, 128)
        Me.txtEps.Name = "txtEps"
        Me.txtEps.Size = New System.Drawing.Size(50, 20)
        Me.txtEps.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtColMedio)
        Me.GroupBox3.Controls.Add(Me.rbtColChiaro)
        Me.GroupBox3.Controls.Add(Me.rbtColScuro)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(28, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(195, 51)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Colore"
        '
        'rbtColMedio
        '
        Me.rbtColMedio.AutoSize = True
        Me.rbtColMedio.Location = New System.Drawing.Point(71, 23)
        Me.rbtColMedio.Name = "rbtColMedio"
        Me.rbtColMedio.Size = New System.Drawing.Size(53, 17)
        Me.rbtColMedio.TabIndex = 1
        Me.rbtColMedio.Tag = "2"
        Me.rbtColMedio.Text = "medio"
        Me.rbtColMedio.UseVisualStyleBackColor = True
        '
        'rbtColChiaro
        '
        Me.rbtColChiaro.AutoSize = True
        Me.rbtColChiaro.Location = New System.Drawing.Point(11, 23)
        Me.rbtColChiaro.Name = "rbtColChiaro"
        Me.rbtColChiaro.Size = New System.Drawing.Size(54, 17)
        Me.rbtColChiaro.TabIndex = 0
        Me.rbtColChiaro.Tag = "1"
        Me.rbtColChiaro.Text = "chiaro"
        Me.rbtColChiaro.UseVisualStyleBackColor = True
        '
        'rbtColScuro
        '
        Me.rbtColScuro.AutoSize = True
        Me.rbtColScuro.Location = New System.Drawing.Point(131, 23)
        Me.rbtColScuro.Name = "rbtColScuro"
        Me.rbtColScuro.Size = New System.Drawing.Size(51, 17)
        Me.rbtColScuro.TabIndex = 2
        Me.rbtColScuro.Tag = "3"
        Me.rbtColScuro.Text = "scuro"
        Me.rbtColScuro.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(59, 123)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 32)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Emissività relativa alla radiazione termica"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label20.Location = New System.Drawing.Point(38, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 15)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "e"
        '
        'txtAlpha
        '
        Me.txtAlpha.Location = New System.Drawing.Point(175, 97)
        Me.txtAlpha.Name = "txtAlpha"
        Me.txtAlpha.Size = New System.Drawing.Size(50, 20)
        Me.txtAlpha.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(59, 89)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 32)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Fattore di assorbimento solare"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label17.Location = New System.Drawing.Point(38, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 15)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "a"
        '
        'grpDatoMis
        '
        Me.grpDatoMis.Controls.Add(Me.LblChi)
        Me.grpDatoMis.Controls.Add(Me.LblSpess)
        Me.grpDatoMis.Controls.Add(Me.LblU)
        Me.grpDatoMis.Controls.Add(Me.Label8)
        Me.grpDatoMis.Controls.Add(Me.btnStrat)
        Me.grpDatoMis.Controls.Add(Me.Label10)
        Me.grpDatoMis.Controls.Add(Me.Label15)
        Me.grpDatoMis.Controls.Add(Me.Label16)
        Me.grpDatoMis.Controls.Add(Me.txtDescrOpa)
        Me.grpDatoMis.Controls.Add(Me.Label6)
        Me.grpDatoMis.Controls.Add(Me.Label9)
        Me.grpDatoMis.Controls.Add(Me.Label12)
        Me.grpDatoMis.Location = New System.Drawing.Point(12, 23)
        Me.grpDatoMis.Name = "grpDatoMis"
        Me.grpDatoMis.Size = New System.Drawing.Size(475, 198)
        Me.grpDatoMis.TabIndex = 27
        Me.grpDatoMis.TabStop = False
        '
        'LblChi
        '
        Me.LblChi.BackColor = System.Drawing.SystemColors.Control
        Me.LblChi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblChi.Location = New System.Drawing.Point(233, 154)
        Me.LblChi.Name = "LblChi"
        Me.LblChi.Size = New System.Drawing.Size(50, 20)
        Me.LblChi.TabIndex = 34
        Me.LblChi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSpess
        '
        Me.LblSpess.BackColor = System.Drawing.SystemColors.Control
        Me.LblSpess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSpess.Location = New System.Drawing.Point(233, 113)
        Me.LblSpess.Name = "LblSpess"
        Me.LblSpess.Size = New System.Drawing.Size(50, 20)
        Me.LblSpess.TabIndex = 33
        Me.LblSpess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblU
        '
        Me.LblU.BackColor = System.Drawing.SystemColors.Control
        Me.LblU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblU.Location = New System.Drawing.Point(233, 72)
        Me.LblU.Name = "LblU"
        Me.LblU.Size = New System.Drawing.Size(50, 20)
        Me.LblU.TabIndex = 32
        Me.LblU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(291, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "kJ/m²K"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(141, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Capacità termica"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(291, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(176, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Spessore"
        '
        'txtDescrOpa
        '
        Me.txtDescrOpa.Location = New System.Drawing.Point(126, 33)
        Me.txtDescrOpa.Name = "txtDescrOpa"
        Me.txtDescrOpa.Size = New System.Drawing.Size(271, 20)
        Me.txtDescrOpa.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(291, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "W/m²K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(160, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Trasmittanza"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(49, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Descrizione"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(407, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 29
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(321, 232)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(80, 40)
        Me.btnAnnulla.TabIndex = 30
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtOrientPav)
        Me.GroupBox2.Controls.Add(Me.rbtOrientOrizz)
        Me.GroupBox2.Controls.Add(Me.rbtOrientVert)
        Me.GroupBox2.Location = New System.Drawing.Point(498, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(252, 75)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'chkChius
        '
        Me.chkChius.AutoSize = True
        Me.chkChius.Location = New System.Drawing.Point(524, 0)
        Me.chkChius.Name = "chkChius"
        Me.chkChius.Size = New System.Drawing.Size(202, 17)
        Me.chkChius.TabIndex = 3
        Me.chkChius.Text = "Chiusura tecnica opaca / Cassonetto"
        Me.chkChius.UseVisualStyleBackColor = True
        Me.chkChius.Visible = False
        '
        'rbtOrientPav
        '
        Me.rbtOrientPav.AutoSize = True
        Me.rbtOrientPav.Location = New System.Drawing.Point(159, 36)
        Me.rbtOrientPav.Name = "rbtOrientPav"
        Me.rbtOrientPav.Size = New System.Drawing.Size(75, 17)
        Me.rbtOrientPav.TabIndex = 2
        Me.rbtOrientPav.TabStop = True
        Me.rbtOrientPav.Tag = "-1"
        Me.rbtOrientPav.Text = "Pavimento"
        Me.rbtOrientPav.UseVisualStyleBackColor = True
        '
        'rbtOrientOrizz
        '
        Me.rbtOrientOrizz.AutoSize = True
        Me.rbtOrientOrizz.Location = New System.Drawing.Point(31, 36)
        Me.rbtOrientOrizz.Name = "rbtOrientOrizz"
        Me.rbtOrientOrizz.Size = New System.Drawing.Size(58, 17)
        Me.rbtOrientOrizz.TabIndex = 1
        Me.rbtOrientOrizz.TabStop = True
        Me.rbtOrientOrizz.Tag = "0"
        Me.rbtOrientOrizz.Text = "Soffitto"
        Me.rbtOrientOrizz.UseVisualStyleBackColor = True
        '
        'rbtOrientVert
        '
        Me.rbtOrientVert.AutoSize = True
        Me.rbtOrientVert.Location = New System.Drawing.Point(96, 36)
        Me.rbtOrientVert.Name = "rbtOrientVert"
        Me.rbtOrientVert.Size = New System.Drawing.Size(56, 17)
        Me.rbtOrientVert.TabIndex = 0
        Me.rbtOrientVert.TabStop = True
        Me.rbtOrientVert.Tag = "1"
        Me.rbtOrientVert.Text = "Parete"
        Me.rbtOrientVert.UseVisualStyleBackColor = True
        '
        'chkSupEst
        '
        Me.chkSupEst.AutoSize = True
        Me.chkSupEst.Location = New System.Drawing.Point(508, 103)
        Me.chkSupEst.Name = "chkSupEst"
        Me.chkSupEst.Size = New System.Drawing.Size(111, 17)
        Me.chkSupEst.TabIndex = 32
        Me.chkSupEst.Text = "Superficie esterna"
        Me.chkSupEst.UseVisualStyleBackColor = True
        '
        'CboClassMassa
        '
        Me.CboClassMassa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClassMassa.FormattingEnabled = True
        Me.CboClassMassa.Items.AddRange(New Object() {"Concentrata sul lato interno", "Concentrata sul lato esterno", "Divisa sul lato interno ed esterno", "Equamente distribuita", "Concentrata all'interno"})
        Me.CboClassMassa.Location = New System.Drawing.Point(17, 23)
        Me.CboClassMassa.Name = "CboClassMassa"
        Me.CboClassMassa.Size = New System.Drawing.Size(252, 21)
        Me.CboClassMassa.TabIndex = 33
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(14, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(191, 13)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Distribuzione della massa nella struttura"
        '
        'PnlMassa
        '
        Me.PnlMassa.Controls.Add(Me.Label24)
        Me.PnlMassa.Controls.Add(Me.CboClassMassa)
        Me.PnlMassa.Location = New System.Drawing.Point(12, 224)
        Me.PnlMassa.Name = "PnlMassa"
        Me.PnlMassa.Size = New System.Drawing.Size(294, 51)
        Me.PnlMassa.TabIndex = 35
        '
        'FrmModOpa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(770, 282)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkChius)
        Me.Controls.Add(Me.PnlMassa)
        Me.Controls.Add(Me.chkSupEst)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpColore)
        Me.Controls.Add(Me.grpDatoMis)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmModOpa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elementi opachi"
        Me.grpColore.ResumeLayout(False)
        Me.grpColore.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpDatoMis.ResumeLayout(False)
        Me.grpDatoMis.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PnlMassa.ResumeLayout(False)
        Me.PnlMassa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grpColore As System.Windows.Forms.GroupBox
    Friend WithEvents txtEps As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtColMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbtColChiaro As System.Windows.Forms.RadioButton
    Friend WithEvents rbtColScuro As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtAlpha As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents grpDatoMis As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDescrOpa As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnStrat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtOrientOrizz As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrientVert As System.Windows.Forms.RadioButton
    Friend WithEvents chkSupEst As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rbtOrientPav As System.Windows.Forms.RadioButton
    Friend WithEvents chkChius As System.Windows.Forms.CheckBox
    Friend WithEvents CboClassMassa As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PnlMassa As System.Windows.Forms.Panel
    Friend WithEvents LblChi As System.Windows.Forms.Label
    Friend WithEvents LblSpess As System.Windows.Forms.Label
    Friend WithEvents LblU As System.Windows.Forms.Label
End Class
