<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmClassMassa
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
        Me.CboClassMassa = New System.Windows.Forms.ComboBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CboClassMassa
        '
        Me.CboClassMassa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClassMassa.FormattingEnabled = True
        Me.CboClassMassa.Items.AddRange(New Object() {"Concentrata sul lato interno", "Concentrata sul lato esterno", "Divisa sul lato interno ed esterno", "Equamente distribuita", "Concentrata all'interno"})
        Me.CboClassMassa.Location = New System.Drawing.Point(18, 27)
        Me.CboClassMassa.Name = "CboClassMassa"
        Me.CboClassMassa.Size = New System.Drawing.Size(252, 21)
        Me.CboClassMassa.TabIndex = 37
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(104, 60)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(80, 40)
        Me.BtnOK.TabIndex = 35
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'FrmClassMassa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(289, 112)
        Me.ControlBox = False
        Me.Controls.Add(Me.CboClassMassa)
        Me.Controls.Add(Me.BtnOK)
        Me.Name = "FrmClassMassa"
        Me.Text = "Distribuzione della massa nella struttura"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CboClassMassa As ComboBox
    Friend WithEvents BtnOK As Button
End Class
