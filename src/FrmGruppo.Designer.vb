<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmGruppo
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
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.TxtDescr = New System.Windows.Forms.TextBox()
        Me.lblZone = New System.Windows.Forms.Label()
        Me.LstZone = New System.Windows.Forms.CheckedListBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Location = New System.Drawing.Point(12, 12)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Text = "Descrizione"
        '
        'TxtDescr
        '
        Me.TxtDescr.Location = New System.Drawing.Point(12, 32)
        Me.TxtDescr.Name = "TxtDescr"
        Me.TxtDescr.Width = 300
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Location = New System.Drawing.Point(12, 60)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Text = "Zone termiche"
        '
        'LstZone
        '
        Me.LstZone.CheckOnClick = True
        Me.LstZone.Location = New System.Drawing.Point(12, 80)
        Me.LstZone.Name = "LstZone"
        Me.LstZone.Size = New System.Drawing.Size(300, 150)
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(156, 240)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Text = "OK"
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnulla.Location = New System.Drawing.Point(237, 240)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Text = "Annulla"
        '
        'FrmGruppo
        '
        Me.Text = "Raggruppamento"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(324, 275)
        Me.Controls.Add(Me.lblDescr)
        Me.Controls.Add(Me.TxtDescr)
        Me.Controls.Add(Me.lblZone)
        Me.Controls.Add(Me.LstZone)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.AcceptButton = Me.BtnOK
        Me.CancelButton = Me.BtnAnnulla
        Me.Name = "FrmGruppo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDescr As System.Windows.Forms.Label
    Friend WithEvents TxtDescr As System.Windows.Forms.TextBox
    Friend WithEvents lblZone As System.Windows.Forms.Label
    Friend WithEvents LstZone As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
End Class
