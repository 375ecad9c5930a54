' Shows a building simulation's hourly results as three charts over a date range chosen on each
' tab: zone and outdoor temperatures, zone loads, and solar radiation. Each year is 8760 values
' indexed from 1. The form also exports the selected series to Excel or to a semicolon-separated
' text file. The constructor builds two checkbox trees with one branch per zone, and the
' AfterCheck handlers turn node positions and tags into flags in the per-zone Boolean arrays.
' VisualizzaTemp, VisualizzaPhi and VisualizzaRad rebuild their charts from those flags, the date
' pickers and the axis limits on every change. The export path runs from tab selection to Esporta,
' then to EsportaXls or EsportaTxt and their ScriviClima and ScriviZona overloads, and reads the
' same flags and pickers. The flag arrays are sized from the zone list as it stands when the form
' instance is created.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.anit.base

Public Class FrmOra

    'DUPLICARE SOTTO
    Private bTe(1) As Boolean
    ''' <summary>
    ''' Ten radiation flags addressed by the position of the checked node in TrvRisRad: 0 is direct
    ''' horizontal radiation, 1 to 8 are the orientations passed to RadOraOrient, 9 is diffuse
    ''' radiation; VisualizzaRad and both ScriviClima read this same layout.
    ''' </summary>
    Private bRad(9) As Boolean
    ''' <summary>
    ''' One flag per zone, set by either tree handler when any temperature or load curve of that
    ''' zone is checked; it gates the zone's curves in both charts and decides whether the zone gets
    ''' a sheet or a block on export.
    ''' </summary>
    Private bZo(ModIcaro.Prog.edif.zone.Count - 1) As Boolean

    ''' <summary>
    ''' Per-zone flags for the three fixed temperature curves, the children tagged Top, Tai and Tmr
    ''' in AggiungiNodoZonaTemp.
    ''' </summary>
    Private bTop(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bTa(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bTmr(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    ''' <summary>
    ''' First index is the zone, second is the position of a surface node inside that zone's surface
    ''' group. The width is the largest Nsup plus one and is shared by all zones, so a zone with
    ''' fewer surfaces simply never sets its trailing columns.
    ''' </summary>
    Private bTsup(ModIcaro.Prog.edif.zone.Count - 1, ModIcaro.Prog.edif.zone.Max(Function(zo) zo.Nsup)) As Boolean

    ''' <summary>
    ''' Six per-zone load flags, written through the tag dictionary in TrvRisPhi_AfterCheck and read
    ''' in this same order by VisualizzaPhi and both ScriviZona.
    ''' </summary>
    Private bTr(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bVe(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bSolOp(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bSolW(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bInt(ModIcaro.Prog.edif.zone.Count - 1) As Boolean
    Private bHC(ModIcaro.Prog.edif.zone.Count - 1) As Boolean

    'APPOGGIO
    Private Tmin As Double, Tmax As Double
    ''' <summary>
    ''' Vertical chart limits: seeded from the data in the constructor, then replaced by whatever
    ''' the user types in the limit boxes, and passed to DisegnaArea on every redraw.
    ''' </summary>
    Private PhiMin As Double, PhiMax As Double
    Private Vmin As Double, Vmax As Double
    Private RadMin As Double, RadMax As Double

    'GRAFICI E TOOLTIP
    Private tooltipColor As Color = Color.Black
    Private tooltipText As String = String.Empty

#Region "COSTRUTTORE"
    ''' <summary>
    ''' Order matters here: the base series must exist before any redraw, and the zone branches must
    ''' be added after the tree cleanup so zone positions line up with the indexes the handlers
    ''' compute.
    ''' </summary>
    Sub New()

        InitializeComponent()

        'Inizializzo comandi
        Dim fo As Form = Me
        modCom.Inizializza(fo)

        'Legenda grafici
        ChrTemp.Legends.Clear()
        ' The series added here stay at the front of each chart: the redraw methods keep the first
        ' four, five and three series and delete the rest, so these serve as the legend entries
        ' while per-zone curves are added after them in the zone's colour.
        ChrTemp.Legends.Add(New Legend With {.Docking = Docking.Top, .LegendStyle = LegendStyle.Row})
        ChrTemp.Series.Clear()
        AnitGraf.AddSerie(ChrTemp, "serieTop", Color.Black, 2, ChartDashStyle.Solid, True)
        AnitGraf.AddSerie(ChrTemp, "serieTai", Color.Black, 1, ChartDashStyle.Solid, True)
        AnitGraf.AddSerie(ChrTemp, "serieTmr", Color.Black, 1, ChartDashStyle.Dot, True)
        AnitGraf.AddSerie(ChrTemp, "serieTsup", Color.Black, 1, ChartDashStyle.Dash, True)
        ChrTemp.Series.Item("serieTop").LegendText = "Temperatura operante"
        ChrTemp.Series.Item("serieTai").LegendText = "Temperatura dell'aria interna"
        ChrTemp.Series.Item("serieTmr").LegendText = "Temperatura media radiante"
        ChrTemp.Series.Item("serieTsup").LegendText = "Temperatura superficiale interna"

        ChrPhi.Legends.Clear()
        ChrPhi.Legends.Add(New Legend With {.Docking = Docking.Top, .LegendStyle = LegendStyle.Row})
        ChrPhi.Series.Clear()
        AnitGraf.AddSerie(ChrPhi, "seriePhitr", Color.Black, 1, ChartDashStyle.Solid, True)
        AnitGraf.AddSerie(ChrPhi, "seriePhve", Color.Black, 1, ChartDashStyle.Dot, True)
        AnitGraf.AddSerie(ChrPhi, "seriePhisol", Color.Black, 1, ChartDashStyle.Dash, True)
        AnitGraf.AddSerie(ChrPhi, "seriePhiint", Color.Black, 1, ChartDashStyle.DashDot, True)
        AnitGraf.AddSerie(ChrPhi, "seriePhipn", Color.Black, 2, ChartDashStyle.Solid, True)
        ChrPhi.Series("seriePhitr").LegendText = "Carichi per trasmissione"
        ChrPhi.Series("seriePhve").LegendText = "Carichi per ventilazione"
        ChrPhi.Series("seriePhisol").LegendText = "Carichi solari"
        ChrPhi.Series("seriePhiint").LegendText = "Carichi interni"
        ChrPhi.Series("seriePhipn").LegendText = "Potenza fornita"

        ChrRad.Legends.Clear()
        ChrRad.Legends.Add(New Legend With {.Docking = Docking.Top, .LegendStyle = LegendStyle.Row})
        ChrRad.Series.Clear()
        AnitGraf.AddSerie(ChrRad, "serieRadDiff", Color.Black, 1, ChartDashStyle.Solid, True)
        AnitGraf.AddSerie(ChrRad, "serieRadDir", Color.Green, 1, ChartDashStyle.Solid, True)
        AnitGraf.AddSerie(ChrRad, "serieRadTot", Color.Red, 1, ChartDashStyle.Solid, True)
        ChrRad.Series("serieRadDiff").LegendText = "Radiazione diffusa"
        ChrRad.Series("serieRadDir").LegendText = "Radiazione diretta orizzontale"
        ChrRad.Series("serieRadTot").LegendText = "Radiazione totale orientata"

        TrvRisTemp.Nodes(0).Expand()
        TrvRisRad.Nodes(0).Expand()

        For n As Integer = 1 To TrvRisTemp.Nodes.Count - 1
            TrvRisTemp.Nodes.RemoveAt(n)
        Next
        For n As Integer = 0 To TrvRisPhi.Nodes.Count - 1
            TrvRisPhi.Nodes.RemoveAt(n)
        Next
        ' Zones are appended in list order; the handlers assume zone k then sits at root index k+1
        ' in TrvRisTemp, behind the outdoor node, and at root index k in TrvRisPhi.
        For Each zo As ClsZonaDina In ModIcaro.Prog.edif.zone
            AggiungiNodoZonaTemp(zo)
            AggiungiNodoZonaPhi(zo)
        Next

        'Temperature
        Tmin = ModIcaro.Prog.climaOra.TeOra.Min
        Tmax = ModIcaro.Prog.climaOra.TeOra.Max
        TxtTmin.Text = Tmin.ToString("0.0")
        TxtTmax.Text = Tmax.ToString("0.0")

        'Carichi
        PhiMax = ModIcaro.Prog.edif.zone.Max(Function(zo) zo.PhiHndMax)
        PhiMin = ModIcaro.Prog.edif.zone.Min(Function(zo) zo.PhiCndMax)
        TxtPhiMin.Text = PhiMin.ToString("0")
        TxtPhiMax.Text = PhiMax.ToString("0")

        'Radiazione
        RadMin = 0
        ' Radiation starts at 0 and tops out at the highest RadOraOrient(i, 0) over hours 1 to
        ' 8760, the 1-based hourly range used throughout.
        RadMax = Enumerable.Range(1, 8760).Max(Function(i) ModIcaro.Prog.climaOra.RadOraOrient(i, 0))
        TxtRadMin.Text = RadMin.ToString("0")
        TxtRadMax.Text = RadMax.ToString("0")

    End Sub

    ''' <summary>
    ''' Builds one zone's temperature branch: three fixed curves and, as fourth child, a group
    ''' tagged Tsup with one node per interior surface. A surface node's position becomes the second
    ''' index of bTsup and is passed to ThetaSupI, so the order of the additions below fixes which
    ''' surface each column stands for. That order is external walls by orientation, walls toward
    ''' other zones, partitions, ground floor, crawl-space floor, external windows by orientation,
    ''' then windows toward other zones.
    ''' </summary>
    Private Sub AggiungiNodoZonaTemp(zo As ClsZonaDina)

        ' Zona
        Dim ndZo As New TreeNode
        ndZo.Name = "ndZona"
        ndZo.Text = zo.Descr
        ndZo.Nodes.Add(New TreeNode With {.Text = "Temperatura operante", .Tag = "Top"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Temperatura dell'aria interna", .Tag = "Tai"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Temperatura media radiante", .Tag = "Tmr"})

        ' Superfici verso esterno        
        Dim ndSup As New TreeNode With {.Text = "Temperatura superficiale interna", .Tag = "Tsup"}

        For Each par As ClsPareteIcaro In zo.struttEst.pareti
            ' Orientation slots 0 to 8: a wall gets one node per slot with positive area, so a
            ' wall type present on two orientations yields two nodes labelled through Sorient.
            For s = 0 To 8
                If par.AreeOrient(s) > 0 Then
                    ndSup.Nodes.Add(New TreeNode With {.Text = $"{par.Descr} - verso esterno - {AnitStringhe.Sorient(s, 0)}", .Tag = "Tsup"})
                End If
            Next
        Next

        ' Superfici verso zone interne
        For i As Integer = 1 To zo.struttInt.Count
            Dim str As ClsStrutt = zo.struttInt(i - 1)
            For Each par As ClsPareteIcaro In str.pareti
                ndSup.Nodes.Add(New TreeNode With {.Text = $"{par.Descr} - verso {ModIcaro.Prog.edif.zone(i - 1).Descr}", .Tag = "Tsup"})
            Next
        Next

        For Each par As ClsPareteIcaro In zo.divInt.pareti
            ndSup.Nodes.Add(New TreeNode With {.Text = $"{par.Descr} - divisorio interno", .Tag = "Tsup"})
        Next

        'Verso terreno
        If zo.terr.Ls > 0 AndAlso zo.terr.Pavimento.Area > 0 Then
            ndSup.Nodes.Add(New TreeNode With {.Text = $"{zo.terr.Pavimento.Descr} - controterra", .Tag = "Tsup"})
        End If

        'Verso vespaio
        If zo.vesp.Ls > 0 AndAlso zo.vesp.PavSosp.Area > 0 Then
            ndSup.Nodes.Add(New TreeNode With {.Text = $"{zo.vesp.PavSosp.Descr} - su vespaio", .Tag = "Tsup"})
        End If

        ' Finestre verso esterno
        For Each fin As ClsFinestra In zo.struttEst.finestre
            For s = 0 To 8
                ' Windows choose their slots by count Nr(s) instead of by area.
                If fin.Nr(s) > 0 Then
                    ndSup.Nodes.Add(New TreeNode With {.Text = $"{fin.Descr} - verso esterno - {AnitStringhe.Sorient(s, 0)}", .Tag = "Tsup"})
                End If
            Next
        Next
        ' Finestre verso zone interne
        For i As Integer = 1 To zo.struttInt.Count
            Dim str As ClsStrutt = zo.struttInt(i - 1)
            For Each fin As ClsFinestra In str.finestre
                For s = 0 To 8
                    ' The label carries no orientation, so a window type counted in two slots
                    ' produces two nodes with the same text but different positions, and thus
                    ' different bTsup columns.
                    If fin.Nr(s) > 0 Then
                        ndSup.Nodes.Add(New TreeNode With {.Text = $"{fin.Descr} - verso {ModIcaro.Prog.edif.zone(i - 1).Descr}", .Tag = "Tsup"})
                    End If
                Next
            Next
        Next

        ' The group is added after the three fixed curves, making it Nodes(3) of the zone node,
        ' the position the handler and ScriviZona hard-code.
        ndZo.Nodes.Add(ndSup)
        TrvRisTemp.Nodes.Add(ndZo)

    End Sub

    ''' <summary>
    ''' Builds one zone's load branch; the six tags are the dictionary keys in TrvRisPhi_AfterCheck
    ''' that select bTr, bVe, bSolOp, bSolW, bInt and bHC. This tree has no outdoor node, so a
    ''' zone's root index equals its zone index.
    ''' </summary>
    Private Sub AggiungiNodoZonaPhi(zo As ClsZonaDina)

        ' Zona
        Dim ndZo As New TreeNode
        ndZo.Name = "ndZona"
        ndZo.Text = zo.Descr
        ndZo.Nodes.Add(New TreeNode With {.Text = "Carichi per trasmissione", .Tag = "tr"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Carichi per ventilazione", .Tag = "ve"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Carichi solari superfici opache", .Tag = "solOp"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Carichi solari superfici trasparenti", .Tag = "solW"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Carichi interni", .Tag = "int"})
        ndZo.Nodes.Add(New TreeNode With {.Text = "Potenza fornita", .Tag = "HC"})
        TrvRisPhi.Nodes.Add(ndZo)

    End Sub
#End Region

#Region "COMANDI"
    ''' <summary>
    ''' Any change of either picker redraws, including changes made by the preset buttons below,
    ''' which set these values in code.
    ''' </summary>
    Private Sub DtpIniTemp_ValueChanged(sender As Object, e As EventArgs) Handles DtpIniTemp.ValueChanged
        VisualizzaTemp()
    End Sub
    Private Sub DtpFinTemp_ValueChanged(sender As Object, e As EventArgs) Handles DtpFinTemp.ValueChanged
        VisualizzaTemp()
    End Sub
    Private Sub RbtUteTemp_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUteTemp.CheckedChanged
        ' Only the user-defined period lets the pickers be edited; with a preset selected they
        ' stay disabled and show the preset's dates.
        DtpIniTemp.Enabled = rbtUteTemp.Checked
        DtpFinTemp.Enabled = rbtUteTemp.Checked
    End Sub
    Private Sub RbtEstateTemp_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstateTemp.CheckedChanged
        ' Start is set before end, so the range can be briefly inverted: with a previous end of
        ' 3/1, start 6/21 lies after it and VisualizzaTemp draws nothing, then the end assignment
        ' makes the range valid and triggers the real redraw.
        If rbtEstateTemp.Checked Then
            DtpIniTemp.Value = #6/21/2015#
            DtpFinTemp.Value = #9/20/2015#
        End If
    End Sub
    Private Sub RbtRiscTemp_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRiscTemp.CheckedChanged
        If rbtRiscTemp.Checked Then
            ' The heating period comes from a table indexed by the climatic zone Zc of the hourly
            ' climate data.
            DtpIniTemp.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Ini
            DtpFinTemp.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Fin
        End If
    End Sub
    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnnoTemp.CheckedChanged
        If rbtAnnoTemp.Checked Then
            ' The full-year preset spans 365 days of a non-leap year, 8760 hours, matching the
            ' length of the hourly arrays.
            DtpIniTemp.Value = #1/1/2015#
            DtpFinTemp.Value = #12/31/2015#
        End If
    End Sub

    Private Sub DtpIniPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpIniPhi.ValueChanged
        ' Same behaviour as the temperature tab, for the load chart and its pickers.
        VisualizzaPhi()
    End Sub
    Private Sub DtpFinPhi_ValueChanged(sender As Object, e As EventArgs) Handles DtpFinPhi.ValueChanged
        VisualizzaPhi()
    End Sub
    Private Sub RbtUtePhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUtePhi.CheckedChanged
        DtpIniPhi.Enabled = rbtUtePhi.Checked
        DtpFinPhi.Enabled = rbtUtePhi.Checked
    End Sub
    Private Sub RbtEstatePhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstatePhi.CheckedChanged
        If rbtEstatePhi.Checked Then
            DtpIniPhi.Value = #6/21/2015#
            DtpFinPhi.Value = #9/20/2015#
        End If
    End Sub
    Private Sub RbtRiscPhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRiscPhi.CheckedChanged
        If rbtRiscPhi.Checked Then
            DtpIniPhi.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Ini
            DtpFinPhi.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Fin
        End If
    End Sub
    Private Sub RbtAnnoPhi_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnnoPhi.CheckedChanged
        If rbtAnnoPhi.Checked Then
            DtpIniPhi.Value = #1/1/2015#
            DtpFinPhi.Value = #12/31/2015#
        End If
    End Sub

    Private Sub DtpIniRad_ValueChanged(sender As Object, e As EventArgs) Handles DtpIniRad.ValueChanged
        ' Same behaviour as the temperature tab, for the radiation chart and its pickers.
        VisualizzaRad()
    End Sub
    Private Sub DtpFinRad_ValueChanged(sender As Object, e As EventArgs) Handles DtpFinRad.ValueChanged
        VisualizzaRad()
    End Sub
    Private Sub RbtUteRad_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUteRad.CheckedChanged
        DtpIniRad.Enabled = rbtUteRad.Checked
        DtpFinRad.Enabled = rbtUteRad.Checked
    End Sub
    Private Sub RbtEstateRad_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstateRad.CheckedChanged
        If rbtEstateRad.Checked Then
            DtpIniRad.Value = #6/21/2015#
            DtpFinRad.Value = #9/20/2015#
        End If
    End Sub
    Private Sub RbtRiscRad_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRiscRad.CheckedChanged
        If rbtRiscRad.Checked Then
            DtpIniRad.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Ini
            DtpFinRad.Value = AnitStringhe.periodiRiscaldamento(ModIcaro.Prog.climaOra.Zc).Fin
        End If
    End Sub
    Private Sub RbtAnnoRad_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnnoRad.CheckedChanged
        If rbtAnnoRad.Checked Then
            DtpIniRad.Value = #1/1/2015#
            DtpFinRad.Value = #12/31/2015#
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked on each child raises AfterCheck again for that child, so checking a zone
    ''' root or the surface group walks the whole subtree: every node updates its own flag and every
    ''' nested call redraws the chart.
    ''' </summary>
    Private Sub TrvRisTemp_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TrvRisTemp.AfterCheck

        With e.Node

            ' Cambio lo stato di tutti i figli del nodo
            Dim nd As TreeNode
            For Each nd In .Nodes : nd.Checked = .Checked : Next

            ' Cambio colore nodo radice zona
            If .Level > 0 Then
                ' Parent index 0 is the outdoor-climate root, whose children map straight to
                ' bTe(0) and bTe(1).
                If .Parent.Index = 0 Then
                    bTe(.Index) = .Checked
                Else

                    ' For a direct child of zone k the parent sits at root index k+1, giving c =
                    ' k. For a surface node the parent is the group at index 3, giving c = 2 in
                    ' every zone. For example, for surface 5 of zone 1 the Tsup action resets c to
                    ' 2 - 1 = 1 and sets bTsup(1, 5).
                    Dim c = .Parent.Index - 1
                    ' The lambdas capture c itself, not a copy. The reassignment in the Tsup
                    ' branch therefore also changes the zone index that nodi and bZo use below.
                    Dim actionsDictionary As New Dictionary(Of String, Action) From
                        {
                            {"Top", Sub() bTop(c) = .Checked},
                            {"Tai", Sub() bTa(c) = .Checked},
                            {"Tmr", Sub() bTmr(c) = .Checked},
                            {"Tsup", Sub()
                                         ' The surface group itself sits at level 1 and changes no
                                         ' flag; its children do, through the propagation above.
                                         If .Level = 2 Then
                                             c = .Parent.Parent.Index - 1
                                             bTsup(c, .Index) = .Checked
                                         End If
                                     End Sub
                            }
                        }

                    ' A tag with no entry changes no flag; the node still propagates and
                    ' recolours.
                    If actionsDictionary.ContainsKey(.Tag.ToString) Then
                        actionsDictionary.Item(.Tag.ToString).Invoke
                    End If

                    ' The zone root counts as shown when it, any direct child or any surface node
                    ' is checked. Item(3) is the surface group, the fourth child added in
                    ' AggiungiNodoZonaTemp. bZo also stays set while a load curve of the zone is.
                    Dim nodi = TrvRisTemp.Nodes.Item(c + 1).Nodes.OfType(Of TreeNode).Union(TrvRisTemp.Nodes.Item(c + 1).Nodes.Item(3).Nodes.OfType(Of TreeNode))
                    ' Checking this node shows the zone; unchecking it keeps the zone shown while
                    ' any fixed curve or surface is still checked, so unchecking Tai with Top
                    ' still on leaves b True.
                    Dim b As Boolean = If(.Checked, True, nodi.Any(Function(node) node.Checked))
                    bZo(c) = b OrElse {bTr, bVe, bSolOp, bSolW, bInt, bHC}.Any(Function(f) f(c))
                    ' The root colour follows only this tree's b, so a zone kept in bZo by load
                    ' curves alone still has a black root here.
                    TrvRisTemp.Nodes.Item(c + 1).ForeColor = If(b = True, ModIcaro.ColZona(c), Color.Black)

                End If
            End If

        End With

        VisualizzaTemp()

    End Sub
    Private Sub TrvRisPhi_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TrvRisPhi.AfterCheck

        With e.Node

            ' Cambio lo stato di tutti i figli del nodo
            Dim nd As TreeNode
            For Each nd In .Nodes : nd.Checked = .Checked : Next

            ' Cambio colore nodo radice zona
            If .Level > 0 Then
                ' Valid because the load tree has no outdoor node and only one level under each
                ' zone root.
                Dim c = .Parent.Index               ' indice della zona
                ' Arrays are reference types, so each dictionary value is the field's own array
                ' and writing one element updates the flag directly.
                Dim actionsDictionary As New Dictionary(Of String, Boolean()) From
                    {
                        {"tr", bTr},
                        {"ve", bVe},
                        {"solOp", bSolOp},
                        {"solW", bSolW},
                        {"int", bInt},
                        {"HC", bHC}
                    }
                If actionsDictionary.ContainsKey(.Tag.ToString) Then
                    actionsDictionary.Item(.Tag.ToString)(c) = .Checked
                End If
                ' Only this zone's six children are inspected; the surface group of the
                ' temperature tree has no counterpart here.
                Dim nodi = TrvRisPhi.Nodes.Item(c).Nodes.OfType(Of TreeNode)
                Dim b As Boolean = If(.Checked, True, nodi.Any(Function(node) node.Checked))
                ' bZo also stays set while a temperature curve of the zone is.
                bZo(c) = b OrElse bTop(c) OrElse bTa(c) OrElse bTmr(c) OrElse Enumerable.Range(0, bTsup.GetLength(1)).Any(Function(s) bTsup(c, s))
                ' Colour reflects this tree only, as in the temperature handler.
                TrvRisPhi.Nodes.Item(c).ForeColor = If(b = True, ModIcaro.ColZona(c), Color.Black)
            End If
        End With

        VisualizzaPhi()

    End Sub
    Private Sub TrvRisRad_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TrvRisRad.AfterCheck

        With e.Node

            ' Cambio lo stato di tutti i figli del nodo
            Dim nd As TreeNode
            For Each nd In .Nodes : nd.Checked = .Checked : Next

            ' The node's own position is the flag slot, so the radiation tree's node order must
            ' follow the layout described at bRad.
            bRad(.Index) = .Checked

        End With

        VisualizzaRad()

    End Sub

    ''' <summary>
    ''' Rebuilds the temperature chart from the flags on every call. When the start date is after
    ''' the end date nothing is touched and the previous curves remain.
    ''' </summary>
    Private Sub VisualizzaTemp()

        ' Disegno area
        If DtpIniTemp.Value <= DtpFinTemp.Value Then

            ' Sets up the plot area for the date range, the current vertical limits and the unit
            ' label the tooltip later reads back.
            AnitGraf.DisegnaArea(ChrTemp, DtpIniTemp.Value, DtpFinTemp.Value, Tmin, Tmax, "°C")

            'Elimino tutte le eventuali serie precedenti
            ChrTemp.Series.Skip(4).ToList.ForEach(Sub(s) ChrTemp.Series.Remove(s))
            If bTe(0) Then
                ' Outdoor curves use fixed black and gray, independent of any zone colour.
                AnitGraf.AddSerie(ChrTemp, "serieTe", Color.Black, 2, ChartDashStyle.Solid, False)
                AnitGraf.DisegnaVett(ChrTemp.Series.Item("serieTe"), DtpIniTemp.Value, DtpFinTemp.Value, ModIcaro.Prog.climaOra.TeOra, 1)
            End If
            If bTe(1) Then
                AnitGraf.AddSerie(ChrTemp, "serieTeRm", Color.Gray, 2, ChartDashStyle.Dash, False)
                AnitGraf.DisegnaVett(ChrTemp.Series.Item("serieTeRm"), DtpIniTemp.Value, DtpFinTemp.Value, ModIcaro.Prog.climaOra.TeRm, 1)
            End If

            If Not bZo Is Nothing Then
                For Each zo As ClsZonaDina In ModIcaro.Prog.edif.zone
                    ' The list position gives the zone index used by every flag array and by
                    ' ColZona, so curve colour matches the tree root colour.
                    Dim i As Integer = ModIcaro.Prog.edif.zone.IndexOf(zo)
                    If bZo(i) Then
                        If bTop(i) Then
                            ' The zone index in the name keeps curves of different zones apart,
                            ' e.g. serieTop2 for the third zone.
                            AnitGraf.AddSerie(ChrTemp, $"serieTop{i}", ModIcaro.ColZona(i), 2, ChartDashStyle.Solid, False)
                            AnitGraf.DisegnaVett(ChrTemp.Series.Item($"serieTop{i}"), DtpIniTemp.Value, DtpFinTemp.Value, zo.ThetaOp, 1)
                        End If
                        If bTa(i) Then
                            AnitGraf.AddSerie(ChrTemp, $"serieTai{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Solid, False)
                            AnitGraf.DisegnaVett(ChrTemp.Series.Item($"serieTai{i}"), DtpIniTemp.Value, DtpFinTemp.Value, zo.ThetaA, 1)
                        End If
                        If bTmr(i) Then
                            AnitGraf.AddSerie(ChrTemp, $"serieTmr{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Dot, False)
                            AnitGraf.DisegnaVett(ChrTemp.Series.Item($"serieTmr{i}"), DtpIniTemp.Value, DtpFinTemp.Value, zo.ThetaMr, 1)
                        End If
                        ' Every bTsup column is scanned; columns beyond this zone's surface count
                        ' are never set and are skipped.
                        For s As Integer = 0 To UBound(bTsup, 2)
                            If bTsup(i, s) Then
                                AnitGraf.AddSerie(ChrTemp, $"serieTsup{i}{s}", ModIcaro.ColZona(i), 1, ChartDashStyle.Dash, False)
                                AnitGraf.DisegnaVett(ChrTemp.Series.Item($"serieTsup{i}{s}"), DtpIniTemp.Value, DtpFinTemp.Value, zo.ThetaSupI(s), 1)
                            End If
                        Next
                    End If
                Next
            End If

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the load chart the same way VisualizzaTemp rebuilds the temperature chart, keeping
    ''' the five legend series and adding one series per set load flag of each shown zone.
    ''' </summary>
    Private Sub VisualizzaPhi()

        ' Disegno area
        If DtpIniPhi.Value <= DtpFinPhi.Value Then

            AnitGraf.DisegnaArea(ChrPhi, DtpIniPhi.Value, DtpFinPhi.Value, PhiMin, PhiMax, "W")

            'Elimino tutte le eventuali serie precedenti
            ChrPhi.Series.Skip(5).ToList.ForEach(Sub(s) ChrPhi.Series.Remove(s))

            ' Se la zona è presente disegno tutte le curve richieste
            If Not bZo Is Nothing Then
                For Each zo As ClsZonaDina In ModIcaro.Prog.edif.zone
                    Dim i As Integer = ModIcaro.Prog.edif.zone.IndexOf(zo)
                    If bZo(i) Then
                        If bTr(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhitr{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Solid, False)
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhitr{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.PhiTr, 1)
                        End If
                        If bVe(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhive{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Dot, False)
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhive{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.PhiVe, 1)
                        End If
                        If bSolOp(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhisolop{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Dash, False)
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhisolop{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.PhiSolOp, 1)
                        End If
                        If bSolW(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhisolw{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.Dash, False)
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhisolw{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.PhiSolW, 1)
                        End If
                        If bInt(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhiint{i}", ModIcaro.ColZona(i), 1, ChartDashStyle.DashDot, False)
                            ' The internal gains curve draws AppInt.Valori, while both exports
                            ' index AppInt directly.
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhiint{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.AppInt.Valori, 1)
                        End If
                        If bHC(i) Then
                            AnitGraf.AddSerie(ChrPhi, $"seriePhipn{i}", ModIcaro.ColZona(i), 2, ChartDashStyle.Solid, False)
                            AnitGraf.DisegnaVett(ChrPhi.Series.Item($"seriePhipn{i}"), DtpIniPhi.Value, DtpFinPhi.Value, zo.PhiDel, 1)
                        End If
                    End If
                Next
            End If

        End If

    End Sub
    ''' <summary>
    ''' The direct and diffuse series are reused and cleared instead of recreated; only the
    ''' orientation curves are added as new series and removed again on the next call.
    ''' </summary>
    Private Sub VisualizzaRad()

        'Disegno area
        If DtpIniRad.Value <= DtpFinRad.Value Then

            AnitGraf.DisegnaArea(ChrRad, DtpIniRad.Value, DtpFinRad.Value, RadMin, RadMax, "W/m²")

            Try
                ChrRad.Series.Item("serieRadDir").Points.Clear()
                ChrRad.Series.Item("serieRadDiff").Points.Clear()
                ' The first three series stay, so serieRadTot remains a legend-only entry while
                ' the orientation curves appear as serieRadTot1 to serieRadTot8.
                ChrRad.Series.Skip(3).ToList.ForEach(Sub(s) ChrRad.Series.Remove(s))
                If bRad(0) Then
                    AnitGraf.DisegnaVett(ChrRad.Series.Item("serieRadDir"), DtpIniRad.Value, DtpFinRad.Value, ModIcaro.Prog.climaOra.RadDirHora, 1)
                End If
                For s = 1 To 8
                    If bRad(s) Then
                        ' All orientations share red and the same style; only the name suffix
                        ' tells them apart.
                        AnitGraf.AddSerie(ChrRad, $"serieRadTot{s}", Color.Red, 1, ChartDashStyle.Solid, False)
                        AnitGraf.DisegnaVett(ChrRad.Series.Item($"serieRadTot{s}"), DtpIniRad.Value, DtpFinRad.Value, ModIcaro.Prog.climaOra.RadOraOrient(s), 1)
                    End If
                Next
                If bRad(9) Then
                    AnitGraf.DisegnaVett(ChrRad.Series.Item("serieRadDiff"), DtpIniRad.Value, DtpFinRad.Value, ModIcaro.Prog.climaOra.RadDiffHora, 1)
                End If
            Catch ex As Exception
                Exit Sub
            End Try

        End If

    End Sub
#End Region

#Region "CAMBIO ESTREMI TEMPERATURA"
    Private Sub TxtT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTmin.KeyPress, TxtTmax.KeyPress, TxtPhiMax.KeyPress, TxtPhiMin.KeyPress
        ' Each typed character is replaced by what AnitUtil.Reali returns before it reaches the
        ' temperature or load limit box.
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtTmin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTmin.KeyUp
        ' Val reads the leading number with a period as decimal separator and returns 0 when the
        ' text starts with no number, so an empty box sets the limit to 0; every key release
        ' redraws.
        Tmin = Val(AnitUtil.VirgPunto(TxtTmin.Text))
        VisualizzaTemp()
    End Sub
    Private Sub TxtTmax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTmax.KeyUp
        Tmax = Val(AnitUtil.VirgPunto(TxtTmax.Text))
        VisualizzaTemp()
    End Sub
#End Region

#Region "CAMBIO ESTREMI CARICHI"
    Private Sub TxtPhiMin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPhiMin.KeyUp
        ' Same parsing as the temperature limits; each key release redraws the load chart.
        PhiMin = Val(AnitUtil.VirgPunto(TxtPhiMin.Text))
        VisualizzaPhi()
    End Sub
    Private Sub TxtPhiMax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPhiMax.KeyUp
        PhiMax = Val(AnitUtil.VirgPunto(TxtPhiMax.Text))
        VisualizzaPhi()
    End Sub
#End Region

#Region "CAMBIO ESTREMI RADIAZIONE"
    Private Sub TxtRadMin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRadMin.KeyUp
        ' Same parsing for the radiation limits, redrawing the radiation chart.
        RadMin = Val(AnitUtil.VirgPunto(TxtRadMin.Text))
        VisualizzaRad()
    End Sub
    Private Sub TxtRadMax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtRadMax.KeyUp
        RadMax = Val(AnitUtil.VirgPunto(TxtRadMax.Text))
        VisualizzaRad()
    End Sub
#End Region

#Region "TOOLTIP GRAFICI"
    ''' <summary>
    ''' One handler serves all three charts; the sender identifies which chart was hovered.
    ''' </summary>
    Private Sub Chr_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrTemp.MouseMove, ChrPhi.MouseMove, ChrRad.MouseMove
        Dim curChr As Chart = CType(sender, Chart)
        Dim ht As HitTestResult = curChr.HitTest(e.X, e.Y)
        If ht.ChartElementType = ChartElementType.DataPoint Then
            Dim curSer As Series = ht.Series
            Dim curPt As DataPoint = curSer.Points.Item(ht.PointIndex)
            ' X values are stored as OLE Automation dates, so they are converted back for the
            ' label.
            Dim dataDate As Date = Date.FromOADate(curPt.XValue)
            Dim dataVal As Double = curPt.YValues(0)
            ' The unit is the Y axis title without brackets, e.g. "[W/m²]" becomes "W/m²".
            Dim unit As String = curChr.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "")
            ' Units containing W show whole numbers and temperatures one decimal: 1234.56 W shows
            ' as "1235", 21.34 °C as "21.3".
            Dim val As String = If(unit.Contains("W"), dataVal.ToString("0"), dataVal.ToString("0.0"))
            tooltipColor = curSer.Color
            tooltipText = $"Giorno: {dataDate.ToString("dd/MM HH:mm")}{vbNewLine}Valore: {val} {unit}"
            ' The 15-pixel offset keeps the tooltip off the cursor; hovering anything but a data
            ' point hides it.
            TtpGrafico.Show(tooltipText, curChr, e.X + 15, e.Y + 15)
        Else
            TtpGrafico.Hide(curChr)
        End If
    End Sub
    ''' <summary>
    ''' Paints the tooltip by hand so its border can take the hovered series' colour.
    ''' </summary>
    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()

        'Calcola la posizione del testo
        Dim rt As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim stringSize As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim coorX As Single = rt.Left + (rt.Width - stringSize.Width) / 2
        Dim coorY As Single = rt.Top + (rt.Height - stringSize.Height) / 2

        ' The field text is drawn, which is the same string Show received and MeasureString
        ' measured.
        e.Graphics.DrawString(tooltipText, e.Font, Brushes.Black, coorX, coorY)
        Using bordo As New Pen(tooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(bordo, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub
    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Widens the tooltip by 10 pixels each way to fit the inset: measured text of 120 by 30
        ' gives a 130 by 40 tooltip whose inner rectangle, 5,5,120,30, holds the text exactly.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub
#End Region

#Region "ESPORTAZIONE"
    Private Sub TabOra_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabOra.SelectedIndexChanged
        ' Tabs from index 3 on start an export instead of showing content; any answer but Yes,
        ' Cancel included, returns to the first tab.
        If TabOra.SelectedIndex >= 3 Then
            Dim ris As DialogResult = MessageBox.Show("Avviare l'esportazione dei dati selezionati?", "Esporta", MessageBoxButtons.YesNoCancel)
            If ris <> Windows.Forms.DialogResult.Yes Then
                TabOra.SelectedIndex = 0
            Else
                Esporta()
            End If
        End If
    End Sub
    Private Sub Esporta()

        Dim SaveFileDialog As New SaveFileDialog
        ' FilterIndex is 1-based: 1 is the Excel entry and 2 the text entry, and anything other
        ' than 2 goes to the Excel export.
        SaveFileDialog.Filter = "File Excel|*.xlsx;*.xls|File di testo|*.txt;*.csv"
        Dim r As DialogResult = SaveFileDialog.ShowDialog

        If r <> Windows.Forms.DialogResult.Cancel Then
            ' DoEvents lets the wait cursor appear before the export blocks the UI thread;
            ' disabling the form stops input meanwhile, and the Finally block restores both even
            ' when the export throws.
            Application.UseWaitCursor = True
            Application.DoEvents()
            Me.Enabled = False
            Dim fileName As String = SaveFileDialog.FileName
            Try
                If SaveFileDialog.FilterIndex = 2 Then
                    EsportaTxt(fileName)
                Else
                    EsportaXls(fileName)
                End If
            Finally
                Application.UseWaitCursor = False
                Application.DoEvents()
                Me.Enabled = True
            End Try
        End If

    End Sub
    Private Sub EsportaXls(fileName As String)

        Dim fo As Excel.Application = New Excel.Application
        ' Excel is visible from the start, so the user watches the sheets being filled.
        fo.Visible = True

        With fo

            If Not String.IsNullOrEmpty(fileName) Then

                Dim wb As Excel.Workbook = .Workbooks.Add
                Dim ws As Excel.Worksheet

                ' ---------------------------------------------------------------------------------------------------------------------------
                '   DATI CLIMATICI
                ' ---------------------------------------------------------------------------------------------------------------------------
                If (bTe.ToList.AsEnumerable.Union(bRad.ToList.AsEnumerable).Any(Function(x) x = True)) Then
                    ' Each sheet is appended after the last, giving the climate sheet first and
                    ' then the zones in list order.
                    ws = wb.Worksheets.Add(After:=wb.Worksheets(wb.Worksheets.Count))
                    ws.Name = "Dati climatici"
                    ScriviClima(ws)
                End If


                ' ---------------------------------------------------------------------------------------------------------------------------
                '   DATI DELLE ZONE
                ' ---------------------------------------------------------------------------------------------------------------------------
                For Each zo As ClsZonaDina In ModIcaro.Prog.edif.zone
                    Dim i As Integer = ModIcaro.Prog.edif.zone.IndexOf(zo)
                    If bZo(i) Then
                        ws = wb.Worksheets.Add(After:=wb.Worksheets(wb.Worksheets.Count))
                        ' Sheet names use a 1-based zone number: zone index 0 becomes "Zona 1".
                        ws.Name = $"Zona {i + 1}"
                        ScriviZona(ws, i)
                    End If
                Next

                ' The new workbook's starting sheet stays first because every sheet was added
                ' after it; it is deleted only when another sheet exists, since Excel keeps at
                ' least one worksheet.
                If wb.Worksheets.Count > 1 Then wb.Worksheets(1).Delete()

                Try
                    ' A save error is shown in a message box and Excel stays open with the unsaved
                    ' workbook.
                    wb.SaveAs(fileName)
                    .Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills a 2D array for the whole sheet and writes it with one range assignment instead of cell
    ''' by cell.
    ''' </summary>
    Private Sub ScriviClima(ByRef fo As Excel.Worksheet)

        'Scrivo intestazione
        Dim fine As Integer = Math.Max((DtpFinTemp.Value - DtpIniTemp.Value).TotalDays, (DtpFinRad.Value - DtpIniRad.Value).TotalDays) * 24 + 24
        ' Row 0 holds headers and rows 1 to fine hold hours; elements left unset stay Nothing and
        ' arrive in Excel as empty cells.
        Dim valori(fine, 14) As Object
        valori(0, 0) = "Mese"
        valori(0, 1) = "Giorno"
        valori(0, 2) = "Ora"
        valori(0, 3) = "Temperatura [°C]"
        valori(0, 4) = "Temperatura esterna continua [°C]"
        valori(0, 5) = "Radiazione H [W/m²]"
        valori(0, 6) = "Radiazione S [W/m²]"
        valori(0, 7) = "Radiazione S-E [W/m²]"
        valori(0, 8) = "Radiazione E [W/m²]"
        valori(0, 9) = "Radiazione N-E [W/m²]"
        valori(0, 10) = "Radiazione N [W/m²]"
        valori(0, 11) = "Radiazione N-O [W/m²]"
        valori(0, 12) = "Radiazione O [W/m²]"
        valori(0, 13) = "Radiazione S-O [W/m²]"
        valori(0, 14) = "Radiazione diffusa [W/m²]"

        'Mi salvo gli estremi dell'anno in esame
        Dim IniAnno As Date = If(DtpIniTemp.Value < DtpIniRad.Value, DtpIniTemp.Value, DtpIniRad.Value)
        Dim FinAnno As Date = If(DtpFinTemp.Value < DtpFinRad.Value, DtpFinTemp.Value, DtpFinRad.Value)

        ' c counts hours, and i = c Mod 8760 + 1 maps it onto the 1-based hourly arrays with
        ' wrap-around: c = 8759 gives 8760, c = 8760 gives 1.
        Dim c As Integer = AnitUtil.DataToOra(IniAnno) - 24
        Dim d As Date = IniAnno
        Dim r As Integer = 1
        While d <= FinAnno
            For o = 1 To 24
                Dim i As Integer = c Mod 8760 + 1
                valori(r, 0) = d.Month
                valori(r, 1) = d.Day
                valori(r, 2) = o
                If bTe(0) Then
                    valori(r, 3) = ModIcaro.Prog.climaOra.TeOra(i)
                End If
                If bTe(1) Then
                    valori(r, 4) = ModIcaro.Prog.climaOra.TeRm(i)
                End If
                If bRad(0) Then
                    valori(r, 5) = ModIcaro.Prog.climaOra.RadDirHora(i)
                End If
                For s = 1 To 8
                    If bRad(s) Then
                        ' Orientation s lands in column 5 + s, columns 6 to 13, matching the S to
                        ' S-O headers.
                        valori(r, 5 + s) = ModIcaro.Prog.climaOra.RadOraOrient(i, s)
                    End If
                Next
                If bRad(9) Then
                    valori(r, 14) = ModIcaro.Prog.climaOra.RadDiffHora(i)
                End If
                c = c + 1
                r = r + 1
            Next
            d = d.AddDays(1)
        End While

        Dim a1 As Excel.Range = fo.Range("A1")
        ' The resized range, fine + 1 rows by 15 columns, matches the array bounds exactly.
        a1.Resize(fine + 1, 15).Value = valori

    End Sub
    ''' <summary>
    ''' Builds one zone's sheet the same way as ScriviClima, with load, temperature and surface
    ''' columns.
    ''' </summary>
    Private Sub ScriviZona(ByRef fo As Excel.Worksheet, indZo As Integer)

        'Scrivo intestazione
        Dim zo As ClsZonaDina = ModIcaro.Prog.edif.zone(indZo)

        Dim fine As Integer = Math.Max((DtpFinTemp.Value - DtpIniTemp.Value).TotalDays, (DtpFinPhi.Value - DtpIniPhi.Value).TotalDays) * 24 + 24
        ' Last column index: 12 fixed columns (0 to 11) plus one per surface node, counted under
        ' the zone's surface group in TrvRisTemp; 7 surfaces give col = 18, 19 columns.
        Dim col As Integer = 11 + TrvRisTemp.Nodes.Item(indZo + 1).Nodes.Item(3).Nodes.Count
        Dim valori(fine, col) As Object
        valori(0, 0) = "Mese"
        valori(0, 1) = "Giorno"
        valori(0, 2) = "Ora"
        valori(0, 3) = "Carichi per trasmissione [W]"
        valori(0, 4) = "Carichi per ventilazione [W]"
        valori(0, 5) = "Carichi solari su opaco [W]"
        valori(0, 6) = "Carichi solari su trasparente [W]"
        valori(0, 7) = "Carichi interni [W]"
        valori(0, 8) = "Potenza fornita [W]"
        valori(0, 9) = "Temperatura operante [°C]"
        valori(0, 10) = "Temperatura dell'aria interna [°C]"
        valori(0, 11) = "Temperatura media radiante [°C]"
        ' Surface headers reuse the tree labels, in the same order as the bTsup columns.
        For n As Integer = 0 To TrvRisTemp.Nodes.Item(indZo + 1).Nodes.Item(3).Nodes.Count - 1
            valori(0, 12 + n) = TrvRisTemp.Nodes.Item(indZo + 1).Nodes.Item(3).Nodes.Item(n).Text
        Next

        'Mi salvo gli estremi dell'anno in esame
        Dim IniAnno As Date = If(DtpIniTemp.Value < DtpIniPhi.Value, DtpIniTemp.Value, DtpIniPhi.Value)
        Dim FinAnno As Date = If(DtpFinTemp.Value < DtpFinPhi.Value, DtpFinTemp.Value, DtpFinPhi.Value)

        Dim c As Integer = AnitUtil.DataToOra(IniAnno) - 24
        Dim d As Date = IniAnno
        Dim r As Integer = 1
        While d <= FinAnno
            For o = 1 To 24
                Dim i As Integer = c Mod 8760 + 1
                valori(r, 0) = d.Month
                valori(r, 1) = d.Day
                valori(r, 2) = o
                If bTr(indZo) Then
                    valori(r, 3) = zo.PhiTr(i)
                End If
                If bVe(indZo) Then
                    valori(r, 4) = zo.PhiVe(i)
                End If
                If bSolOp(indZo) Then
                    valori(r, 5) = zo.PhiSolOp(i)
                End If
                If bSolW(indZo) Then
                    valori(r, 6) = zo.PhiSolW(i)
                End If
                If bInt(indZo) Then
                    valori(r, 7) = zo.AppInt(i)
                End If
                If bHC(indZo) Then
                    valori(r, 8) = zo.PhiDel(i)
                End If
                If bTop(indZo) Then
                    ' The default member zo(i) fills the operative temperature column.
                    valori(r, 9) = zo(i)
                End If
                If bTa(indZo) Then
                    valori(r, 10) = zo.ThetaA(i)
                End If
                If bTmr(indZo) Then
                    valori(r, 11) = zo.ThetaMr(i)
                End If
                For s = 0 To UBound(bTsup, 2)
                    If bTsup(indZo, s) Then
                        ' Surface s goes to column 12 + s, under the header taken from the node at
                        ' the same position.
                        valori(r, 12 + s) = zo.ThetaSupI(s, i)
                    End If
                Next
                c = c + 1
                r = r + 1
            Next
            d = d.AddDays(1)
        End While

        Dim a1 As Excel.Range = fo.Range("A1")
        ' col + 1 columns match the array's 0 to col bounds.
        a1.Resize(fine + 1, col + 1).Value = valori

    End Sub
    Private Sub EsportaTxt(fileName As String)
        If Not String.IsNullOrEmpty(fileName) Then
            If My.Computer.FileSystem.FileExists(fileName) Then
                Dim ris As DialogResult = MessageBox.Show("File già presente, sovrascrivere?", "Esporta", MessageBoxButtons.YesNo)
                ' No leaves the existing file untouched; Yes falls through and overwrites it.
                If ris = Windows.Forms.DialogResult.No Then Exit Sub
            End If


            Dim lines As New List(Of String)

            ' ---------------------------------------------------------------------------------------------------------------------------
            '   DATI CLIMATICI
            ' ---------------------------------------------------------------------------------------------------------------------------
            If (bTe.ToList.AsEnumerable.Union(bRad.ToList.AsEnumerable).Any(Function(x) x)) Then
                ScriviClima(lines)
            End If


            ' ---------------------------------------------------------------------------------------------------------------------------
            '   DATI DELLE ZONE
            ' ---------------------------------------------------------------------------------------------------------------------------
            For Each zo As ClsZonaDina In ModIcaro.Prog.edif.zone
                Dim n As Integer = ModIcaro.Prog.edif.zone.IndexOf(zo)
                If bZo(n) Then
                    ScriviZona(lines, n)
                End If
            Next

            Try
                System.IO.File.WriteAllLines(fileName, lines)
                ' Starting the file path opens it with the program associated with its extension;
                ' a failure in writing or opening is shown in a message box.
                System.Diagnostics.Process.Start(fileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Appends a blank line, a title, a header, then one row per hour with fields separated by ";
    ''' ". Unchecked series write an empty field so columns keep their header position, and every
    ''' row ends with a trailing separator.
    ''' </summary>
    Private Sub ScriviClima(ByRef lines As List(Of String))

        'Scrivo intestazione
        lines.Add("")
        lines.Add("DATI CLIMATICI")
        lines.Add("Mese; Giorno; Ora; Temperatura [°C]; Temperatura esterna continua [°C]; Radiazione H [W/m²]; Radiazione S [W/m²]; Radiazione S-E [W/m²]; Radiazione E [W/m²]; Radiazione N-E [W/m²]; Radiazione N [W/m²]; Radiazione N-O [W/m²]; Radiazione O [W/m²]; Radiazione S-O [W/m²]; Radiazione diffusa [W/m²]")

        'Mi salvo gli estremi dell'anno in esame
        Dim IniAnno As Date = If(DtpIniTemp.Value < DtpIniRad.Value, DtpIniTemp.Value, DtpIniRad.Value)
        Dim FinAnno As Date = If(DtpFinTemp.Value < DtpFinRad.Value, DtpFinTemp.Value, DtpFinRad.Value)

        Dim c As Integer = AnitUtil.DataToOra(IniAnno) - 24
        Dim d As Date = IniAnno
        While d <= FinAnno
            For o = 1 To 24
                Dim i As Integer = c Mod 8760 + 1
                ' Interpolated numbers use the current culture's number format.
                Dim riga As String = $"{d.Month}; {d.Day}; {o}; "
                riga &= $"{If(bTe(0), ModIcaro.Prog.climaOra.TeOra(i), String.Empty)}; "
                riga &= $"{If(bTe(1), ModIcaro.Prog.climaOra.TeRm(i), String.Empty)}; "
                riga &= $"{If(bRad(0), ModIcaro.Prog.climaOra.RadDirHora(i), String.Empty)}; "
                For s = 1 To 8
                    riga &= $"{If(bRad(s), ModIcaro.Prog.climaOra.RadOraOrient(i, s), String.Empty)}; "
                Next
                riga &= $"{If(bRad(9), ModIcaro.Prog.climaOra.RadDiffHora(i), String.Empty)}; "
                lines.Add(riga)
                c = c + 1
            Next
            d = d.AddDays(1)
        End While

    End Sub
    ''' <summary>
    ''' Appends one zone's block in the same layout as ScriviClima; after the twelve named fields
    ''' each row carries one field per bTsup column, empty where that surface is unchecked.
    ''' </summary>
    Private Sub ScriviZona(ByRef lines As List(Of String), indZo As Integer)

        'Scrivo intestazione
        Dim zo As ClsZonaDina = ModIcaro.Prog.edif.zone(indZo)
        lines.Add("")
        ' The block title is the zone description in upper case, which separates zones in the
        ' single text file.
        lines.Add($"DATI {zo.Descr.ToUpper}")
        Dim intest As String = "Mese; Giorno; Ora; Carichi per trasmissione [W]; Carichi per ventilazione [W]; Carichi solari su opaco [W]; Carichi solari su trasparente [W]; Carichi interni [W]; Potenza fornita [W]; Temperatura operante [°C]; Temperatura dell'aria interna [°C]; Temperatura media radiante [°C]"
        lines.Add(intest)

        'Mi salvo gli estremi dell'anno in esame
        Dim IniAnno As Date = If(DtpIniTemp.Value < DtpIniPhi.Value, DtpIniTemp.Value, DtpIniPhi.Value)
        Dim FinAnno As Date = If(DtpFinTemp.Value < DtpFinPhi.Value, DtpFinTemp.Value, DtpFinPhi.Value)

        Dim c As Integer = AnitUtil.DataToOra(IniAnno) - 24
        Dim d As Date = IniAnno
        While d <= FinAnno
            For o = 1 To 24
                Dim i As Integer = c Mod 8760 + 1
                Dim riga As String = $"{d.Month}; {d.Day}; {o}; "
                riga &= $"{If(bTr(indZo), zo.PhiTr(i), String.Empty)}; "
                riga &= $"{If(bVe(indZo), zo.PhiVe(i), String.Empty)}; "
                riga &= $"{If(bSolOp(indZo), zo.PhiSolOp(i), String.Empty)}; "
                riga &= $"{If(bSolW(indZo), zo.PhiSolW(i), String.Empty)}; "
                riga &= $"{If(bInt(indZo), zo.AppInt(i), String.Empty)}; "
                riga &= $"{If(bHC(indZo), zo.PhiDel(i), String.Empty)}; "
                riga &= $"{If(bTop(indZo), zo(i), String.Empty)}; "
                riga &= $"{If(bTa(indZo), zo.ThetaA(i), String.Empty)}; "
                riga &= $"{If(bTmr(indZo), zo.ThetaMr(i), String.Empty)}; "
                For s = 0 To UBound(bTsup, 2)
                    riga &= $"{If(bTsup(indZo, s), zo.ThetaSupI(s, i), String.Empty)}; "
                Next
                lines.Add(riga)
                c = c + 1
            Next
            d = d.AddDays(1)
        End While

    End Sub
#End Region

End Class
