<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProg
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
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.lblCommittente = New System.Windows.Forms.Label()
        Me.txtCommittente = New System.Windows.Forms.TextBox()
        Me.lblProgettista = New System.Windows.Forms.Label()
        Me.txtProgettista = New System.Windows.Forms.TextBox()
        Me.lblIndirizzo = New System.Windows.Forms.Label()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Location = New System.Drawing.Point(20, 23)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Text = "Descrizione dell'edificio"
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(170, 20)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(400, 20)
        Me.txtDescr.TabIndex = 0
        '
        'lblCommittente
        '
        Me.lblCommittente.AutoSize = True
        Me.lblCommittente.Location = New System.Drawing.Point(20, 53)
        Me.lblCommittente.Name = "lblCommittente"
        Me.lblCommittente.Text = "Committente"
        '
        'txtCommittente
        '
        Me.txtCommittente.Location = New System.Drawing.Point(170, 50)
        Me.txtCommittente.Name = "txtCommittente"
        Me.txtCommittente.Size = New System.Drawing.Size(400, 20)
        Me.txtCommittente.TabIndex = 1
        '
        'lblProgettista
        '
        Me.lblProgettista.AutoSize = True
        Me.lblProgettista.Location = New System.Drawing.Point(20, 83)
        Me.lblProgettista.Name = "lblProgettista"
        Me.lblProgettista.Text = "Progettista"
        '
        'txtProgettista
        '
        Me.txtProgettista.Location = New System.Drawing.Point(170, 80)
        Me.txtProgettista.Name = "txtProgettista"
        Me.txtProgettista.Size = New System.Drawing.Size(400, 20)
        Me.txtProgettista.TabIndex = 2
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.AutoSize = True
        Me.lblIndirizzo.Location = New System.Drawing.Point(20, 113)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.Text = "Indirizzo"
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(170, 110)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(400, 20)
        Me.txtIndirizzo.TabIndex = 3
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(20, 143)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(170, 140)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(400, 120)
        Me.txtNote.TabIndex = 4
        '
        'FrmProg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(600, 280)
        Me.Controls.Add(Me.lblDescr)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.lblCommittente)
        Me.Controls.Add(Me.txtCommittente)
        Me.Controls.Add(Me.lblProgettista)
        Me.Controls.Add(Me.txtProgettista)
        Me.Controls.Add(Me.lblIndirizzo)
        Me.Controls.Add(Me.txtIndirizzo)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.txtNote)
        Me.Name = "FrmProg"
        Me.Text = "Dati del progetto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDescr As Label
    Friend WithEvents txtDescr As TextBox
    Friend WithEvents lblCommittente As Label
    Friend WithEvents txtCommittente As TextBox
    Friend WithEvents lblProgettista As Label
    Friend WithEvents txtProgettista As TextBox
    Friend WithEvents lblIndirizzo As Label
    Friend WithEvents txtIndirizzo As TextBox
    Friend WithEvents lblNote As Label
    Friend WithEvents txtNote As TextBox
End Class
