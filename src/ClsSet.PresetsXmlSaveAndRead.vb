' Saves every style object held by the class to a settings file at dir, and rebuilds one style
' from that file. 提取结构 fetches the single string stored under the style's Name and pulls each
' field out of it by its "|key:" prefix through 单个_读取参数_格式. It then turns the font strings into
' Font objects and maps text labels to Word enum values. Finally it builds a ParagraphFormat and
' stores it on the style. Both methods show failures in a system-modal box and return normally
' instead of rethrowing.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class ClsSet
    ''' <summary>
    ''' Calls 保存结构 once per style object, passing the same path each time. The order here differs
    ''' from the DB3 save list; for example, 数字_5Ji comes first there but near the end here. An
    ''' exception from any call skips every style after it in this list.
    ''' </summary>
    Sub XML所有字体段落格式保存(ByVal dir As String) '获取文档的所有段落格式，写入Xml文件
        Try
            保存结构(dir, 中文_段落)
            保存结构(dir, 中文_第X篇)
            保存结构(dir, 中文_第X章)
            保存结构(dir, 中文_第X节)
            保存结构(dir, 数字_2Ji)
            保存结构(dir, 数字_3Ji)
            保存结构(dir, 数字_4Ji)
            保存结构(dir, 正文处理)
            保存结构(dir, 数字_2AJi)
            保存结构(dir, 数字_3AJi)
            保存结构(dir, 数字_4AJi)
            保存结构(dir, 中文_一二三)
            保存结构(dir, 中文_单圆括号一二三)
            保存结构(dir, 中文_双圆括号一二三)
            保存结构(dir, 中文_双方括号一二三)
            保存结构(dir, 数字_123)
            保存结构(dir, 数字_单圆括号123)
            保存结构(dir, 数字_双圆括号123)
            保存结构(dir, 数字_双方括号123)
            保存结构(dir, 英文_ABC)
            保存结构(dir, 英文_单圆括号ABC)
            保存结构(dir, 英文_双圆括号ABC)
            保存结构(dir, 英文_双方括号ABC)
            保存结构(dir, 特殊字符_圈123)
            保存结构(dir, 特殊字符_罗马123)
            保存结构(dir, 中文_关键字)
            保存结构(dir, 英文_KeyWords)
            保存结构(dir, 中文_前言序言引言)
            保存结构(dir, 中文_附件)
            保存结构(dir, 中文_注注释)
            保存结构(dir, 中文_例示例)
            保存结构(dir, 中文_日期)
            保存结构(dir, 中文_摘要)
            保存结构(dir, 英文_Abstract)
            保存结构(dir, 中文_目录)
            保存结构(dir, 目录_图表标题)
            保存结构(dir, 英文_Contents)
            保存结构(dir, 目录_主目录1级)
            保存结构(dir, 目录_主目录2级)
            保存结构(dir, 目录_主目录3级)
            保存结构(dir, 目录_图表目录1级)
            保存结构(dir, 目录_英文1级)
            保存结构(dir, 目录_英文2级)
            保存结构(dir, 目录_英文3级)
            保存结构(dir, 中文_图标题)
            保存结构(dir, 中文_表标题)
            保存结构(dir, 英文_Tab)
            保存结构(dir, 英文_Fig)
            保存结构(dir, 表格_首行)
            保存结构(dir, 表格_内容)
            保存结构(dir, 浮动式图形)
            保存结构(dir, 嵌入式图形)
            保存结构(dir, 中文_公式)
            保存结构(dir, 中文_无编号中文短段落)
            保存结构(dir, 中文_参考文献)
            保存结构(dir, 中文_作者)
            保存结构(dir, 中文_资料数据)
            保存结构(dir, 中文_页眉)
            保存结构(dir, 中文_页脚)
            保存结构(dir, 中文_脚注)
            保存结构(dir, 中文_尾注)
            保存结构(dir, 自定义1)
            保存结构(dir, 自定义2)
            保存结构(dir, 自定义3)
            保存结构(dir, 自定义4)
            保存结构(dir, 自定义5)
            保存结构(dir, 自定义6)
            保存结构(dir, 自定义7)
            保存结构(dir, 自定义8)
            保存结构(dir, 自定义9)
            保存结构(dir, 自定义10)
            保存结构(dir, 自定义11)
            保存结构(dir, 自定义12)
            保存结构(dir, 自定义13)
            保存结构(dir, 自定义14)
            保存结构(dir, 自定义15)
            保存结构(dir, 表格_副标题栏2)
            保存结构(dir, 表格_副标题栏1)
            保存结构(dir, 表格_单位)
            保存结构(dir, 表格_制表栏)
            保存结构(dir, 表格_续上表)
            保存结构(dir, 项目符号1)
            保存结构(dir, 项目符号2)
            保存结构(dir, 项目符号3)
            保存结构(dir, 项目符号4)
            保存结构(dir, 项目符号5)
            保存结构(dir, 项目符号6)
            保存结构(dir, 项目符号7)
            保存结构(dir, 项目符号8)
            保存结构(dir, 项目符号9)
            保存结构(dir, 项目符号10)
            保存结构(dir, 项目符号11)
            保存结构(dir, 项目符号12)
            保存结构(dir, 公文_正文文本)
            保存结构(dir, 公文_密级)
            保存结构(dir, 公文_发文机关)
            保存结构(dir, 公文_发文号)
            保存结构(dir, 公文_文件标题)
            保存结构(dir, 公文_主送单位)
            保存结构(dir, 公文_摘要)
            保存结构(dir, 公文_目录)
            保存结构(dir, 公文_附件目录)
            保存结构(dir, 公文_附件标题)
            保存结构(dir, 公文_附件)
            保存结构(dir, 公文_发文日期)
            保存结构(dir, 公文_主题词)
            保存结构(dir, 公文_抄送及发文机关)
            保存结构(dir, 公文_中文一二三)
            保存结构(dir, 公文_中文括号一二三)
            保存结构(dir, 公文_数字123)
            保存结构(dir, 公文_数字括号123)
            保存结构(dir, 公文_表标题)
            保存结构(dir, 公文_图标题)
            保存结构(dir, 公文_表首行)
            保存结构(dir, 公文_表内容)
            保存结构(dir, 公文_备注)
            保存结构(dir, 数字_5Ji)
            保存结构(dir, 英文_Chapter)
            保存结构(dir, 英文_References)
            保存结构(dir, 英文_Appendix)
            保存结构(dir, 中文_附录)
            保存结构(dir, 自定义扩展1)
            保存结构(dir, 自定义扩展2)
            保存结构(dir, 自定义扩展3)
            保存结构(dir, 自定义扩展4)
            保存结构(dir, 自定义扩展5)
            保存结构(dir, 自定义扩展6)
            保存结构(dir, 自定义扩展7)
            保存结构(dir, 自定义扩展8)
            保存结构(dir, 自定义扩展9)
            保存结构(dir, 自定义扩展10)
            保存结构(dir, 自定义扩展11)
            保存结构(dir, 自定义扩展12)
            保存结构(dir, 自定义扩展13)
            保存结构(dir, 自定义扩展14)
            保存结构(dir, 自定义扩展15)
            保存结构(dir, 自定义扩展16)
            保存结构(dir, 自定义扩展17)
            保存结构(dir, 自定义扩展18)
            保存结构(dir, 自定义扩展19)
            保存结构(dir, 自定义扩展20)
            保存结构(dir, 自定义扩展21)
            保存结构(dir, 自定义扩展22)
            保存结构(dir, 自定义扩展23)
            保存结构(dir, 自定义扩展24)
            保存结构(dir, 自定义扩展25)
            保存结构(dir, 自定义扩展26)
            保存结构(dir, 自定义扩展27)
            保存结构(dir, 自定义扩展28)
            保存结构(dir, 自定义扩展29)
            保存结构(dir, 自定义扩展30)
            保存结构(dir, 歧义编号低级别1)
            保存结构(dir, 歧义编号低级别2)
            保存结构(dir, 歧义编号低级别3)
            保存结构(dir, 歧义编号低级别4)
            保存结构(dir, 歧义编号低级别5)
            保存结构(dir, 歧义编号低级别6)
            保存结构(dir, 歧义编号低级别7)
            保存结构(dir, 歧义编号低级别8)
            保存结构(dir, 歧义编号低级别9)
        Catch ex As Exception
            ' Only a fixed text is shown, so the exception's own message is not displayed. The
            ' method then returns normally, and the caller cannot tell that the save stopped
            ' partway.
            MsgBox("保存参数失败，请重新打开并锁定文档，然后恢复默认参数！（如果问题持续，请重新安装程序）", MsgBoxStyle.SystemModal, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fields of 格式 from the stored string and returns 格式. On an exception, the fields
    ''' already set before the failing step stay set, and that partly filled value is still returned
    ''' at the end.
    ''' </summary>
    Private Function 提取结构(ByVal dir As String, ByVal 格式 As Struct_自定义格式) As Struct_自定义格式 '从设置中提取格式Xml格式
        Try
            ' A new settings object is built from dir on every call, so each style read goes back
            ' to the path given.
            Dim appSettings As ClassAppSettings = New ClassAppSettings(dir)
            ' Parses font strings of the form the Font type converter accepts, a family name
            ' followed by a comma and further parts such as size, into System.Drawing.Font
            ' objects.
            Dim converter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
            ' All of a style's fields share one string under the key 格式.Name. Each read below
            ' picks out the part that follows one "|name:" marker. The returned value is converted
            ' implicitly to the type of the field or property it is assigned to.
            Dim value As String = appSettings.GetSetting(格式.Name)
            格式.Boolean_是否显示 = 单个_读取参数_格式(value, "|Boolean_是否显示:", 格式) 'XML读取参数
            格式.Boolean_是否处理 = 单个_读取参数_格式(value, "|Boolean_是否处理:", 格式) 'XML读取参数
            格式.Color_颜色 = Color.FromArgb(单个_读取参数_格式(value, "|Color_颜色:", 格式))
            格式.Boolean_序号单独处理 = 单个_读取参数_格式(value, "|Boolean_序号单独处理:", 格式)
            格式.Len_判断长度 = 单个_读取参数_格式(value, "|Len_判断长度:", 格式)
            格式.Boolean_是否分节 = 单个_读取参数_格式(value, "|Boolean_是否分节:", 格式) 'XML读取参数
            格式.Boolean_段落包含域时处理格式 = 单个_读取参数_格式(value, "|Boolean_段落包含域时处理格式:", 格式)
            格式.Boolean_与样式关联 = 单个_读取参数_格式(value, "|Boolean_与样式关联:", 格式)
            格式.Str_特征字符串 = 单个_读取参数_格式(value, "|Str_特征字符串:", 格式) 'XML读取参数
            格式.Str_Font_西文字体 = 单个_读取参数_格式(value, "|Str_Font_西文字体:", 格式)
            格式.Str_Font_序号西文字体 = 单个_读取参数_格式(value, "|Str_Font_序号西文字体:", 格式)

            格式.Boolean_自动修正序号后空格 = 单个_读取参数_格式(value, "|Boolean_自动修正序号后空格:", 格式)
            格式.Boolean_修正序号要求分隔符 = 单个_读取参数_格式(value, "|Boolean_修正序号要求分隔符:", 格式)
            格式.Str_序号后空格 = 单个_读取参数_格式(value, "|Str_序号后空格:", 格式)
            格式.Boolean_序号连续出现时处理格式 = 单个_读取参数_格式(value, "|Boolean_序号连续出现时处理格式:", 格式)
            格式.Boolean_段尾有标点时处理格式 = 单个_读取参数_格式(value, "|Boolean_段尾有标点时处理格式:", 格式)
            格式.Str_段尾标点 = 单个_读取参数_格式(value, "|Str_段尾标点:", 格式)
            格式.Boolean_保留上标 = 单个_读取参数_格式(value, "|Boolean_保留上标:", 格式)
            格式.Boolean_保留下标 = 单个_读取参数_格式(value, "|Boolean_保留下标:", 格式)
            格式.Boolean_保留斜体 = 单个_读取参数_格式(value, "|Boolean_保留斜体:", 格式)
            格式.Boolean_保留下划线 = 单个_读取参数_格式(value, "|Boolean_保留下划线:", 格式)
            格式.Boolean_保留加粗 = 单个_读取参数_格式(value, "|Boolean_保留加粗:", 格式)
            格式.Boolean_保留删除线 = 单个_读取参数_格式(value, "|Boolean_保留删除线:", 格式)
            格式.Sng_段落小于等于设定字号值 = 单个_读取参数_格式(value, "|Sng_段落小于等于设定字号值:", 格式)
            格式.Sng_段落大于等于设定字号值 = 单个_读取参数_格式(value, "|Sng_段落大于等于设定字号值:", 格式)

            ' tempS中文字体 and tempS序号中文字体 keep the raw font strings so they can be edited and parsed
            ' again if the requested family is not the one the converter produced.
            Dim tempS中文字体 As String, tempS字体Name As String, tempS序号中文字体 As String
            tempS中文字体 = 单个_读取参数_格式(value, "|Font_中文字体:", 格式)
            tempS序号中文字体 = 单个_读取参数_格式(value, "|Font_序号中文字体:", 格式)
            格式.Font_中文字体 = converter.ConvertFromString(tempS中文字体)
            格式.Font_序号中文字体 = converter.ConvertFromString(tempS序号中文字体)

            ' Takes the text before the first comma, which is the requested family name. If the
            ' string has no comma, InStr returns 0 and Mid receives a length of -1, which raises
            ' an error that the Catch below reports.
            tempS字体Name = Mid(tempS中文字体, 1, InStr(tempS中文字体, ",") - 1)


            ' A System.Drawing.Font whose family is not installed reports a substitute family in
            ' Name, so a mismatch means the requested font is missing. Example: "仿宋_GB2312, 16pt"
            ' is first tried again as "仿宋, 16pt". A name outside the four listed ones is replaced
            ' by 宋体. The second conversion is not compared again.
            If String.Compare(tempS字体Name, 格式.Font_中文字体.Name) <> 0 Then
                Select Case tempS字体Name
                    Case "仿宋_GB2312"
                        tempS中文字体 = tempS中文字体.Replace("仿宋_GB2312", "仿宋")
                    Case "楷体_GB2312"
                        tempS中文字体 = tempS中文字体.Replace("楷体_GB2312", "楷体")
                    Case "仿宋"
                        tempS中文字体 = tempS中文字体.Replace("仿宋", "仿宋_GB2312")
                    Case "楷体"
                        tempS中文字体 = tempS中文字体.Replace("楷体", "楷体_GB2312")
                    Case Else
                        ' Replace changes every occurrence of the family name in the whole string,
                        ' not only the part before the comma.
                        tempS中文字体 = tempS中文字体.Replace(tempS字体Name, "宋体")
                End Select
                格式.Font_中文字体 = converter.ConvertFromString(tempS中文字体)
                格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
            Else
                格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
            End If

            ' Applies the same check and swap to the numbering font. Its Word font, however, takes
            ' the colour C_章与节.颜色_特殊标识 rather than the style's own Color_颜色.
            tempS字体Name = Mid(tempS序号中文字体, 1, InStr(tempS序号中文字体, ",") - 1)
            If String.Compare(tempS字体Name, 格式.Font_序号中文字体.Name) <> 0 Then
                Select Case tempS字体Name
                    Case "仿宋_GB2312"
                        tempS序号中文字体 = tempS序号中文字体.Replace("仿宋_GB2312", "仿宋")
                    Case "楷体_GB2312"
                        tempS序号中文字体 = tempS序号中文字体.Replace("楷体_GB2312", "楷体")
                    Case "仿宋"
                        tempS序号中文字体 = tempS序号中文字体.Replace("仿宋", "仿宋_GB2312")
                    Case "楷体"
                        tempS序号中文字体 = tempS序号中文字体.Replace("楷体", "楷体_GB2312")
                    Case Else
                        tempS序号中文字体 = tempS序号中文字体.Replace(tempS字体Name, "宋体")
                End Select
                格式.Font_序号中文字体 = converter.ConvertFromString(tempS序号中文字体)
                格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, C_章与节.颜色_特殊标识, 格式.Str_Font_序号西文字体, 格式)
            Else
                格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, C_章与节.颜色_特殊标识, 格式.Str_Font_序号西文字体, 格式)
            End If

            ' Collects the paragraph settings in a separate object, which is assigned to
            ' 格式.Word_Paragraphs only after every property below has been set.
            Dim tempPara As New ParagraphFormat
            With tempPara
                ' Maps the stored text label to a Word alignment constant. Text that matches no
                ' case leaves Alignment at whatever value the new object already had.
                Select Case 单个_读取参数_格式(value, "|对齐方式:", 格式)
                    Case "左对齐"
                        .Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                    Case "居中"
                        .Alignment = WdParagraphAlignment.wdAlignParagraphCenter
                    Case "右对齐"
                        .Alignment = WdParagraphAlignment.wdAlignParagraphRight
                    Case "两端对齐"
                        .Alignment = WdParagraphAlignment.wdAlignParagraphJustify
                    Case "分散对齐"
                        .Alignment = WdParagraphAlignment.wdAlignParagraphDistribute
                    Case "不处理对齐"
                        .Alignment = 9999999
                End Select

                ' Labels 第1级 to 第9级 map to outline levels 1 to 9, and 正文文本 maps to body text. Any
                ' other text leaves OutlineLevel unchanged.
                Select Case 单个_读取参数_格式(value, "|大纲级别:", 格式)
                    Case "第1级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel1
                    Case "第2级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel2
                    Case "第3级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel3
                    Case "第4级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel4
                    Case "第5级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel5
                    Case "第6级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel6
                    Case "第7级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel7
                    Case "第8级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel8
                    Case "第9级"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevel9
                    Case "正文文本"
                        .OutlineLevel = WdOutlineLevel.wdOutlineLevelBodyText
                End Select

                ' Indents are read from two sets of keys: the character-unit values here and the
                ' point values just below. All are written in this order.
                .CharacterUnitLeftIndent = 单个_读取参数_格式(value, "|字符左缩进:", 格式)
                .CharacterUnitRightIndent = 单个_读取参数_格式(value, "|字符右缩进:", 格式)
                .CharacterUnitFirstLineIndent = 单个_读取参数_格式(value, "|字符首行缩进:", 格式)
                .LeftIndent = 单个_读取参数_格式(value, "|左缩进磅:", 格式)

                .RightIndent = 单个_读取参数_格式(value, "|右缩进磅:", 格式)
                .FirstLineIndent = 单个_读取参数_格式(value, "|首行缩进磅:", 格式)

                .SpaceBefore = 单个_读取参数_格式(value, "|段前间距磅:", 格式)
                ' Automatic spacing is turned off after the point value is set, so the stored
                ' SpaceBefore is the one in effect. The same applies to SpaceAfter below.
                .SpaceBeforeAuto = 0 '不处理
                .SpaceAfter = 单个_读取参数_格式(value, "|段后间距磅:", 格式)
                .SpaceAfterAuto = 0 '不处理

                ' The rule is set to multiple before the line-unit spacing is written. It is then
                ' overwritten by the stored rule, so the final rule is always the stored one.
                .LineSpacingRule = WdLineSpacing.wdLineSpaceMultiple
                .LineUnitBefore = 单个_读取参数_格式(value, "|段前间距:", 格式)

                .LineUnitAfter = 单个_读取参数_格式(value, "|段后间距:", 格式)
                .LineSpacingRule = 单个_读取参数_格式(value, "|行距规则:", 格式)

                ' For the at-least and exactly rules, the stored 行距 is already in points and is
                ' used as is.
                If .LineSpacingRule = WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then
                    .LineSpacing = 单个_读取参数_格式(value, "|行距:", 格式)
                Else
                    ' For the other rules, the stored value counts lines. Word gives LineSpacing
                    ' in points, with 12 points per single line, so a stored 1.5 becomes 18.
                    .LineSpacing = CSng(单个_读取参数_格式(value, "|行距:", 格式)) * 12
                End If

                ' The flags from here on are assigned straight from the stored text, relying on
                ' implicit conversion to each property's type. Text that cannot be converted
                ' raises an error caught below, and the fields after it are not set.
                .AutoAdjustRightIndent = 单个_读取参数_格式(value, "|自动调整右缩进:", 格式)

                .DisableLineHeightGrid = 单个_读取参数_格式(value, "|不对齐文档网格:", 格式)
                .WidowControl = 单个_读取参数_格式(value, "|孤行控制:", 格式)
                .KeepWithNext = 单个_读取参数_格式(value, "|与下段同页:", 格式)
                .KeepTogether = 单个_读取参数_格式(value, "|段中不分页:", 格式)

                .PageBreakBefore = 单个_读取参数_格式(value, "|段前分页:", 格式)
                .NoLineNumber = 单个_读取参数_格式(value, "|取消行号:", 格式)
                .Hyphenation = 单个_读取参数_格式(value, "|取消断字:", 格式)

                .FarEastLineBreakControl = 单个_读取参数_格式(value, "|按中文习惯控制首尾字符:", 格式)
                .WordWrap = 单个_读取参数_格式(value, "|允许西文在单词中间换行:", 格式)
                .HangingPunctuation = 单个_读取参数_格式(value, "|允许标点将溢出边界:", 格式)
                .HalfWidthPunctuationOnTopOfLine = 单个_读取参数_格式(value, "|允许行首标点压缩:", 格式)

                .AddSpaceBetweenFarEastAndAlpha = 单个_读取参数_格式(value, "|自动调整中文与西文的间距:", 格式)
                .AddSpaceBetweenFarEastAndDigit = 单个_读取参数_格式(value, "|自动调整中文与数字的间距:", 格式)
                ' Maps the baseline label to a Word constant. Note that 居中 appears here as well as
                ' in the alignment list, because each Select reads its own key. Text matching no
                ' case leaves BaseLineAlignment unchanged.
                Select Case 单个_读取参数_格式(value, "|文本对齐方式:", 格式)
                    Case "自动"
                        .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignAuto
                    Case "顶端对齐"
                        .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignTop
                    Case "居中"
                        .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignCenter
                    Case "基线对齐"
                        .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignBaseline
                    Case "底端对齐"
                        .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignFarEast50
                End Select
            End With
            格式.Word_Paragraphs = tempPara
        Catch ex As Exception
            ' The box shows the exception text followed by the style's Name, which identifies the
            ' style whose read failed.
            MsgBox(ex.Message & vbLf & 格式.Name, MsgBoxStyle.SystemModal, Nothing)
        End Try
        ' Reached on success and after a caught exception alike, so callers always get 格式 back,
        ' possibly only partly filled.
        Return 格式
    End Function
End Class
