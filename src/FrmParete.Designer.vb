<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmParete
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
        Me.grdStrati = New System.Windows.Forms.DataGridView()
        Me.colMateriale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLambda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.barra = New System.Windows.Forms.FlowLayoutPanel()
        Me.cboMat = New System.Windows.Forms.ComboBox()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.btnSu = New System.Windows.Forms.Button()
        Me.btnGiu = New System.Windows.Forms.Button()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdStrati
        '
        Me.grdStrati.AllowUserToAddRows = False
        Me.grdStrati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMateriale, Me.colSpess, Me.colLambda, Me.colRho, Me.colC, Me.colR})
        Me.grdStrati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdStrati.Name = "grdStrati"
        Me.grdStrati.RowHeadersWidth = 50
        Me.grdStrati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'colMateriale
        '
        Me.colMateriale.HeaderText = "Materiale"
        Me.colMateriale.Name = "Materiale"
        Me.colMateriale.Width = 220
        '
        'colSpess
        '
        Me.colSpess.HeaderText = "Spessore [m]"
        Me.colSpess.Name = "Spessore [m]"
        '
        'colLambda
        '
        Me.colLambda.HeaderText = "λ [W/mK]"
        Me.colLambda.Name = "λ [W/mK]"
        '
        'colRho
        '
        Me.colRho.HeaderText = "ρ [kg/m³]"
        Me.colRho.Name = "ρ [kg/m³]"
        '
        'colC
        '
        Me.colC.HeaderText = "c [J/kgK]"
        Me.colC.Name = "c [J/kgK]"
        '
        'colR
        '
        Me.colR.HeaderText = "R [m²K/W]"
        Me.colR.Name = "R [m²K/W]"
        Me.colR.ReadOnly = True
        '
        'barra
        '
        Me.barra.AutoSize = True
        Me.barra.Controls.Add(Me.cboMat)
        Me.barra.Controls.Add(Me.btnAgg)
        Me.barra.Controls.Add(Me.btnElim)
        Me.barra.Controls.Add(Me.btnSu)
        Me.barra.Controls.Add(Me.btnGiu)
        Me.barra.Controls.Add(Me.lblTot)
        Me.barra.Controls.Add(Me.btnOK)
        Me.barra.Controls.Add(Me.btnAnnulla)
        Me.barra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barra.Name = "barra"
        '
        'cboMat
        '
        Me.cboMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMat.Name = "cboMat"
        Me.cboMat.Width = 260
        '
        'btnAgg
        '
        Me.btnAgg.AutoSize = True
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Text = "Aggiungi"
        '
        'btnElim
        '
        Me.btnElim.AutoSize = True
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Text = "Elimina"
        '
        'btnSu
        '
        Me.btnSu.AutoSize = True
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Text = "Su"
        '
        'btnGiu
        '
        Me.btnGiu.AutoSize = True
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Text = "Giù"
        '
        'lblTot
        '
        Me.lblTot.AutoSize = True
        Me.lblTot.Name = "lblTot"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "OK"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Text = "Annulla"
        '
        'FrmParete
        '
        Me.Text = "Stratigrafia (dall'esterno all'interno)"
        Me.ClientSize = New System.Drawing.Size(760, 380)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Controls.Add(Me.grdStrati)
        Me.Controls.Add(Me.barra)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnAnnulla
        Me.Name = "FrmParete"
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.barra.ResumeLayout(False)
        Me.barra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdStrati As System.Windows.Forms.DataGridView
    Friend WithEvents colMateriale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLambda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents barra As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cboMat As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgg As System.Windows.Forms.Button
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents btnSu As System.Windows.Forms.Button
    Friend WithEvents btnGiu As System.Windows.Forms.Button
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
