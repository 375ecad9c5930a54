<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQmese
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ChrQmeseH = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ChrQmeseC = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ChrQmese = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.TrvZone = New System.Windows.Forms.TreeView()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ChrQmeseH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.ChrQmeseC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.ChrQmese, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(258, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(817, 648)
        Me.TabControl1.TabIndex = 54
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ChrQmeseH)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(809, 622)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Risultati mensili - Riscaldamento"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ChrQmeseH
        '
        Me.ChrQmeseH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrQmeseH.Location = New System.Drawing.Point(6, 6)
        Me.ChrQmeseH.Name = "ChrQmeseH"
        Me.ChrQmeseH.Size = New System.Drawing.Size(797, 608)
        Me.ChrQmeseH.TabIndex = 67
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ChrQmeseC)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(809, 622)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "Risultati mensili - Raffrescamento"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ChrQmeseC
        '
        Me.ChrQmeseC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrQmeseC.Location = New System.Drawing.Point(6, 7)
        Me.ChrQmeseC.Name = "ChrQmeseC"
        Me.ChrQmeseC.Size = New System.Drawing.Size(797, 608)
        Me.ChrQmeseC.TabIndex = 68
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ChrQmese)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(809, 622)
        Me.TabPage3.TabIndex = 7
        Me.TabPage3.Text = "Risultati mensili - Totale"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ChrQmese
        '
        Me.ChrQmese.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChrQmese.Location = New System.Drawing.Point(6, 7)
        Me.ChrQmese.Name = "ChrQmese"
        Me.ChrQmese.Size = New System.Drawing.Size(797, 608)
        Me.ChrQmese.TabIndex = 68
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'TrvZone
        '
        Me.TrvZone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrvZone.CheckBoxes = True
        Me.TrvZone.Location = New System.Drawing.Point(12, 12)
        Me.TrvZone.Name = "TrvZone"
        Me.TrvZone.Size = New System.Drawing.Size(240, 648)
        Me.TrvZone.TabIndex = 58
        '
        'FrmQmese
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 664)
        Me.ControlBox = False
        Me.Controls.Add(Me.TrvZone)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmQmese"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fabbisogno energetico"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.ChrQmeseH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.ChrQmeseC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.ChrQmese, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ChrQmeseH As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChrQmeseC As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChrQmese As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TtpGrafico As System.Windows.Forms.ToolTip
    Friend WithEvents TrvZone As System.Windows.Forms.TreeView
End Class
