''' <summary>
''' Shared project state, the hours in a year, and a colour for each zone index.
''' </summary>
Module ModIcaro

    Public Const Nt As Integer = 365 * 24 'ore in un anno
    Public Prog As ClsProgIcaro

    Public Function ColZona(Index As Integer) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb((Index + 5) * 50 Mod 256, (Index + 5) * 75 Mod 256, (Index + 5) * 100 Mod 256)
    End Function
End Module
