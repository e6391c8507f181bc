Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop
Imports System.Data.SQLite
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports Background

Partial Public Class ClsSet

    ''' <summary>
    ''' Progress counter kept across calls: each load adds 2, so the bar climbs as successive
    ''' presets are read rather than restarting at zero.
    ''' </summary>
    Private Pri_BiLi As Single

    ''' <summary>
    ''' Fills the passed 格式 from the table row whose key equals 格式.Name and returns it. Callers must
    ''' use the returned value, since every change is made on the parameter. On any exception it
    ''' shows a message and returns 格式 with whatever fields were set before the failure.
    ''' </summary>
    Private Function 最快DB3单个字体段落样式读取(ByVal mytable As System.Data.DataTable, ByVal 格式 As Struct_自定义格式) As Struct_自定义格式
        Try
            ' Find searches by primary key value and yields Nothing when no row matches. IndexOf
            ' then gives -1, which selects the fallback branch further down.
            Dim Int_i As Integer = mytable.Rows.IndexOf(mytable.Rows.Find(格式.Name))
            ' Shows the feature string the caller passed in, before it is overwritten from the
            ' row.
            mController.Display("加载格式..." & 格式.Str_特征字符串)
            ' Reports the current percentage first and then adds 2. Starting from 0, the 50th call
            ' reports 98 and raises the counter to 100, after which reporting stops.
            If Pri_BiLi < 100 Then
                mController.SetPercent(CInt(Pri_BiLi))
                Pri_BiLi = Pri_BiLi + 2
            End If
            If Int_i >= 0 Then
                ' The Font converter parses strings such as "family, 16pt" into a
                ' System.Drawing.Font. It is reused for both Chinese font columns below.
                Dim MyFontConverter As System.ComponentModel.TypeConverter = _
        System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
                格式.Color_颜色 = Color.FromArgb(CInt(mytable.Rows(Int_i)(Style_字段索引(30))))
                ' The text before the first comma is taken as the requested family name. Comparing
                ' it with the parsed Font's Name detects when the family was replaced by a
                ' substitute because it is not installed.
                Dim str_lilun_zhongwen As String
                Dim str_gongwen_zhongwen As String
                格式.Str_Font_西文字体 = mytable.Rows(Int_i)(Style_字段索引(31)).ToString
                格式.Str_Font_序号西文字体 = mytable.Rows(Int_i)(Style_字段索引(32)).ToString
                ' If this string contains no comma, InStr returns 0, Mid gets a length of -1 and
                ' throws, and the whole load ends in the catch block.
                str_gongwen_zhongwen = mytable.Rows(Int_i)(Style_字段索引(33)).ToString
                格式.Font_中文字体 = CType(MyFontConverter.ConvertFromString(str_gongwen_zhongwen), System.Drawing.Font)
                ' Example: for "仿宋_GB2312, 16pt" this yields "仿宋_GB2312".
                str_lilun_zhongwen = Mid(str_gongwen_zhongwen, 1, InStr(str_gongwen_zhongwen, ",") - 1)
                ' On a mismatch, the family is swapped between its _GB2312 form and its plain
                ' form, or replaced with 宋体 for any other family, and the string is parsed once
                ' more. There is no second retry, so if the alternative is also missing, the
                ' substituted font stays. Word_Font is then built from the final font.
                If String.Compare(str_lilun_zhongwen, 格式.Font_中文字体.Name) <> 0 Then
                    Select Case str_lilun_zhongwen
                        Case "仿宋_GB2312"
                            str_gongwen_zhongwen = str_gongwen_zhongwen.Replace("仿宋_GB2312", "仿宋")
                        Case "楷体_GB2312"
                            str_gongwen_zhongwen = str_gongwen_zhongwen.Replace("楷体_GB2312", "楷体")
                        Case "仿宋"
                            str_gongwen_zhongwen = str_gongwen_zhongwen.Replace("仿宋", "仿宋_GB2312")
                        Case "楷体"
                            str_gongwen_zhongwen = str_gongwen_zhongwen.Replace("楷体", "楷体_GB2312")
                        Case Else
                            str_gongwen_zhongwen = str_gongwen_zhongwen.Replace(str_lilun_zhongwen, "宋体")

                    End Select

                    格式.Font_中文字体 = CType(MyFontConverter.ConvertFromString(str_gongwen_zhongwen), System.Drawing.Font)
                End If



                格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)

                ' Repeats the same family check and single retry for the number font, which has
                ' its own Western font column (32).
                Dim str_lilun_xuhao_zhongwen As String
                Dim str_gongwen_xuhao_zhongwen As String
                ' Example: "楷体, 12pt" on a machine lacking 楷体 becomes "楷体_GB2312, 12pt" and is
                ' reparsed.
                str_gongwen_xuhao_zhongwen = mytable.Rows(Int_i)(Style_字段索引(34)).ToString
                格式.Font_序号中文字体 = CType(MyFontConverter.ConvertFromString(str_gongwen_xuhao_zhongwen), System.Drawing.Font)
                str_lilun_xuhao_zhongwen = Mid(str_gongwen_xuhao_zhongwen, 1, InStr(str_gongwen_xuhao_zhongwen, ",") - 1)
                ' Both branches build Word_序号Font the same way; they differ only in whether the
                ' font was reparsed first.
                If String.Compare(str_lilun_xuhao_zhongwen, 格式.Font_序号中文字体.Name) <> 0 Then
                    Select Case str_lilun_xuhao_zhongwen
                        Case "仿宋_GB2312"
                            str_gongwen_xuhao_zhongwen = str_gongwen_xuhao_zhongwen.Replace("仿宋_GB2312", "仿宋")
                        Case "楷体_GB2312"
                            str_gongwen_xuhao_zhongwen = str_gongwen_xuhao_zhongwen.Replace("楷体_GB2312", "楷体")
                        Case "仿宋"
                            str_gongwen_xuhao_zhongwen = str_gongwen_xuhao_zhongwen.Replace("仿宋", "仿宋_GB2312")
                        Case "楷体"
                            str_gongwen_xuhao_zhongwen = str_gongwen_xuhao_zhongwen.Replace("楷体", "楷体_GB2312")
                        Case Else
                            str_gongwen_xuhao_zhongwen = str_gongwen_xuhao_zhongwen.Replace(str_lilun_xuhao_zhongwen, "宋体")

                    End Select

                    格式.Font_序号中文字体 = CType(MyFontConverter.ConvertFromString(str_gongwen_xuhao_zhongwen), System.Drawing.Font)

                    格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, 格式.Color_颜色, 格式.Str_Font_序号西文字体, 格式)
                Else
                    格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, 格式.Color_颜色, 格式.Str_Font_序号西文字体, 格式)
                End If
                格式.Boolean_是否显示 = mytable.Rows(Int_i)(Style_字段索引(35))
                格式.Boolean_是否处理 = mytable.Rows(Int_i)(Style_字段索引(36))
                格式.Boolean_忽略处理 = mytable.Rows(Int_i)(Style_字段索引(37))
                格式.Boolean_模糊处理 = mytable.Rows(Int_i)(Style_字段索引(38))
                格式.Boolean_序号单独处理 = mytable.Rows(Int_i)(Style_字段索引(39))
                格式.Len_判断长度 = mytable.Rows(Int_i)(Style_字段索引(40))
                格式.Boolean_是否分节 = mytable.Rows(Int_i)(Style_字段索引(41))
                格式.Boolean_段落包含域时处理格式 = mytable.Rows(Int_i)(Style_字段索引(42))
                格式.Boolean_与样式关联 = mytable.Rows(Int_i)(Style_字段索引(43))
                格式.Str_特征字符串 = mytable.Rows(Int_i)(Style_字段索引(44)).ToString
                格式.Boolean_自动修正序号后空格 = mytable.Rows(Int_i)(Style_字段索引(45))
                格式.Str_序号后空格 = mytable.Rows(Int_i)(Style_字段索引(46)).ToString
                格式.Boolean_修正序号要求分隔符 = mytable.Rows(Int_i)(Style_字段索引(47))
                格式.Boolean_序号连续出现时处理格式 = mytable.Rows(Int_i)(Style_字段索引(48))
                格式.Boolean_段尾有标点时处理格式 = mytable.Rows(Int_i)(Style_字段索引(49))
                格式.Str_段尾标点 = mytable.Rows(Int_i)(Style_字段索引(50)).ToString
                格式.Boolean_保留上标 = mytable.Rows(Int_i)(Style_字段索引(51))
                格式.Boolean_保留下标 = mytable.Rows(Int_i)(Style_字段索引(52))
                格式.Boolean_保留斜体 = mytable.Rows(Int_i)(Style_字段索引(53))
                格式.Boolean_保留下划线 = mytable.Rows(Int_i)(Style_字段索引(54))
                格式.Boolean_保留加粗 = mytable.Rows(Int_i)(Style_字段索引(55))
                格式.Boolean_保留删除线 = mytable.Rows(Int_i)(Style_字段索引(56))
                格式.Boolean_首个编号分节 = mytable.Rows(Int_i)(Style_字段索引(57))
                格式.Boolean_向下检测1个段落 = mytable.Rows(Int_i)(Style_字段索引(58))
                格式.Boolean_向上检测1个段落 = mytable.Rows(Int_i)(Style_字段索引(59))
                格式.Boolean_英文标题 = mytable.Rows(Int_i)(Style_字段索引(60))
                格式.Boolean_段落右对齐不处理 = mytable.Rows(Int_i)(Style_字段索引(61))
                格式.Boolean_段落居中对齐不处理 = mytable.Rows(Int_i)(Style_字段索引(62))
                格式.Boolean_段落小于等于设定字号不处理 = mytable.Rows(Int_i)(Style_字段索引(63))
                格式.Boolean_段落大于等于设定字号不处理 = mytable.Rows(Int_i)(Style_字段索引(64))
                格式.Sng_段落小于等于设定字号值 = mytable.Rows(Int_i)(Style_字段索引(65))
                格式.Sng_段落大于等于设定字号值 = mytable.Rows(Int_i)(Style_字段索引(66))
                格式.Boolean_段落包含1至2级大纲不处理 = mytable.Rows(Int_i)(Style_字段索引(67))
                格式.Style_段落超过长度时处理格式 = mytable.Rows(Int_i)(Style_字段索引(68))
                格式.Style_段尾有标点时处理格式 = mytable.Rows(Int_i)(Style_字段索引(69))
                格式.Style_序号连续出现时处理格式 = mytable.Rows(Int_i)(Style_字段索引(70))
                格式.Style_段落包含域时处理格式 = mytable.Rows(Int_i)(Style_字段索引(71))
                格式.Str_段落制表位位置 = mytable.Rows(Int_i)(Style_字段索引(72)).ToString
                格式.Str_段落制表位对齐 = mytable.Rows(Int_i)(Style_字段索引(73)).ToString
                格式.Boolean_段落添加制表位 = mytable.Rows(Int_i)(Style_字段索引(74))
                格式.Boolean_段落为选择题类型 = mytable.Rows(Int_i)(Style_字段索引(75))
                格式.Boolean_序号前修正制表位 = mytable.Rows(Int_i)(Style_字段索引(76))
                格式.Boolean_选择题按长度自动排列 = mytable.Rows(Int_i)(Style_字段索引(77))
                格式.Boolean_选择题强制为一行排列 = mytable.Rows(Int_i)(Style_字段索引(78))
                格式.Boolean_选择题强制为一列排列 = mytable.Rows(Int_i)(Style_字段索引(79))
                ' A fresh ParagraphFormat is filled from fields 1–29 and stored in
                ' Word_Paragraphs, so no paragraph settings carry over from the incoming 格式.
                Dim 段落格式 As Word.ParagraphFormat = New Word.ParagraphFormat
                With 段落格式
                    .Alignment = mytable.Rows(Int_i)(Style_字段索引(1))
                    .OutlineLevel = mytable.Rows(Int_i)(Style_字段索引(2))
                    .BaseLineAlignment = mytable.Rows(Int_i)(Style_字段索引(3))
                    .LeftIndent = mytable.Rows(Int_i)(Style_字段索引(4))
                    .RightIndent = mytable.Rows(Int_i)(Style_字段索引(5))
                    .CharacterUnitLeftIndent = mytable.Rows(Int_i)(Style_字段索引(6))
                    .CharacterUnitRightIndent = mytable.Rows(Int_i)(Style_字段索引(7))
                    .FirstLineIndent = mytable.Rows(Int_i)(Style_字段索引(8))
                    .CharacterUnitFirstLineIndent = mytable.Rows(Int_i)(Style_字段索引(9))
                    ' A stored 9999998 in the space-before field switches to automatic spacing:
                    ' points and line units are zeroed and SpaceBeforeAuto is set to -1. Any other
                    ' value is used as points, with line units from field 12 and auto turned off.
                    If CInt(mytable.Rows(Int_i)(Style_字段索引(10))) = 9999998 Then
                        .SpaceBefore = 0
                        .LineUnitBefore = 0
                        .SpaceBeforeAuto = -1
                    Else
                        .SpaceBefore = mytable.Rows(Int_i)(Style_字段索引(10))
                        .LineUnitBefore = mytable.Rows(Int_i)(Style_字段索引(12))
                        .SpaceBeforeAuto = 0
                    End If
                    ' Same rule for space after, using fields 11 and 13.
                    If CInt(mytable.Rows(Int_i)(Style_字段索引(11))) = 9999998 Then
                        .SpaceAfter = 0
                        .LineUnitAfter = 0
                        .SpaceAfterAuto = -1
                    Else
                        .SpaceAfter = mytable.Rows(Int_i)(Style_字段索引(11))
                        .LineUnitAfter = mytable.Rows(Int_i)(Style_字段索引(13))
                        .SpaceAfterAuto = 0
                    End If
                    ' The rule is set first because the LineSpacing value is interpreted according
                    ' to it.
                    .LineSpacingRule = mytable.Rows(Int_i)(Style_字段索引(14))
                    Try
                        ' For rules 3 (at least) and 4 (exactly), the stored value is in points
                        ' and used as is. For other rules it is a line multiple converted to
                        ' points at 12 per line, so 1.5 becomes 18.
                        If .LineSpacingRule = WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then
                            .LineSpacing = mytable.Rows(Int_i)(Style_字段索引(15))
                        Else
                            .LineSpacing = CSng(mytable.Rows(Int_i)(Style_字段索引(15))) * 12
                        End If
                    Catch
                        If .LineSpacingRule = WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then
                            .LineSpacing = 22
                        Else
                            .LineSpacing = 12
                        End If
                    End Try
                    .AutoAdjustRightIndent = mytable.Rows(Int_i)(Style_字段索引(16))
                    .DisableLineHeightGrid = mytable.Rows(Int_i)(Style_字段索引(17))
                    .WidowControl = mytable.Rows(Int_i)(Style_字段索引(18))
                    .KeepWithNext = mytable.Rows(Int_i)(Style_字段索引(19))
                    .KeepTogether = mytable.Rows(Int_i)(Style_字段索引(20))
                    .PageBreakBefore = mytable.Rows(Int_i)(Style_字段索引(21))
                    .NoLineNumber = mytable.Rows(Int_i)(Style_字段索引(22))
                    .Hyphenation = mytable.Rows(Int_i)(Style_字段索引(23))
                    .FarEastLineBreakControl = mytable.Rows(Int_i)(Style_字段索引(24))
                    .WordWrap = mytable.Rows(Int_i)(Style_字段索引(25))
                    .HangingPunctuation = mytable.Rows(Int_i)(Style_字段索引(26))
                    .HalfWidthPunctuationOnTopOfLine = mytable.Rows(Int_i)(Style_字段索引(27))
                    .AddSpaceBetweenFarEastAndAlpha = mytable.Rows(Int_i)(Style_字段索引(28))
                    .AddSpaceBetweenFarEastAndDigit = mytable.Rows(Int_i)(Style_字段索引(29))
                    ' Tab stops are rebuilt only when this preset asks for them. Otherwise the
                    ' list is just cleared.
                    If 格式.Boolean_段落添加制表位 = True Then
                        ' Alignment labels, with or without the dialog's "制表位" prefix, map to
                        ' WdTabAlignment values, and any unrecognised label falls back to left.
                        Dim tabalign As WdTabAlignment
                        Select Case 格式.Str_段落制表位对齐
                            Case "左对齐", "制表位左对齐"
                                tabalign = WdTabAlignment.wdAlignTabLeft
                            Case "居中", "制表位居中"
                                tabalign = WdTabAlignment.wdAlignTabCenter
                            Case "右对齐", "制表位右对齐"
                                tabalign = WdTabAlignment.wdAlignTabRight
                            Case "小数点", "制表位小数点", "制表位小数点对齐"
                                tabalign = WdTabAlignment.wdAlignTabDecimal
                            Case "竖线", "制表位竖线对齐"
                                tabalign = WdTabAlignment.wdAlignTabBar
                            Case "条", "制表位条对齐"
                                tabalign = WdTabAlignment.wdAlignTabBar
                            Case Else
                                tabalign = WdTabAlignment.wdAlignTabLeft
                        End Select
                        ' The positions field is a comma-separated list of centimetre values.
                        Dim s_Array() As String = Split(格式.Str_段落制表位位置, ",")
                        With .TabStops
                            ' Existing stops are cleared first so that reloading a preset does not
                            ' stack duplicates.
                            .ClearAll()
                            Try
                                ' Non-numeric entries are skipped. A numeric entry is added only
                                ' if it exceeds the entry just before it, not the largest one so
                                ' far: "2,4,3,6" adds 2, 4 and 6. An entry after a non-numeric
                                ' one is added, so "2,x,5" adds 2 and 5. Sng_段落制表位最大值 ends
                                ' as the last position added.
                                For i As Integer = 0 To UBound(s_Array, 1)
                                    If IsNumeric(s_Array(i)) = True Then
                                        If i = 0 Then
                                            格式.Sng_段落制表位最大值 = s_Array(i)
                                            ' Positions are converted from centimetres to points,
                                            ' and every stop gets a spaces leader.
                                            .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), tabalign, WdTabLeader.wdTabLeaderSpaces)
                                        ElseIf Not IsNumeric(s_Array(i - 1)) OrElse CSng(s_Array(i)) > CSng(s_Array(i - 1)) Then
                                            格式.Sng_段落制表位最大值 = s_Array(i)
                                            .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), tabalign, WdTabLeader.wdTabLeaderSpaces)
                                        End If
                                    End If
                                Next
                            Catch
                            End Try
                        End With

                    Else
                        ' Any failure to clear the stops is ignored.
                        Try
                            .TabStops.ClearAll()
                        Catch
                        End Try
                    End If
                End With
                格式.Word_Paragraphs = 段落格式
                ' Successful path: the fully loaded 格式 is returned here.
                Return 格式
            Else
                ' No row exists for this name. The preset becomes a copy of 数字_5Ji that keeps its
                ' own name, uses the name as its feature string and is marked not to be processed.
                Dim str_Name As String = 格式.Name
                格式 = 数字_5Ji
                格式.Name = str_Name
                格式.Str_特征字符串 = str_Name
                格式.Boolean_是否处理 = False
                ' The six bullet presets instead get a fixed single character as their feature
                ' string. Any other name keeps the name itself.
                Select Case str_Name
                    Case "项目符号1"
                        格式.Str_特征字符串 = ChrW(&HF06C)
                    Case "项目符号2"
                        格式.Str_特征字符串 = ChrW(&HF06E)
                    Case "项目符号3"
                        格式.Str_特征字符串 = ChrW(&HF075)
                    Case "项目符号4"
                        格式.Str_特征字符串 = ChrW(&HF0FC)
                    Case "项目符号5"
                        格式.Str_特征字符串 = ChrW(&HF0D8)
                    Case "项目符号6"
                        格式.Str_特征字符串 = ChrW(&HF0B2)
                End Select
            End If

        Catch ex As Exception
            ' Reports the error instead of rethrowing, so the caller always receives a 格式,
            ' possibly only partly filled.
            MsgBox(ex.Message & vbCr & "单个格式最快加载失败，确保已经用Word打开要处理的文档（不支持WPS打开），并锁定文档，问题持续请联系WWW.SupportSite.example！", MsgBoxStyle.Information)
        End Try
        ' Reached by the fallback branch and after a caught exception.
        Return 格式
    End Function


End Class
