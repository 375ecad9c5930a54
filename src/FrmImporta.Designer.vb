<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmImporta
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
        Me.grdImp = New System.Windows.Forms.DataGridView()
        Me.colSel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTipo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVal2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prgImporta = New System.Windows.Forms.ProgressBar()
        Me.btnImporta = New System.Windows.Forms.Button()
        CType(Me.grdImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdImp
        '
        Me.grdImp.AllowUserToAddRows = False
        Me.grdImp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSel, Me.colTipo, Me.colDescr, Me.colVal, Me.colVal2})
        Me.grdImp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdImp.Name = "grdImp"
        Me.grdImp.RowHeadersWidth = 50
        '
        'colSel
        '
        Me.colSel.HeaderText = ""
        '
        'colTipo
        '
        Me.colTipo.HeaderText = "Tipo"
        ' Indices as ClsPareteIcaro.LoadGrdImp maps a wall's orient: 0, 1 (vertical), -1, -2.
        Me.colTipo.Items.AddRange(New Object() {"Soffitto", "Parete", "Pavimento", "Copertura"})
        '
        'colDescr
        '
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "descr"
        Me.colDescr.Width = 260
        '
        'colVal
        '
        Me.colVal.HeaderText = ""
        Me.colVal.Name = "val"
        '
        'colVal2
        '
        Me.colVal2.HeaderText = ""
        Me.colVal2.Name = "val2"
        '
        'prgImporta
        '
        Me.prgImporta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.prgImporta.Name = "prgImporta"
        '
        'btnImporta
        '
        Me.btnImporta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnImporta.Name = "btnImporta"
        Me.btnImporta.Text = "Importa"
        '
        'FrmImporta
        '
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.grdImp)
        Me.Controls.Add(Me.prgImporta)
        Me.Controls.Add(Me.btnImporta)
        Me.Name = "FrmImporta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importa"
        CType(Me.grdImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdImp As System.Windows.Forms.DataGridView
    Friend WithEvents colSel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVal2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prgImporta As System.Windows.Forms.ProgressBar
    Friend WithEvents btnImporta As System.Windows.Forms.Button
End Class
