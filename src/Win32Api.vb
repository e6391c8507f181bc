''' <summary>
''' Conversions between Word's colour codes and System.Drawing colours.
''' </summary>
Public Class Win32Api
    ''' <summary>
    ''' Word's highlight colour index (WdColorIndex) as a colour: 0 none (Color.Empty), 1 black,
    ''' 2 blue, 3 turquoise, 4 bright green, 5 pink, 6 red, 7 yellow, 8 white, 9 dark blue, 10 teal,
    ''' 11 green, 12 violet, 13 dark red, 14 dark yellow, 15 gray 50 %, 16 gray 25 %.
    ''' </summary>
    Public Shared Function ColorIndexToRGB(ByVal index As Integer) As Color
        Dim 颜色() As Color = {Color.Empty, Color.Black, Color.Blue, Color.Cyan, Color.Lime, Color.Magenta, Color.Red, Color.Yellow, Color.White, _
                             Color.Navy, Color.Teal, Color.Green, Color.Purple, Color.Maroon, Color.Olive, Color.Gray, Color.Silver}
        Return 颜色(index)
    End Function
End Class
