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
            If lsfont.Underline Then .Underline = Word.WdUnderline.wdUnderlineSingle Else .Underline = Word.WdUnderline.wdUnderlineNone
            If scolor = Color.Black Then .Color = Word.WdColor.wdColorAutomatic Else .Color = RGB(scolor.R, scolor.G, scolor.B)
        End With
        Return 字体格式
    End Function

    ''' <summary>
    ''' The text after 参数名称 in 参数字符串 up to the next "|" ("" when the key is there with an empty
    ''' value). A missing key gives the default the SQLite reader gives a missing column; only
    ''' Str_特征字符串 depends on the preset, falling back to 格式.Name.
    ''' </summary>
    Private Function 单个_读取参数_格式(ByVal 参数字符串 As String, ByVal 参数名称 As String, ByVal 格式 As Struct_自定义格式) As String
        Dim 始位置 As Integer = InStr(参数字符串, 参数名称, vbBinaryCompare)
        If 始位置 = 0 Then
            Select Case 参数名称
                Case "|Str_特征字符串:" : Return 格式.Name
                Case "|Color_颜色:" : Return -16777216
                Case "|Str_Font_西文字体:", "|Str_Font_序号西文字体:" : Return "Times New Roman"
                Case "|Font_中文字体:", "|Font_序号中文字体:" : Return "宋体, 14pt"
                Case "|Str_序号后空格:" : Return " "
                Case "|Str_段尾标点:" : Return "：:。．.、，,；;>》!！"
                Case "|对齐方式:" : Return "分散对齐"
                Case "|大纲级别:" : Return "正文文本"
                Case "|文本对齐方式:" : Return "自动"
                Case "|行距规则:" : Return Word.WdLineSpacing.wdLineSpaceMultiple
                Case "|Sng_段落小于等于设定字号值:" : Return 10
                Case "|Sng_段落大于等于设定字号值:" : Return 18
                Case "|Boolean_是否显示:", "|Boolean_保留上标:", "|Boolean_保留下标:", "|Boolean_保留斜体:" : Return True
                Case "|行距:", "|自动调整右缩进:", "|不对齐文档网格:", "|取消断字:", "|按中文习惯控制首尾字符:", "|允许标点将溢出边界:", "|自动调整中文与西文的间距:", "|自动调整中文与数字的间距:" : Return 1
                Case Else : Return 0
            End Select
        End If
        始位置 += 参数名称.Length
        Return Mid(参数字符串, 始位置, InStr(始位置, 参数字符串, "|") - 始位置)
    End Function

    ''' <summary>
    ''' Saves one preset as the key 格式.Name of the XML settings file at dir, its value "|key:value|…|"
    ''' holding what 提取结构 reads: fonts as FontConverter strings, colour as ToArgb, alignment, outline
    ''' level and baseline as the texts 提取结构 matches, LineSpacing in lines unless the rule is at
    ''' least or exactly (3, 4), and Word's integer flags as numbers.
    ''' </summary>
    Private Sub 保存结构(ByVal dir As String, ByVal 格式 As Struct_自定义格式)
        Dim ClassAppSetting As New ClassAppSettings(dir)
        Dim myFontConverter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        Dim c_参数集合 As String = "|Boolean_是否显示:" & 格式.Boolean_是否显示 & _
            "|Boolean_是否处理:" & 格式.Boolean_是否处理 & _
            "|Color_颜色:" & 格式.Color_颜色.ToArgb & _
            "|Boolean_序号单独处理:" & 格式.Boolean_序号单独处理 & _
            "|Len_判断长度:" & 格式.Len_判断长度 & _
            "|Boolean_是否分节:" & 格式.Boolean_是否分节 & _
            "|Boolean_段落包含域时处理格式:" & 格式.Boolean_段落包含域时处理格式 & _
            "|Boolean_与样式关联:" & 格式.Boolean_与样式关联 & _
            "|Str_特征字符串:" & 格式.Str_特征字符串 & _
            "|Str_Font_西文字体:" & 格式.Str_Font_西文字体 & _
            "|Str_Font_序号西文字体:" & 格式.Str_Font_序号西文字体 & _
            "|Boolean_自动修正序号后空格:" & 格式.Boolean_自动修正序号后空格 & _
            "|Boolean_修正序号要求分隔符:" & 格式.Boolean_修正序号要求分隔符 & _
            "|Str_序号后空格:" & 格式.Str_序号后空格 & _
            "|Boolean_序号连续出现时处理格式:" & 格式.Boolean_序号连续出现时处理格式 & _
            "|Boolean_段尾有标点时处理格式:" & 格式.Boolean_段尾有标点时处理格式 & _
            "|Str_段尾标点:" & 格式.Str_段尾标点 & _
            "|Boolean_保留上标:" & 格式.Boolean_保留上标 & _
            "|Boolean_保留下标:" & 格式.Boolean_保留下标 & _
            "|Boolean_保留斜体:" & 格式.Boolean_保留斜体 & _
            "|Boolean_保留下划线:" & 格式.Boolean_保留下划线 & _
            "|Boolean_保留加粗:" & 格式.Boolean_保留加粗 & _
            "|Boolean_保留删除线:" & 格式.Boolean_保留删除线 & _
            "|Sng_段落小于等于设定字号值:" & 格式.Sng_段落小于等于设定字号值 & _
            "|Sng_段落大于等于设定字号值:" & 格式.Sng_段落大于等于设定字号值 & _
            "|Font_中文字体:" & myFontConverter.ConvertToInvariantString(格式.Font_中文字体) & _
            "|Font_序号中文字体:" & myFontConverter.ConvertToInvariantString(格式.Font_序号中文字体)
        Dim 对齐方式 As String, 大纲级别 As String, 行距 As Double
        With 格式.Word_Paragraphs
            If .Alignment = 9999999 Then 对齐方式 = "不处理对齐" Else 对齐方式 = Split("左对齐,居中,右对齐,两端对齐,分散对齐", ",")(.Alignment)
            If .OutlineLevel = Word.WdOutlineLevel.wdOutlineLevelBodyText Then 大纲级别 = "正文文本" Else 大纲级别 = "第" & CInt(.OutlineLevel) & "级"
            If .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceExactly Then 行距 = .LineSpacing Else 行距 = .LineSpacing / 12
            c_参数集合 = c_参数集合 & "|对齐方式:" & 对齐方式 & _
                "|大纲级别:" & 大纲级别 & _
                "|字符左缩进:" & .CharacterUnitLeftIndent & _
                "|字符右缩进:" & .CharacterUnitRightIndent & _
                "|字符首行缩进:" & .CharacterUnitFirstLineIndent & _
                "|左缩进磅:" & .LeftIndent & _
                "|右缩进磅:" & .RightIndent & _
                "|首行缩进磅:" & .FirstLineIndent & _
                "|段前间距磅:" & .SpaceBefore & _
                "|段后间距磅:" & .SpaceAfter & _
                "|段前间距:" & .LineUnitBefore & _
                "|段后间距:" & .LineUnitAfter & _
                "|行距规则:" & CInt(.LineSpacingRule) & _
                "|行距:" & 行距 & _
                "|自动调整右缩进:" & .AutoAdjustRightIndent & _
                "|不对齐文档网格:" & .DisableLineHeightGrid & _
                "|孤行控制:" & .WidowControl & _
                "|与下段同页:" & .KeepWithNext & _
                "|段中不分页:" & .KeepTogether & _
                "|段前分页:" & .PageBreakBefore & _
                "|取消行号:" & .NoLineNumber & _
                "|取消断字:" & .Hyphenation & _
                "|按中文习惯控制首尾字符:" & .FarEastLineBreakControl & _
                "|允许西文在单词中间换行:" & .WordWrap & _
                "|允许标点将溢出边界:" & .HangingPunctuation & _
                "|允许行首标点压缩:" & .HalfWidthPunctuationOnTopOfLine & _
                "|自动调整中文与西文的间距:" & .AddSpaceBetweenFarEastAndAlpha & _
                "|自动调整中文与数字的间距:" & .AddSpaceBetweenFarEastAndDigit & _
                "|文本对齐方式:" & Split("顶端对齐,居中,基线对齐,底端对齐,自动", ",")(.BaseLineAlignment) & "|"
        End With
        ClassAppSetting.SaveSetting(格式.Name, c_参数集合)
    End Sub
End Class
