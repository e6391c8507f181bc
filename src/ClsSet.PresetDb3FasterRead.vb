Imports Microsoft.Office.Interop
Imports System.Drawing
Partial Public Class ClsSet
    Private Function 加快DB3单个字体段落样式读取(ByVal mytable As DataTable, ByVal 格式 As Struct_自定义格式) As Struct_自定义格式
        Try
            Dim i As Integer
            Dim str As String
            Dim formatconverter As System.ComponentModel.TypeConverter
            Dim myParaFormat As Word.ParagraphFormat

            Dim strfontparam As String

            Dim str2fontparam As String
            ' Rows.Find needs the table's primary key and returns Nothing when no row has this
            ' Name; IndexOf then gives -1, which sends control to the Else branch that copies the
            ' body-text style. A found row gives its position, and every later read uses that
            ' index.
            i = mytable.Rows.IndexOf(mytable.Rows.Find(格式.Name))
            ' The progress text shows the feature string the caller passed in, before the stored
            ' one replaces it further down.
            mController.Display("加载格式..." + 格式.Str_特征字符串)
            ' Pri_BiLi is progress shared across calls and grows by 2 per style loaded. Starting
            ' at 98, this call shows 98 and leaves 100, and later calls stop touching the
            ' percentage.
            If Pri_BiLi < 100 Then
                mController.SetPercent(Pri_BiLi)
                Pri_BiLi = Pri_BiLi + 2
            End If
            ' Style_字段索引(n) gives the table column for setting n. A value of 0 or less counts as
            ' no column, so each setting below falls back to the literal after Else.
            If i >= 0 Then
                '（接下来开始识别了)
                formatconverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
                '0.设置颜色
                If Style_字段索引(30) > 0 Then
                    格式.Color_颜色 = Color.FromArgb(mytable.Rows(i).Item(Style_字段索引(30)))
                Else
                    格式.Color_颜色 = Color.FromArgb(-16777216)
                End If

                If Style_字段索引(31) > 0 Then
                    格式.Str_Font_西文字体 = mytable.Rows(i).Item(Style_字段索引(31)).ToString
                Else
                    格式.Str_Font_西文字体 = "Times New Roman"
                End If

                If Style_字段索引(32) > 0 Then
                    格式.Str_Font_序号西文字体 = mytable.Rows(i).Item(Style_字段索引(32)).ToString
                Else
                    格式.Str_Font_序号西文字体 = "Times New Roman"
                End If
                '2.中文字体段落
                If Style_字段索引(33) > 0 Then
                    ' The stored text is a font description that the TypeConverter parses, such as
                    ' the default "宋体, 12pt".
                    strfontparam = mytable.Rows(i).Item(Style_字段索引(33)).ToString
                Else
                    strfontparam = "宋体, 12pt"
                End If
                格式.Font_中文字体 = formatconverter.ConvertFromString(strfontparam)
                ' The part before the first comma is the requested family name. For "宋体, 12pt"
                ' InStr gives 3 and Mid takes 2 characters, "宋体". A string with no comma gives
                ' length -1, Mid throws, and the outer Catch takes over.
                str = Mid(strfontparam, 1, InStr(strfontparam, ",") - 1)
                ' When the parsed Font's Name differs from the requested family, the system gave
                ' back a substitute. The Else branch retries with a related family name before
                ' building the Word font.
                If String.Compare(str, 格式.Font_中文字体.Name) = 0 Then
                    格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
                Else
                    '不相等的情况，来回转换汉字,尽量保证转换成功
                    Select Case str
                        ' The GB2312 and plain forms of the same family are swapped either way.
                        ' For example, "仿宋_GB2312, 16pt" is retried as "仿宋, 16pt".
                        Case "仿宋_GB2312"
                            strfontparam = strfontparam.Replace("仿宋_GB2312", "仿宋")
                        Case "楷体_GB2312"
                            strfontparam = strfontparam.Replace("楷体_GB2312", "楷体")
                        Case "仿宋"
                            strfontparam = strfontparam.Replace("仿宋", "仿宋_GB2312")
                        Case "楷体"
                            strfontparam = strfontparam.Replace("楷体", "楷体_GB2312")
                        ' Any other family that failed to resolve is replaced by 宋体. For example,
                        ' "黑体, 16pt" becomes "宋体, 16pt". The retry result is used whether or not
                        ' it matches.
                        Case Else
                            strfontparam = strfontparam.Replace(str, "宋体")
                    End Select
                    格式.Font_中文字体 = formatconverter.ConvertFromString(strfontparam)
                    格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
                End If
                ' The numbering font follows the same parse, compare and retry steps as the body
                ' font, with its own default.
                If Style_字段索引(34) > 0 Then
                    str2fontparam = mytable.Rows(i).Item(Style_字段索引(34)).ToString
                Else
                    str2fontparam = "宋体, 12pt"
                End If
                格式.Font_序号中文字体 = formatconverter.ConvertFromString(str2fontparam)
                Dim str2 As String = Mid(str2fontparam, 1, InStr(str2fontparam, ",") - 1)
                If String.Compare(str2, 格式.Font_序号中文字体.Name) = 0 Then
                    格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, 格式.Color_颜色, 格式.Str_Font_序号西文字体, 格式)
                Else
                    '不相等的情况，来回转换汉字
                    Select Case str2
                        ' Same two-way swap as for the body font, so a numbering font that failed
                        ' to resolve gets one retry under its sibling name.
                        Case "仿宋_GB2312"
                            str2fontparam = str2fontparam.Replace("仿宋_GB2312", "仿宋")
                        Case "楷体_GB2312"
                            str2fontparam = str2fontparam.Replace("楷体_GB2312", "楷体")
                        Case "仿宋"
                            str2fontparam = str2fontparam.Replace("仿宋", "仿宋_GB2312")
                        Case "楷体"
                            str2fontparam = str2fontparam.Replace("楷体", "楷体_GB2312")
                        Case Else
                            str2fontparam = str2fontparam.Replace(str2, "宋体")
                    End Select
                    格式.Font_序号中文字体 = formatconverter.ConvertFromString(str2fontparam)
                    格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, 格式.Color_颜色, 格式.Str_Font_序号西文字体, 格式)

                End If


                ' Flags are converted with CBool. Most default to False, but 是否显示 defaults to True
                ' here, so a style without this column stays visible.
                If Style_字段索引(35) > 0 Then 格式.Boolean_是否显示 = CBool(mytable.Rows(i).Item(Style_字段索引(35))) Else 格式.Boolean_是否显示 = True
                If Style_字段索引(36) > 0 Then 格式.Boolean_是否处理 = CBool(mytable.Rows(i).Item(Style_字段索引(36))) Else 格式.Boolean_是否处理 = False
                If Style_字段索引(37) > 0 Then 格式.Boolean_忽略处理 = CBool(mytable.Rows(i).Item(Style_字段索引(37))) Else 格式.Boolean_忽略处理 = False
                If Style_字段索引(38) > 0 Then 格式.Boolean_模糊处理 = CBool(mytable.Rows(i).Item(Style_字段索引(38))) Else 格式.Boolean_模糊处理 = False
                If Style_字段索引(39) > 0 Then 格式.Boolean_序号单独处理 = CBool(mytable.Rows(i).Item(Style_字段索引(39))) Else 格式.Boolean_序号单独处理 = False
                If Style_字段索引(40) > 0 Then 格式.Len_判断长度 = CInt(mytable.Rows(i).Item(Style_字段索引(40))) Else 格式.Len_判断长度 = 0
                If Style_字段索引(41) > 0 Then 格式.Boolean_是否分节 = CBool(mytable.Rows(i).Item(Style_字段索引(41))) Else 格式.Boolean_是否分节 = False
                If Style_字段索引(42) > 0 Then 格式.Boolean_段落包含域时处理格式 = CBool(mytable.Rows(i).Item(Style_字段索引(42))) Else 格式.Boolean_段落包含域时处理格式 = False
                If Style_字段索引(43) > 0 Then 格式.Boolean_与样式关联 = CBool(mytable.Rows(i).Item(Style_字段索引(43))) Else 格式.Boolean_与样式关联 = False
                ' With no stored feature string, the style's own Name is used as its matching
                ' text.
                If Style_字段索引(44) > 0 Then 格式.Str_特征字符串 = mytable.Rows(i).Item(Style_字段索引(44)).ToString Else 格式.Str_特征字符串 = 格式.Name
                If Style_字段索引(45) > 0 Then 格式.Boolean_自动修正序号后空格 = CBool(mytable.Rows(i).Item(Style_字段索引(45))) Else 格式.Boolean_自动修正序号后空格 = False
                ' The text expected after a number defaults to a single ASCII space.
                If Style_字段索引(46) > 0 Then 格式.Str_序号后空格 = mytable.Rows(i).Item(Style_字段索引(46)).ToString Else 格式.Str_序号后空格 = " "
                '序号和序号后空格一起处理
                If Style_字段索引(47) > 0 Then 格式.Boolean_修正序号要求分隔符 = CBool(mytable.Rows(i).Item(Style_字段索引(47))) Else 格式.Boolean_修正序号要求分隔符 = False
                If Style_字段索引(48) > 0 Then 格式.Boolean_序号连续出现时处理格式 = CBool(mytable.Rows(i).Item(Style_字段索引(48))) Else 格式.Boolean_序号连续出现时处理格式 = False
                If Style_字段索引(49) > 0 Then 格式.Boolean_段尾有标点时处理格式 = CBool(mytable.Rows(i).Item(Style_字段索引(49))) Else 格式.Boolean_段尾有标点时处理格式 = False
                ' The default list mixes full-width and half-width marks, so either form at the
                ' end of a paragraph counts as punctuation.
                If Style_字段索引(50) > 0 Then 格式.Str_段尾标点 = mytable.Rows(i).Item(Style_字段索引(50)).ToString Else 格式.Str_段尾标点 = "：:。．.、，,；;>》!！"

                ' Superscript, subscript and italics are kept by default. Underline, bold and
                ' strikethrough are not kept unless the table says so.
                If Style_字段索引(51) > 0 Then 格式.Boolean_保留上标 = CBool(mytable.Rows(i).Item(Style_字段索引(51))) Else 格式.Boolean_保留上标 = True
                If Style_字段索引(52) > 0 Then 格式.Boolean_保留下标 = CBool(mytable.Rows(i).Item(Style_字段索引(52))) Else 格式.Boolean_保留下标 = True
                If Style_字段索引(53) > 0 Then 格式.Boolean_保留斜体 = CBool(mytable.Rows(i).Item(Style_字段索引(53))) Else 格式.Boolean_保留斜体 = True
                If Style_字段索引(54) > 0 Then 格式.Boolean_保留下划线 = CBool(mytable.Rows(i).Item(Style_字段索引(54))) Else 格式.Boolean_保留下划线 = False
                If Style_字段索引(55) > 0 Then 格式.Boolean_保留加粗 = CBool(mytable.Rows(i).Item(Style_字段索引(55))) Else 格式.Boolean_保留加粗 = False
                If Style_字段索引(56) > 0 Then 格式.Boolean_保留删除线 = CBool(mytable.Rows(i).Item(Style_字段索引(56))) Else 格式.Boolean_保留删除线 = False
                If Style_字段索引(57) > 0 Then 格式.Boolean_首个编号分节 = CBool(mytable.Rows(i).Item(Style_字段索引(57))) Else 格式.Boolean_首个编号分节 = False
                If Style_字段索引(58) > 0 Then 格式.Boolean_向下检测1个段落 = CBool(mytable.Rows(i).Item(Style_字段索引(58))) Else 格式.Boolean_向下检测1个段落 = False
                If Style_字段索引(59) > 0 Then 格式.Boolean_向上检测1个段落 = CBool(mytable.Rows(i).Item(Style_字段索引(59))) Else 格式.Boolean_向上检测1个段落 = False
                If Style_字段索引(60) > 0 Then 格式.Boolean_英文标题 = CBool(mytable.Rows(i).Item(Style_字段索引(60))) Else 格式.Boolean_英文标题 = False
                If Style_字段索引(61) > 0 Then 格式.Boolean_段落右对齐不处理 = CBool(mytable.Rows(i).Item(Style_字段索引(61))) Else 格式.Boolean_段落右对齐不处理 = False
                If Style_字段索引(62) > 0 Then 格式.Boolean_段落居中对齐不处理 = CBool(mytable.Rows(i).Item(Style_字段索引(62))) Else 格式.Boolean_段落居中对齐不处理 = False
                If Style_字段索引(63) > 0 Then 格式.Boolean_段落小于等于设定字号不处理 = CBool(mytable.Rows(i).Item(Style_字段索引(63))) Else 格式.Boolean_段落小于等于设定字号不处理 = False
                If Style_字段索引(64) > 0 Then 格式.Boolean_段落大于等于设定字号不处理 = CBool(mytable.Rows(i).Item(Style_字段索引(64))) Else 格式.Boolean_段落大于等于设定字号不处理 = False
                ' Font-size limits in points for the two skip flags above. The defaults are 10 for
                ' the at-or-below test and 18 for the at-or-above test.
                If Style_字段索引(65) > 0 Then 格式.Sng_段落小于等于设定字号值 = CSng(mytable.Rows(i).Item(Style_字段索引(65))) Else 格式.Sng_段落小于等于设定字号值 = 10
                If Style_字段索引(66) > 0 Then 格式.Sng_段落大于等于设定字号值 = CSng(mytable.Rows(i).Item(Style_字段索引(66))) Else 格式.Sng_段落大于等于设定字号值 = 18
                If Style_字段索引(67) > 0 Then 格式.Boolean_段落包含1至2级大纲不处理 = CBool(mytable.Rows(i).Item(Style_字段索引(67))) Else 格式.Boolean_段落包含1至2级大纲不处理 = False

                If Style_字段索引(68) > 0 Then 格式.Style_段落超过长度时处理格式 = CType(mytable.Rows(i).Item(Style_字段索引(68)), E_StyleIndex) Else 格式.Style_段落超过长度时处理格式 = E_StyleIndex.正文处理
                If Style_字段索引(69) > 0 Then 格式.Style_段尾有标点时处理格式 = CType(mytable.Rows(i).Item(Style_字段索引(69)), E_StyleIndex) Else 格式.Style_段尾有标点时处理格式 = E_StyleIndex.正文处理
                If Style_字段索引(70) > 0 Then 格式.Style_序号连续出现时处理格式 = CType(mytable.Rows(i).Item(Style_字段索引(70)), E_StyleIndex) Else 格式.Style_序号连续出现时处理格式 = E_StyleIndex.正文处理
                If Style_字段索引(71) > 0 Then 格式.Style_段落包含域时处理格式 = CType(mytable.Rows(i).Item(Style_字段索引(71)), E_StyleIndex) Else 格式.Style_段落包含域时处理格式 = E_StyleIndex.忽略处理

                If Style_字段索引(72) > 0 Then 格式.Str_段落制表位位置 = mytable.Rows(i).Item(Style_字段索引(72)).ToString Else 格式.Str_段落制表位位置 = "5.5,9.5"
                If Style_字段索引(73) > 0 Then 格式.Str_段落制表位对齐 = mytable.Rows(i).Item(Style_字段索引(73)).ToString Else 格式.Str_段落制表位对齐 = "左对齐"
                If Style_字段索引(74) > 0 Then 格式.Boolean_段落添加制表位 = CBool(mytable.Rows(i).Item(Style_字段索引(74))) Else 格式.Boolean_段落添加制表位 = False
                If Style_字段索引(75) > 0 Then 格式.Boolean_段落为选择题类型 = CBool(mytable.Rows(i).Item(Style_字段索引(75))) Else 格式.Boolean_段落为选择题类型 = False
                If Style_字段索引(76) > 0 Then 格式.Boolean_序号前修正制表位 = CBool(mytable.Rows(i).Item(Style_字段索引(76))) Else 格式.Boolean_序号前修正制表位 = False
                If Style_字段索引(77) > 0 Then 格式.Boolean_选择题按长度自动排列 = CBool(mytable.Rows(i).Item(Style_字段索引(77))) Else 格式.Boolean_选择题按长度自动排列 = False
                If Style_字段索引(78) > 0 Then 格式.Boolean_选择题强制为一行排列 = CBool(mytable.Rows(i).Item(Style_字段索引(78))) Else 格式.Boolean_选择题强制为一行排列 = False
                If Style_字段索引(79) > 0 Then 格式.Boolean_选择题强制为一列排列 = CBool(mytable.Rows(i).Item(Style_字段索引(79))) Else 格式.Boolean_选择题强制为一列排列 = False
                '添加排版格式

                myParaFormat = New Word.ParagraphFormat
                ' A standalone ParagraphFormat gathers every paragraph setting. It is stored in
                ' Word_Paragraphs once filled.
                With myParaFormat
                    ' Stored integers are assigned straight to the Word enum properties. With no
                    ' column the defaults are distributed alignment, body-text outline level and
                    ' automatic baseline.
                    If Style_字段索引(1) > 0 Then .Alignment = CInt(mytable.Rows(i).Item(Style_字段索引(1))) Else .Alignment = Word.WdParagraphAlignment.wdAlignParagraphDistribute
                    If Style_字段索引(2) > 0 Then .OutlineLevel = CInt(mytable.Rows(i).Item(Style_字段索引(2))) Else .OutlineLevel = Word.WdOutlineLevel.wdOutlineLevelBodyText
                    If Style_字段索引(3) > 0 Then .BaseLineAlignment = CInt(mytable.Rows(i).Item(Style_字段索引(3))) Else .BaseLineAlignment = Word.WdBaselineAlignment.wdBaselineAlignAuto
                    ' Point-based indents and character-unit indents are read separately, and each
                    ' defaults to 0.
                    If Style_字段索引(4) > 0 Then .LeftIndent = CSng(mytable.Rows(i).Item(Style_字段索引(4))) Else .LeftIndent = 0.0
                    If Style_字段索引(5) > 0 Then .RightIndent = CSng(mytable.Rows(i).Item(Style_字段索引(5))) Else .RightIndent = 0.0
                    If Style_字段索引(6) > 0 Then .CharacterUnitLeftIndent = CSng(mytable.Rows(i).Item(Style_字段索引(6))) Else .CharacterUnitLeftIndent = 0.0
                    If Style_字段索引(7) > 0 Then .CharacterUnitRightIndent = CSng(mytable.Rows(i).Item(Style_字段索引(7))) Else .CharacterUnitRightIndent = 0.0
                    If Style_字段索引(8) > 0 Then .FirstLineIndent = CSng(mytable.Rows(i).Item(Style_字段索引(8))) Else .FirstLineIndent = 0.0
                    If Style_字段索引(9) > 0 Then .CharacterUnitFirstLineIndent = CSng(mytable.Rows(i).Item(Style_字段索引(9))) Else .CharacterUnitFirstLineIndent = 0.0

                    ' A stored value of 9999998 switches spacing before to automatic and zeroes
                    ' both its point and line-unit values. Any other value sets both explicitly
                    ' and turns automatic spacing off.
                    If Style_字段索引(10) > 0 AndAlso CInt(mytable.Rows(i).Item(Style_字段索引(10))) = 9999998 Then
                        .SpaceBefore = 0
                        .LineUnitBefore = 0
                        .SpaceBeforeAuto = True
                    Else
                        If Style_字段索引(10) > 0 Then .SpaceBefore = CSng(mytable.Rows(i).Item(Style_字段索引(10))) Else .SpaceBefore = 0.0
                        If Style_字段索引(12) > 0 Then .LineUnitBefore = CSng(mytable.Rows(i).Item(Style_字段索引(12))) Else .LineUnitBefore = 0.0
                        .SpaceBeforeAuto = False
                    End If
                    ' Spacing after follows the same rule as spacing before, using columns 11 and
                    ' 13.
                    If Style_字段索引(11) > 0 AndAlso CInt(mytable.Rows(i).Item(Style_字段索引(11))) = 9999998 Then
                        .SpaceAfter = 0
                        .LineUnitAfter = 0
                        .SpaceAfterAuto = True
                    Else
                        If Style_字段索引(11) > 0 Then .SpaceAfter = CSng(mytable.Rows(i).Item(Style_字段索引(11))) Else .SpaceAfter = 0.0
                        If Style_字段索引(13) > 0 Then .LineUnitAfter = CSng(mytable.Rows(i).Item(Style_字段索引(13))) Else .LineUnitAfter = 0.0
                        .SpaceAfterAuto = False
                    End If
                    '3行距

                    If Style_字段索引(14) > 0 Then .LineSpacingRule = CInt(mytable.Rows(i).Item(Style_字段索引(14))) Else .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceMultiple



                    ' For At Least and Exactly rules the stored value is already in points. Every
                    ' other rule stores a line count that is multiplied by 12.
                    If .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceExactly Then


                        If Style_字段索引(15) > 0 Then .LineSpacing = CSng(mytable.Rows(i).Item(Style_字段索引(15))) Else .LineSpacing = 1


                    Else


                        ' Example: a stored 1.5 under the Multiple rule gives LineSpacing 18, that
                        ' is, 1.5 × 12 points.
                        If Style_字段索引(15) > 0 Then .LineSpacing = CSng(mytable.Rows(i).Item(Style_字段索引(15))) * 12 Else .LineSpacing = 12

                    End If
                    ' The remaining Word paragraph switches are stored as integers and passed
                    ' through CInt. Each has a fixed default when its column is absent.
                    If Style_字段索引(16) > 0 Then .AutoAdjustRightIndent = CInt(mytable.Rows(i).Item(Style_字段索引(16))) Else .AutoAdjustRightIndent = 1
                    If Style_字段索引(17) > 0 Then .DisableLineHeightGrid = CInt(mytable.Rows(i).Item(Style_字段索引(17))) Else .DisableLineHeightGrid = 1
                    If Style_字段索引(18) > 0 Then .WidowControl = CInt(mytable.Rows(i).Item(Style_字段索引(18))) Else .WidowControl = 0
                    If Style_字段索引(19) > 0 Then .KeepWithNext = CInt(mytable.Rows(i).Item(Style_字段索引(19))) Else .KeepWithNext = 0
                    If Style_字段索引(20) > 0 Then .KeepTogether = CInt(mytable.Rows(i).Item(Style_字段索引(20))) Else .KeepTogether = 0
                    If Style_字段索引(21) > 0 Then .PageBreakBefore = CInt(mytable.Rows(i).Item(Style_字段索引(21))) Else .PageBreakBefore = 0
                    If Style_字段索引(22) > 0 Then .NoLineNumber = CInt(mytable.Rows(i).Item(Style_字段索引(22))) Else .NoLineNumber = 0
                    If Style_字段索引(23) > 0 Then .Hyphenation = CInt(mytable.Rows(i).Item(Style_字段索引(23))) Else .Hyphenation = 1
                    If Style_字段索引(24) > 0 Then .FarEastLineBreakControl = CInt(mytable.Rows(i).Item(Style_字段索引(24))) Else .FarEastLineBreakControl = 1
                    If Style_字段索引(25) > 0 Then .WordWrap = CInt(mytable.Rows(i).Item(Style_字段索引(25))) Else .WordWrap = 0
                    If Style_字段索引(26) > 0 Then .HangingPunctuation = CInt(mytable.Rows(i).Item(Style_字段索引(26))) Else .HangingPunctuation = 1
                    If Style_字段索引(27) > 0 Then .HalfWidthPunctuationOnTopOfLine = CInt(mytable.Rows(i).Item(Style_字段索引(27))) Else .HalfWidthPunctuationOnTopOfLine = 0
                    If Style_字段索引(28) > 0 Then .AddSpaceBetweenFarEastAndAlpha = CInt(mytable.Rows(i).Item(Style_字段索引(28))) Else .AddSpaceBetweenFarEastAndAlpha = 1
                    If Style_字段索引(29) > 0 Then .AddSpaceBetweenFarEastAndDigit = CInt(mytable.Rows(i).Item(Style_字段索引(29))) Else .AddSpaceBetweenFarEastAndDigit = 1
                    If 格式.Boolean_段落添加制表位 Then
                        Dim j As Integer
                        Dim k As Word.WdTabAlignment
                        ' Maps the stored alignment word to a Word tab alignment. 竖线 and 条 map to
                        ' wdAlignTabBar, and any unknown word falls back to left.
                        Select Case 格式.Str_段落制表位对齐
                            Case "左对齐", "制表位左对齐"
                                k = Word.WdTabAlignment.wdAlignTabLeft
                            Case "居中", "制表位居中"
                                k = Word.WdTabAlignment.wdAlignTabCenter
                            Case "右对齐", "制表位右对齐"
                                k = Word.WdTabAlignment.wdAlignTabRight
                            Case "小数点", "制表位小数点", "制表位小数点对齐"
                                k = Word.WdTabAlignment.wdAlignTabDecimal
                            Case "竖线", "制表位竖线对齐"
                                k = Word.WdTabAlignment.wdAlignTabBar
                            Case "条", "制表位条对齐"
                                k = Word.WdTabAlignment.wdAlignTabBar
                            Case Else
                                k = Word.WdTabAlignment.wdAlignTabLeft
                        End Select


                        Dim strbuffer() As String
                        ' With the default "5.5,9.5" this yields two entries, so two tab stops are
                        ' added.
                        strbuffer = Split(格式.Str_段落制表位位置, ",")

                        With .TabStops
                            ' Existing stops are removed first, so the result holds only the
                            ' positions from this list.
                            .ClearAll()
                            Try
                                ' Each numeric entry is converted from centimetres to points and
                                ' added with space leaders. Non-numeric entries are skipped.
                                For j = 0 To UBound(strbuffer)
                                    If IsNumeric(strbuffer(j)) Then

                                        ' The first numeric entry is always added and becomes
                                        ' Sng_段落制表位最大值. For example, 5.5 cm comes to about 155.9
                                        ' points.
                                        If j = 0 Then
                                            格式.Sng_段落制表位最大值 = strbuffer(j)
                                            .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), k, Word.WdTabLeader.wdTabLeaderSpaces)
                                        Else
                                            ' A later entry is added only if it is larger than the
                                            ' entry just before it in the list. For "5.5,9.5,3"
                                            ' the stops are 5.5 and 9.5, and the maximum stays
                                            ' 9.5. If the preceding entry is not numeric, CSng
                                            ' throws and the inner Catch ends the loop. Stops
                                            ' added before that point are kept.
                                            If CSng(strbuffer(j)) > CSng(strbuffer(j - 1)) Then
                                                格式.Sng_段落制表位最大值 = strbuffer(j)
                                                .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), k, Word.WdTabLeader.wdTabLeaderSpaces)
                                            End If
                                        End If
                                    End If
                                Next


                            Catch

                            End Try

                        End With

                    Else
                        ' Tab stops are cleared here because the style adds none.
                        .TabStops.ClearAll()
                    End If
                End With
                格式.Word_Paragraphs = myParaFormat
            Else
                ' No row exists for this name. The style is copied wholesale from Me.正文处理, then
                ' its name and feature string are restored and processing is turned off.
                Dim strname As String
                strname = 格式.Name
                格式 = Me.正文处理
                格式.Name = strname
                格式.Str_特征字符串 = strname
                格式.Boolean_是否处理 = False
                ' The bullet styles 1 to 6 get a fixed marker character as their feature string.
                ' Every other name keeps its name, set just above.
                Select Case strname
                    Case "项目符号1"
                        格式.Str_特征字符串 = ChrW(61548)
                    Case "项目符号2"
                        格式.Str_特征字符串 = ChrW(61550)
                    Case "项目符号3"
                        格式.Str_特征字符串 = ChrW(61557)
                    Case "项目符号4"
                        格式.Str_特征字符串 = ChrW(61692)
                    Case "项目符号5"
                        格式.Str_特征字符串 = ChrW(61656)
                    Case "项目符号6"
                        格式.Str_特征字符串 = ChrW(61618)
                End Select

            End If
        Catch ex As Exception
            ' Any exception in the reads or conversions ends loading here. The fields assigned
            ' before the failure stay in 格式, and the rest keep what the caller passed in.
            MsgBox("单个格式加快加载失败，确保已经用Word打开要处理的文档（不支持WPS打开），并锁定文档，问题持续请联系www.support-desk.example！", MsgBoxStyle.Information)
        End Try
        ' The filled-in, fallback or partly filled 格式 is returned in every case.
        Return 格式
    End Function


End Class
