<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmImportaExcel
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
        Me.lblNome = New System.Windows.Forms.Label()
        Me.TxtNome = New System.Windows.Forms.TextBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Location = New System.Drawing.Point(12, 12)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Text = "Nome della località"
        '
        'TxtNome
        '
        Me.TxtNome.Location = New System.Drawing.Point(12, 32)
        Me.TxtNome.Name = "TxtNome"
        Me.TxtNome.Width = 300
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(156, 70)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Text = "OK"
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnulla.Location = New System.Drawing.Point(237, 70)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Text = "Annulla"
        '
        'FrmImportaExcel
        '
        Me.Text = "Importa dati climatici"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(324, 105)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.TxtNome)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.AcceptButton = Me.BtnOK
        Me.CancelButton = Me.BtnAnnulla
        Me.Name = "FrmImportaExcel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents TxtNome As System.Windows.Forms.TextBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
End Class
