<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDiv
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAggOpa = New System.Windows.Forms.Button()
        Me.GrdPareti = New System.Windows.Forms.DataGridView()
        Me.Descr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.U = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModOpa = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colDuplOpa = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colElimOpa = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.GrdPareti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAggOpa
        '
        Me.btnAggOpa.BackColor = System.Drawing.Color.Transparent
        Me.btnAggOpa.Location = New System.Drawing.Point(13, 13)
        Me.btnAggOpa.Margin = New System.Windows.Forms.Padding(10)
        Me.btnAggOpa.Name = "btnAggOpa"
        Me.btnAggOpa.Size = New System.Drawing.Size(48, 48)
        Me.btnAggOpa.TabIndex = 101
        Me.btnAggOpa.Text = "+"
        Me.btnAggOpa.UseVisualStyleBackColor = False
        '
        'GrdPareti
        '
        Me.GrdPareti.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.GrdPareti.AllowUserToAddRows = False
        Me.GrdPareti.AllowUserToDeleteRows = False
        Me.GrdPareti.AllowUserToResizeColumns = False
        Me.GrdPareti.AllowUserToResizeRows = False
        Me.GrdPareti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdPareti.BackgroundColor = System.Drawing.Color.White
        Me.GrdPareti.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPareti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPareti.ColumnHeadersHeight = 50
        Me.GrdPareti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdPareti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descr, Me.Column1, Me.U, Me.Chi, Me.Area, Me.colModOpa, Me.colDuplOpa, Me.colElimOpa})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPareti.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdPareti.EnableHeadersVisualStyles = False
        Me.GrdPareti.Location = New System.Drawing.Point(12, 12)
        Me.GrdPareti.MultiSelect = False
        Me.GrdPareti.Name = "GrdPareti"
        Me.GrdPareti.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(170, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPareti.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdPareti.RowHeadersWidth = 50
        Me.GrdPareti.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdPareti.Size = New System.Drawing.Size(869, 551)
        Me.GrdPareti.TabIndex = 102
        '
        'Descr
        '
        Me.Descr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Descr.DefaultCellStyle = DataGridViewCellStyle4
        Me.Descr.HeaderText = "Descrizione"
        Me.Descr.MinimumWidth = 100
        Me.Descr.Name = "Descr"
        Me.Descr.ReadOnly = True
        Me.Descr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column1
        '
        Me.Column1.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column1.HeaderText = "Tipologia"
        Me.Column1.Items.AddRange(New Object() {"Verso altra zona", "Interno alla zona"})
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        'U
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N3"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.U.DefaultCellStyle = DataGridViewCellStyle5
        Me.U.HeaderText = "U [W/m²K]"
        Me.U.Name = "U"
        Me.U.ReadOnly = True
        Me.U.Width = 85
        '
        'Chi
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Chi.DefaultCellStyle = DataGridViewCellStyle6
        Me.Chi.HeaderText = "κ [kJ/m²K]"
        Me.Chi.MinimumWidth = 8
        Me.Chi.Name = "Chi"
        Me.Chi.ReadOnly = True
        Me.Chi.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Chi.Width = 85
        '
        'Area
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.Area.DefaultCellStyle = DataGridViewCellStyle7
        Me.Area.HeaderText = "A [m²]"
        Me.Area.Name = "Area"
        Me.Area.ReadOnly = True
        Me.Area.Width = 85
        '
        'colModOpa
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "Modifica"
        Me.colModOpa.DefaultCellStyle = DataGridViewCellStyle8
        Me.colModOpa.HeaderText = ""
        Me.colModOpa.Name = "colModOpa"
        Me.colModOpa.ReadOnly = True
        Me.colModOpa.Width = 80
        '
        'colDuplOpa
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "Duplica"
        Me.colDuplOpa.DefaultCellStyle = DataGridViewCellStyle9
        Me.colDuplOpa.HeaderText = ""
        Me.colDuplOpa.Name = "colDuplOpa"
        Me.colDuplOpa.ReadOnly = True
        Me.colDuplOpa.Width = 80
        '
        'colElimOpa
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = "Elimina"
        Me.colElimOpa.DefaultCellStyle = DataGridViewCellStyle10
        Me.colElimOpa.HeaderText = ""
        Me.colElimOpa.MinimumWidth = 8
        Me.colElimOpa.Name = "colElimOpa"
        Me.colElimOpa.ReadOnly = True
        Me.colElimOpa.Width = 80
        '
        'FrmDiv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(893, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAggOpa)
        Me.Controls.Add(Me.GrdPareti)
        Me.Name = "FrmDiv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Divisori interni"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GrdPareti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnAggOpa As Button
    Friend WithEvents GrdPareti As DataGridView
    Friend WithEvents Descr As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewComboBoxColumn
    Friend WithEvents U As DataGridViewTextBoxColumn
    Friend WithEvents Chi As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents colModOpa As DataGridViewButtonColumn
    Friend WithEvents colDuplOpa As DataGridViewButtonColumn
    Friend WithEvents colElimOpa As DataGridViewButtonColumn
End Class
