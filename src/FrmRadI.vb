Imports System.Windows.Forms.DataVisualization.Charting
Imports it.zenvozo.base

''' <summary>
''' The hourly climate of the chosen locality over a period: outdoor temperature with its running
''' mean, and the irradiance on a chosen orientation with the diffuse on the horizontal.
''' </summary>
Public Class FrmRadI
    Inherits Form
    Friend WithEvents DtpIni As New DateTimePicker With {.Location = New Point(40, 8), .Width = 110, .Format = DateTimePickerFormat.Short,
        .MinDate = New Date(2015, 1, 1), .MaxDate = New Date(2015, 12, 31), .Value = New Date(2015, 1, 1)}
    Friend WithEvents DtpFin As New DateTimePicker With {.Location = New Point(180, 8), .Width = 110, .Format = DateTimePickerFormat.Short,
        .MinDate = New Date(2015, 1, 1), .MaxDate = New Date(2015, 12, 31), .Value = New Date(2015, 12, 31)}
    Friend WithEvents CboOrient As New ComboBox With {.Location = New Point(400, 8), .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ChrTe As New Chart With {.Dock = DockStyle.Fill}
    Friend ChrRad As New Chart With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Dati climatici orari"
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .RowCount = 3}
        tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 36))
        tbl.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tbl.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        Dim pnl As New Panel With {.Dock = DockStyle.Fill}
        pnl.Controls.AddRange({New Label With {.Text = "Dal", .Location = New Point(8, 12), .AutoSize = True}, DtpIni,
                               New Label With {.Text = "al", .Location = New Point(158, 12), .AutoSize = True}, DtpFin,
                               New Label With {.Text = "Orientamento", .Location = New Point(310, 12), .AutoSize = True}, CboOrient})
        tbl.Controls.Add(pnl, 0, 0)
        tbl.Controls.Add(ChrTe, 0, 1)
        tbl.Controls.Add(ChrRad, 0, 2)
        Controls.Add(tbl)
        For Each c In {ChrTe, ChrRad}
            c.ChartAreas.Add(New ChartArea)
            c.Legends.Add(New Legend With {.Docking = Docking.Top, .LegendStyle = LegendStyle.Row})
        Next
        modCom.Inizializza(Me)
        ZenvozoGraf.AddSerie(ChrTe, "serieTeOra", Color.Green, 1, ChartDashStyle.Solid, True)
        ZenvozoGraf.AddSerie(ChrTe, "serieTeRm", Color.Black, 1, ChartDashStyle.Dash, True)
        ZenvozoGraf.AddSerie(ChrRad, "serieRad", Color.Orange, 1, ChartDashStyle.Solid, True)
        ZenvozoGraf.AddSerie(ChrRad, "serieDiff", Color.Blue, 1, ChartDashStyle.Solid, True)
        ChrTe.Series("serieTeOra").LegendText = "Temperatura dell'aria esterna"
        ChrTe.Series("serieTeRm").LegendText = "Temperatura esterna media mobile"
        ChrRad.Series("serieDiff").LegendText = "Irradianza diffusa sul piano orizzontale"
        For i As Integer = 0 To 8
            CboOrient.Items.Add(ZenvozoStringhe.Sorient(i, 1))
        Next
        CboOrient.SelectedIndex = 0
    End Sub

    Private Sub Disegna() Handles DtpIni.ValueChanged, DtpFin.ValueChanged, CboOrient.SelectedIndexChanged
        If CboOrient.SelectedIndex < 0 OrElse DtpFin.Value < DtpIni.Value Then Exit Sub
        Dim rad As Double() = Prog.climaOra.RadOraOrient(CboOrient.SelectedIndex)
        ZenvozoGraf.DisegnaArea(ChrTe, DtpIni.Value, DtpFin.Value, Prog.climaOra.TeMin, Prog.climaOra.TeMax, "°C")
        ZenvozoGraf.DisegnaVett(ChrTe.Series("serieTeOra"), DtpIni.Value, DtpFin.Value, Prog.climaOra.TeOra, 1)
        ZenvozoGraf.DisegnaVett(ChrTe.Series("serieTeRm"), DtpIni.Value, DtpFin.Value, Prog.climaOra.TeRm, 1)
        ZenvozoGraf.DisegnaArea(ChrRad, DtpIni.Value, DtpFin.Value, 0, rad.Max, "W/m²")
        ChrRad.Series("serieRad").LegendText = "Irradianza totale " & CboOrient.Text
        ZenvozoGraf.DisegnaVett(ChrRad.Series("serieRad"), DtpIni.Value, DtpFin.Value, rad, 1)
        ZenvozoGraf.DisegnaVett(ChrRad.Series("serieDiff"), DtpIni.Value, DtpFin.Value, Prog.climaOra.RadDiffHora, 1)
    End Sub
End Class
