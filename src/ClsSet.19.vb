Imports Word = Microsoft.Office.Interop.Word

Partial Public Class ClsSet
    ''' <summary>
    ''' The 0-based ordinal of the column named 列名 in mytable (ID being 0), or -1 when it is absent.
    ''' </summary>
    Private Function get_db3value(ByVal mytable As DataTable, ByVal 列名 As String) As Integer
        Return mytable.Columns.IndexOf(列名)
    End Function

    ''' <summary>
    ''' Builds a detached Word Font as the dialog's 保存界面字体格式 does: the .NET font gives Name,
    ''' NameFarEast, size, bold, italic, strikeout and single or no underline; 西文字体 gives NameAscii
    ''' and NameOther; black becomes automatic, any other colour is packed with RGB.
    ''' </summary>
    Private Function 读取Word字体格式(ByVal lsfont As Font, ByVal scolor As Color, ByVal 西文字体 As String, ByVal 格式 As Struct_自定义格式) As Word.Font
        Dim 字体格式 As New Word.Font
        With 字体格式
            .Name = lsfont.Name
            .NameAscii = 西文字体
            .NameOther = 西文字体
            .NameFarEast = lsfont.Name
            .Size = lsfont.Size
            .Bold = CInt(lsfont.Bold)
            .Italic = CInt(lsfont.Italic)
            .StrikeThrough = CInt(lsfont.Strikeout)
            .Underline = If(lsfont.Underline, Word.WdUnderline.wdUnderlineSingle, Word.WdUnderline.wdUnderlineNone)
            .Color = If(scolor = Color.Black, Word.WdColor.wdColorAutomatic, RGB(scolor.R, scolor.G, scolor.B))
        End With
        Return 字体格式
    End Function

    ''' <summary>
    ''' The text after 参数名称 in 参数字符串 up to the next "|".
    ''' </summary>
    Private Function 单个_读取参数_格式(ByVal 参数字符串 As String, ByVal 参数名称 As String, ByVal 格式 As Struct_自定义格式) As String
        Dim 始位置 As Integer = InStr(参数字符串, 参数名称, vbBinaryCompare)
        If 始位置 = 0 Then Return ""
        始位置 += 参数名称.Length
        Return Mid(参数字符串, 始位置, InStr(始位置, 参数字符串, "|") - 始位置)
    End Function

    Private Sub 保存结构(ByVal dir As String, ByVal 格式 As Struct_自定义格式)
    End Sub
End Class
