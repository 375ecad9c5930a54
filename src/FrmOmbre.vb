' Edits the shading inputs of one window and shows the resulting monthly values in grdDecl. The
' inputs are an overhang, right and left fins, an external obstruction, the orientation, and the
' window's width and height at a fixed area. All inputs live in om, which must be set before the
' form is activated because Activated calls om.Clone. Each activation replaces om with what Clone
' returns and rebuilds every control from it. After that, each checkbox, key-up and validation
' handler writes one field of om and then calls AggiornaDecl, which reloads columns 2 to 5 of the
' grid from om.FshMedio.
Imports it.anit.base
Public Class FrmOmbre

    ' Input aggetti
    ' ------------------------------------------------
    ' bovh > 0 aggetto presente/assente
    ' Dovh distanza aggetto
    ' Lovh altezza aggetto sopra l'apertura

    ' Input fianchate
    ' ------------------------------------------------------
    ' bfin,r > 0 fianchetta destra presente / assente
    ' bfin,l > 0 fianchetta sinistra presente / assente
    ' dfin,r   distanza fianchetta a destra
    ' dfin,l   distanza fianchetta a sinistra
    ' Lfin,r   altezza fianchetta a destra
    ' Lfin,l   altezza fianchetta a sinistra

    ' Input ostruzioni esterne
    ' ----------------------------------------------------
    ' Bobst > 0 ostruzioni presenti/assenti
    ' H0      altezza centro finestra sul suolo
    ' Lobst   distanza delle ostruzioni
    ' Hobst   altezza delle ostruzioni

    ' gamma  Azimuth di orientazione della finestra, puo' assumere valori
    '              -  N:  γ=-180°,180°
    '              -  NE: γ= -135°
    '              -  E:  γ= -90°
    '              -  SE: γ= -45
    '              -  S:  γ=0
    '              -  SO: γ= 45
    '              -  O:  γ= 90
    '              -  NO: γ= 135

    ' ------------------------------------------------------
    ' area superficie vetrata opaca + vetro

    Public om As ClsOmbreOra

    ''' <summary>
    ''' Fixed window area: editing width or height recomputes the other side as area divided by it,
    ''' so Hw × Lw stays equal to this value.
    ''' </summary>
    Public area As Double

    Public Sub New()
        InitializeComponent()
        AnitForm.ColForm(Me, My.Resources.icaro, applCol)
        AnitForm.MesiGrd(grdDecl, 0)
        ' Fills one row per month. Column 0 gets the day from GiornoDeclMedia, and column 1 gets
        ' DeclMedia converted from radians to degrees, so π/18 is shown as 10. These two columns
        ' are never rewritten afterwards.
        For i = 1 To 12
            grdDecl.Rows(i - 1).Cells(0).Value = Prog.climaOra.GiornoDeclMedia(i)
            grdDecl.Rows(i - 1).Cells(1).Value = Prog.climaOra.DeclMedia(i) * 180 / Math.PI
        Next
        ' Clears the current cell so no cell shows as selected when the grid opens.
        grdDecl.CurrentCell = Nothing
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles BtnAnnulla.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FrmOmbre_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' om is reassigned to the object Clone returns, and every handler below edits that object.
        ' Because Activated fires each time the form regains focus, this reassignment and the
        ' control rebuild below repeat on each activation.
        om = om.Clone

        lblArea.Text = area.ToString("0.00")
        TxtHw.Text = om.Hw.ToString("0.00")
        TxtLw.Text = om.Lw.ToString("0.00")

        ' The handler is detached while the box is forced to unchecked and its group hidden, then
        ' reattached. Setting Checked from the flag then raises CheckedChanged only when the flag
        ' is 1, even if the box was already checked on an earlier activation.
        RemoveHandler ChkOvh.CheckedChanged, AddressOf ChkOvh_CheckedChanged
        ChkOvh.Checked = False
        GrpOvh.Visible = False
        AddHandler ChkOvh.CheckedChanged, AddressOf ChkOvh_CheckedChanged
        ' If Bovh is 1, the change from False to True runs ChkOvh_CheckedChanged, which shows
        ' GrpOvh and fills its boxes. Any other value leaves the box unchecked and the group
        ' hidden, with no event raised.
        ChkOvh.Checked = (om.Bovh = 1)

        RemoveHandler ChkFinR.CheckedChanged, AddressOf ChkFinR_CheckedChanged
        ChkFinR.Checked = False
        GrpFinR.Visible = False

        AddHandler ChkFinR.CheckedChanged, AddressOf ChkFinR_CheckedChanged
        ChkFinR.Checked = (om.BfinR = 1)

        RemoveHandler ChkFinL.CheckedChanged, AddressOf ChkFinL_CheckedChanged
        ChkFinL.Checked = False
        GrpFinL.Visible = False

        AddHandler ChkFinL.CheckedChanged, AddressOf ChkFinL_CheckedChanged
        ChkFinL.Checked = om.BfinL = 1

        RemoveHandler ChkObst.CheckedChanged, AddressOf ChkObst_CheckedChanged
        ChkObst.Checked = False
        GrpObst.Visible = False
        AddHandler ChkObst.CheckedChanged, AddressOf ChkObst_CheckedChanged
        ChkObst.Checked = (om.Bobst = 1)

        ' Unchecks every radio button, so only the one chosen below stays checked. A Gamma outside
        ' −9π/8 to 9π/8 leaves none checked.
        grpOrient.Controls.OfType(Of RadioButton).ToList().ForEach(Sub(x) x.Checked = False)
        ' Gamma is stored in radians and shown in whole degrees. Setting Text raises no KeyUp, so
        ' om is not rewritten here.
        TxtGamma.Text = (om.Gamma * 180 / Math.PI).ToString("0")

        With om
            ' Each sector is π/4 wide and centred on a compass point. Ranges are inclusive and the
            ' first match wins, so a boundary such as π/8 (22.5°) selects S. For example, −π/2
            ' (−90°) falls in −5π/8 to −3π/8 and selects E, and both +π and −π select N.
            Select Case om.Gamma
                Case -Math.PI / 8 To Math.PI / 8
                    rbtOrientS.Checked = True
                Case Math.PI / 8 To 3 * Math.PI / 8
                    rbtOrientSO.Checked = True
                Case 3 * Math.PI / 8 To 5 * Math.PI / 8
                    rbtOrientO.Checked = True
                Case 5 * Math.PI / 8 To 7 * Math.PI / 8
                    rbtOrientNO.Checked = True
                Case 7 * Math.PI / 8 To 9 * Math.PI / 8
                    rbtOrientN.Checked = True
                Case -3 * Math.PI / 8 To -Math.PI / 8
                    rbtOrientSE.Checked = True
                Case -5 * Math.PI / 8 To -3 * Math.PI / 8
                    rbtOrientE.Checked = True
                Case -7 * Math.PI / 8 To -5 * Math.PI / 8
                    rbtOrientNE.Checked = True
                Case -9 * Math.PI / 8 To -7 * Math.PI / 8
                    rbtOrientN.Checked = True
            End Select
        End With
        AggiornaDecl()
    End Sub

    ''' <summary>
    ''' Rows 0 to 11 hold months 1 to 12, and columns 2 to 5 take FshMedio(i, j) for j = 0 to 3. It
    ''' runs after every change to om so the grid matches the current inputs.
    ''' </summary>
    Private Sub AggiornaDecl()
        For i = 1 To 12
            For j = 0 To 3
                grdDecl.Rows(i - 1).Cells(2 + j).Value = om.FshMedio(i, j)
            Next
        Next

        grdDecl.CurrentCell = Nothing

    End Sub
    Private Sub TxtLH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHobst.KeyPress, TxtLobst.KeyPress, TxtHw.KeyPress, TxtLw.KeyPress, TxtH0.KeyPress
        ' The character returned by AnitUtil.Reali replaces the typed one.
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtLw_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLw.KeyUp
        ' VirgPunto is applied before Val because Val only reads a period as the decimal separator
        ' and gives 0 for empty text. For example, with area 2.4, typing "1,2" gives Lw 1.2, so Hw
        ' becomes 2.00.
        om.Lw = Val(AnitUtil.VirgPunto(TxtLw.Text))
        ' A zero or negative width is stored in om, but Hw and the grid are left as they were.
        If om.Lw > 0 Then
            om.Hw = area / om.Lw
            TxtHw.Text = om.Hw.ToString("0.00")
            AggiornaDecl()
        End If
    End Sub

    Private Sub TxtHw_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtHw.KeyUp
        ' Mirror of TxtLw_KeyUp: a positive height sets the width to area / Hw.
        om.Hw = Val(AnitUtil.VirgPunto(TxtHw.Text))
        If om.Hw > 0 Then
            om.Lw = area / om.Hw
            TxtLw.Text = om.Lw.ToString("0.00")
            AggiornaDecl()
        End If
    End Sub

    Private Sub ChkOvh_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOvh.CheckedChanged
        ' Checking the box sets the flag and shows the stored distances. Unchecking keeps Dovh and
        ' Lovh in om, so checking the box again brings them back.
        If ChkOvh.Checked Then
            om.Bovh = 1
            GrpOvh.Visible = True
            TxtDovh.Text = om.Dovh.ToString()
            TxtLovh.Text = om.Lovh.ToString()
        Else
            om.Bovh = 0
            GrpOvh.Visible = False
        End If
        AggiornaDecl()
    End Sub
    Private Sub TxtDovh_KeyUp(sender As Object, e As EventArgs) Handles TxtDovh.KeyUp
        ' Re-parsed on every key release, so partial text such as "1." is read as 1 and the grid
        ' updates while typing.
        om.Dovh = Val(AnitUtil.VirgPunto(TxtDovh.Text))
        AggiornaDecl()
    End Sub
    Private Sub TxtLovh_KeyUp(sender As Object, e As EventArgs) Handles TxtLovh.KeyUp
        om.Lovh = Val(AnitUtil.VirgPunto(TxtLovh.Text))
        AggiornaDecl()
    End Sub
    Private Sub ChkFinR_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFinR.CheckedChanged
        If ChkFinR.Checked Then
            ' Same pattern as the overhang, applied to the right fin.
            om.BfinR = 1
            GrpFinR.Visible = True
            TxtDfinR.Text = om.DfinR.ToString()
            TxtLfinR.Text = om.LfinR.ToString()
        Else
            om.BfinR = 0
            GrpFinR.Visible = False
        End If
        AggiornaDecl()
    End Sub
    Private Sub TxtDfinR_KeyUp(sender As Object, e As EventArgs) Handles TxtDfinR.KeyUp
        om.DfinR = Val(AnitUtil.VirgPunto(TxtDfinR.Text))
        AggiornaDecl()
    End Sub
    Private Sub TxtLfinR_KeyUp(sender As Object, e As EventArgs) Handles TxtLfinR.KeyUp
        om.LfinR = Val(AnitUtil.VirgPunto(TxtLfinR.Text))
        AggiornaDecl()
    End Sub
    Private Sub ChkFinL_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFinL.CheckedChanged
        If ChkFinL.Checked Then
            ' Same pattern as the overhang, applied to the left fin.
            om.BfinL = 1
            GrpFinL.Visible = True
            TxtDfinL.Text = om.DfinL.ToString()
            TxtLfinL.Text = om.LfinL.ToString()
        Else
            om.BfinL = 0
            GrpFinL.Visible = False
        End If
        AggiornaDecl()
    End Sub
    Private Sub TxtDfinL_KeyUp(sender As Object, e As EventArgs) Handles TxtDfinL.KeyUp
        om.DfinL = Val(AnitUtil.VirgPunto(TxtDfinL.Text))
        AggiornaDecl()
    End Sub
    Private Sub TxtLfinL_KeyUp(sender As Object, e As EventArgs) Handles TxtLfinL.KeyUp
        om.LfinL = Val(AnitUtil.VirgPunto(TxtLfinL.Text))
        AggiornaDecl()
    End Sub
    Private Sub Txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLfinL.KeyPress, TxtDfinL.KeyPress,
                                                                               TxtLfinR.KeyPress, TxtDfinR.KeyPress,
                                                                               TxtLovh.KeyPress, TxtDovh.KeyPress,
                                                                               TxtHobst.KeyPress, TxtLobst.KeyPress,
                                                                               TxtH0.KeyPress
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub
    Private Sub TxtGamma_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtGamma.KeyUp
        ' Degrees typed in the box are converted to radians, so 45 becomes π/4. The radio buttons
        ' are only set in Activated.
        om.Gamma = (Val(AnitUtil.VirgPunto(TxtGamma.Text)) * Math.PI / 180)
        AggiornaDecl()
    End Sub
    Private Sub TxtGamma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGamma.KeyPress
        ' Interi filters the keystroke, since the angle is entered in whole degrees.
        e.KeyChar = AnitUtil.Interi(e.KeyChar)
    End Sub

    Private Sub TxtGamma_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtGamma.Validating
        ' Clamps the angle to −180 to 180 when the box loses focus. Typing 200 becomes "180" with
        ' Gamma π. Values inside the range were already stored by KeyUp.
        If Val(AnitUtil.VirgPunto(TxtGamma.Text)) < -180 Then
            TxtGamma.Text = "-180"
            om.Gamma = -Math.PI
            AggiornaDecl()
        End If
        If Val(AnitUtil.VirgPunto(TxtGamma.Text)) > 180 Then
            TxtGamma.Text = "180"
            om.Gamma = Math.PI
            AggiornaDecl()
        End If
    End Sub


    Private Sub ChkObst_CheckedChanged(sender As Object, e As EventArgs) Handles ChkObst.CheckedChanged
        ' Checking the box sets Bobst and shows H0, Lobst and Hobst. Unchecking keeps those values
        ' in om.
        If ChkObst.Checked Then
            om.Bobst = 1
            GrpObst.Visible = True
            TxtH0.Text = om.H0.ToString()
            TxtLobst.Text = om.Lobst.ToString()
            TxtHobst.Text = om.Hobst.ToString()
        Else
            om.Bobst = 0
            GrpObst.Visible = False
        End If
        AggiornaDecl()
    End Sub
    Private Sub TxtLobst_KeyUp(sender As Object, e As EventArgs) Handles TxtLobst.KeyUp
        om.Lobst = Val(AnitUtil.VirgPunto(TxtLobst.Text))
        AggiornaDecl()
    End Sub
    Private Sub TxtHobst_KeyUp(sender As Object, e As EventArgs) Handles TxtHobst.KeyUp
        om.Hobst = Val(AnitUtil.VirgPunto(TxtHobst.Text))
        AggiornaDecl()
    End Sub
    Private Sub TxtH0_KeyUp(sender As Object, e As EventArgs) Handles TxtH0.KeyUp
        ' Window-centre height above the ground, used together with the obstruction distance and
        ' height.
        om.H0 = Val(AnitUtil.VirgPunto(TxtH0.Text))
        AggiornaDecl()
    End Sub
End Class
