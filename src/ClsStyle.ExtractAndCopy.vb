Imports Microsoft.Office.Interop.Word
Imports System.ComponentModel

Partial Public Class ClsStyle

#Region "提取样式"
    ''' <summary>
    ''' Works only on the main text story (wdMainTextStory); headers, footers, footnotes and
    ''' text boxes are rejected with a message before anything on the form changes. Font values are
    ''' read from the Selection itself, while paragraph, spacing and tab values are read from the
    ''' range chosen below.
    ''' </summary>
    Private Sub 文中提取_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文中提取Button.Click
        Try
            If WFS.oWORD.Selection.StoryType <> WdStoryType.wdMainTextStory Then
                MsgBox("选择的位置必须在正文中！", vbOKOnly + vbSystemModal)
                Exit Sub
            End If
            Dim 选择区 As Microsoft.Office.Interop.Word.Range = WFS.oWORD.Selection.Range
            Dim 选择 As Microsoft.Office.Interop.Word.Selection = WFS.oWORD.Selection
            ' A caret or a single selected character gives too little to read paragraph settings
            ' from, so the whole first paragraph of the selection is used instead.
            If 选择区.Characters.Count < 2 Then
                选择区 = 选择.Paragraphs.Item(1).Range
            End If
            ''下面为字体设定！
            Dim SourceConverter As TypeConverter = TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
            ' Builds a string in the form that FontConverter.ConvertFromString accepts, for
            ' example "宋体, 12pt, style=Bold, Underline".
            Dim 字体字符串 As String
            ' The GB2312 variants of FangSong and KaiTi are replaced by their base family names.
            ' Any other name passes through unchanged.
            Select Case 选择.Font.Name
                Case "仿宋_GB2312"
                    字体字符串 = "仿宋"
                Case "楷体_GB2312"
                    字体字符串 = "楷体"
                Case Else
                    字体字符串 = 选择.Font.Name
            End Select
            ' Sizes that lie close to a standard Chinese size are snapped to it, so 13.75 becomes
            ' "14pt" and 15.5 becomes "16pt". Any other size is written as it stands, so 10.5
            ' gives "10.5pt".
            Select Case 选择.Font.Size
                Case 7, 7.25, 7.75
                    字体字符串 = 字体字符串 & ", 7.5pt"
                Case 8.75, 9.25, 9.5
                    字体字符串 = 字体字符串 & ", 9pt"
                Case 12.25, 12.5
                    字体字符串 = 字体字符串 & ", 12pt"
                Case 13.5, 13.75, 14.25
                    字体字符串 = 字体字符串 & ", 14pt"
                Case 14.5, 14.75, 15.25
                    字体字符串 = 字体字符串 & ", 15pt"
                Case 15.5, 15.75
                    字体字符串 = 字体字符串 & ", 16pt"
                Case 17.25, 17.5, 17.75
                    字体字符串 = 字体字符串 & ", 18pt"
                Case 21.25, 21.5, 21.75
                    字体字符串 = 字体字符串 & ", 22pt"
                Case Else
                    字体字符串 = 字体字符串 & ", " & 选择.Font.Size & "pt"
            End Select
            ' Only the first style flag may carry the "style=" prefix, and later flags are
            ' appended after a comma. Italic alone gives ", style=Italic", while bold plus italic
            ' gives ", style=Bold, Italic".
            If 选择.Font.Bold Then 字体字符串 = 字体字符串 & ", style=Bold"
            If InStr(字体字符串, "style=") > 0 Then
                If 选择.Font.Italic Then 字体字符串 = 字体字符串 & ", Italic"
            Else
                If 选择.Font.Italic Then 字体字符串 = 字体字符串 & ", style=Italic"
            End If
            ' Any non-zero underline type counts as underlined, whatever its line style.
            If InStr(字体字符串, "style=") > 0 Then
                If 选择.Font.Underline Then 字体字符串 = 字体字符串 & ", Underline"
            Else
                If 选择.Font.Underline Then 字体字符串 = 字体字符串 & ", style=Underline"
            End If
            Me.中文字体FontPicker.Value = CType(SourceConverter.ConvertFromString(字体字符串), System.Drawing.Font)
            ' The Western (ASCII) font name goes to its own box, separate from the Chinese font
            ' held in the picker.
            Me.西文字体ComboBox.Text = 选择.Font.NameAscii
            ''下面为段落格式设定
            Dim 段落格式 As Microsoft.Office.Interop.Word.ParagraphFormat = 选择区.ParagraphFormat.Duplicate
            ''对齐方式
            Select Case 段落格式.Alignment
                Case WdParagraphAlignment.wdAlignParagraphLeft
                    Me.对齐方式ComboBox.Text = "左对齐"
                Case WdParagraphAlignment.wdAlignParagraphCenter
                    Me.对齐方式ComboBox.Text = "居中"
                Case WdParagraphAlignment.wdAlignParagraphRight
                    Me.对齐方式ComboBox.Text = "右对齐"
                Case WdParagraphAlignment.wdAlignParagraphJustify
                    Me.对齐方式ComboBox.Text = "两端对齐"
                Case WdParagraphAlignment.wdAlignParagraphDistribute
                    Me.对齐方式ComboBox.Text = "分散对齐"
                Case Else
                    Me.对齐方式ComboBox.Text = "不处理对齐"
            End Select
            ''大纲级别
            Select Case 段落格式.OutlineLevel
                Case WdOutlineLevel.wdOutlineLevel1
                    Me.大纲级别ComboBox.Text = "第1级"
                Case WdOutlineLevel.wdOutlineLevel2
                    Me.大纲级别ComboBox.Text = "第2级"
                Case WdOutlineLevel.wdOutlineLevel3
                    Me.大纲级别ComboBox.Text = "第3级"
                Case WdOutlineLevel.wdOutlineLevel4
                    Me.大纲级别ComboBox.Text = "第4级"
                Case WdOutlineLevel.wdOutlineLevel5
                    Me.大纲级别ComboBox.Text = "第5级"
                Case WdOutlineLevel.wdOutlineLevel6
                    Me.大纲级别ComboBox.Text = "第6级"
                Case WdOutlineLevel.wdOutlineLevel7
                    Me.大纲级别ComboBox.Text = "第7级"
                Case WdOutlineLevel.wdOutlineLevel8
                    Me.大纲级别ComboBox.Text = "第8级"
                Case WdOutlineLevel.wdOutlineLevel9
                    Me.大纲级别ComboBox.Text = "第9级"
                Case WdOutlineLevel.wdOutlineLevelBodyText
                    Me.大纲级别ComboBox.Text = "正文文本"
            End Select
            ''段落缩进（左、右、特殊格式）
            '-----------默认值为0---------------
            Me.左缩进NumericUpDown.Value = 0
            Me.右缩进NumericUpDown.Value = 0
            Me.特殊格式NumericUpDown.Value = 0
            Me.段前距NumericUpDown.Value = 0
            Me.特殊格式ComboBox.Text = "无缩进"
            Me.段后距NumericUpDown.Value = 0
            '------------------------------------
            If 段落格式.CharacterUnitLeftIndent <> 0 Then
                ' Character units take priority over absolute indents. For example, a 2-character
                ' left indent shows as 2 with "左(字符)", and only otherwise are points converted to
                ' centimetres.
                Me.左缩进NumericUpDown.Value = 段落格式.CharacterUnitLeftIndent
                Me.左缩进ComboBox.Text = "左(字符)"
            ElseIf 段落格式.LeftIndent <> 0 Then
                Me.左缩进NumericUpDown.Value = WFS.oWORD.PointsToCentimeters(段落格式.LeftIndent)
                Me.左缩进ComboBox.Text = "左(厘米)"
            End If
            If 段落格式.CharacterUnitRightIndent <> 0 Then
                Me.右缩进NumericUpDown.Value = 段落格式.CharacterUnitRightIndent
                Me.右缩进ComboBox.Text = "右(字符)"
            ElseIf 段落格式.RightIndent <> 0 Then
                Me.右缩进NumericUpDown.Value = WFS.oWORD.PointsToCentimeters(段落格式.RightIndent)
                Me.右缩进ComboBox.Text = "右(厘米)"
            End If
            If 段落格式.CharacterUnitFirstLineIndent <> 0 Then
                ' The form field holds the signed first-line indent. A positive value is shown as
                ' a first-line indent, and a negative value as a hanging indent with its sign
                ' removed, so -2 characters shows as "悬挂缩进" with the value 2.
                Me.特殊格式度量值 = CType(段落格式.CharacterUnitFirstLineIndent, System.Decimal)
                Me.特殊格式缩进单位ComboBox.Text = "缩进(字符)"
                If 段落格式.CharacterUnitFirstLineIndent > 0 Then
                    Me.特殊格式ComboBox.Text = "首行缩进"
                    Me.特殊格式NumericUpDown.Value = Me.特殊格式度量值
                ElseIf 段落格式.CharacterUnitFirstLineIndent < 0 Then
                    Me.特殊格式ComboBox.Text = "悬挂缩进"
                    Me.特殊格式NumericUpDown.Value = -Me.特殊格式度量值
                Else
                    Me.特殊格式ComboBox.Text = "无缩进"
                    Me.特殊格式NumericUpDown.Value = 0
                End If
            ElseIf 段落格式.FirstLineIndent <> 0 Then
                ' In the point-based branch the value is converted to centimetres before the sign
                ' test. For example, -28.35 pt becomes about -1 cm and shows as a 1 cm hanging
                ' indent.
                Me.特殊格式度量值 = CType(WFS.oWORD.PointsToCentimeters(段落格式.FirstLineIndent), System.Decimal)
                Me.特殊格式缩进单位ComboBox.Text = "缩进(厘米)"
                If 段落格式.FirstLineIndent > 0 Then
                    Me.特殊格式ComboBox.Text = "首行缩进"
                    Me.特殊格式NumericUpDown.Value = Me.特殊格式度量值
                ElseIf 段落格式.FirstLineIndent < 0 Then
                    Me.特殊格式ComboBox.Text = "悬挂缩进"
                    Me.特殊格式NumericUpDown.Value = -Me.特殊格式度量值
                Else
                    Me.特殊格式ComboBox.Text = "无缩进"
                    Me.特殊格式NumericUpDown.Value = 0
                End If
            End If
            ''段落间距（是否有自动，段前间距，段后间距）以及行距
            ''段前距设定
            If 段落格式.SpaceBeforeAuto = True Then
                Me.段前距ComboBox.Text = "段前自动"
            Else
                If 段落格式.LineUnitBefore <> 0 Then
                    Me.段前距NumericUpDown.Value = CType(段落格式.LineUnitBefore, System.Decimal)
                    Me.段前距ComboBox.Text = "段前(行)"
                    段落格式.SpaceBefore = 0
                ElseIf 段落格式.SpaceBefore <> 0 Then
                    Me.段前距NumericUpDown.Value = CType(段落格式.SpaceBefore, System.Decimal)
                    Me.段前距ComboBox.Text = "段前(磅)"
                    段落格式.LineUnitBefore = 0
                End If
                段落格式.SpaceBeforeAuto = 0
            End If
            ''段后距设定
            If 段落格式.SpaceAfterAuto = True Then
                Me.段后距ComboBox.Text = "段后自动"
            Else
                If 段落格式.LineUnitAfter <> 0 Then
                    Me.段后距NumericUpDown.Value = CType(段落格式.LineUnitAfter, System.Decimal)
                    Me.段后距ComboBox.Text = "段后(行)"
                    段落格式.SpaceAfter = 0
                ElseIf 段落格式.SpaceAfter <> 0 Then
                    Me.段后距NumericUpDown.Value = CType(段落格式.SpaceAfter, System.Decimal)
                    Me.段后距ComboBox.Text = "段后(磅)"
                    段落格式.LineUnitAfter = 0
                End If
                段落格式.SpaceAfterAuto = 0
            End If
            ' For exact and at-least spacing, LineSpacing is already in points. For the
            ' multiple-line rules Word counts 12 points as one line, so 18 gives 1.5 and 24 gives
            ' 2.
            Select Case 段落格式.LineSpacingRule
                Case WdLineSpacing.wdLineSpaceExactly
                    Me.行距ComboBox.Text = "固定值"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing, System.Decimal)
                Case WdLineSpacing.wdLineSpaceAtLeast
                    Me.行距ComboBox.Text = "最小值"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing, System.Decimal)
                Case WdLineSpacing.wdLineSpaceSingle
                    Me.行距ComboBox.Text = "单倍行距"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing / 12, System.Decimal)
                Case WdLineSpacing.wdLineSpace1pt5
                    Me.行距ComboBox.Text = "1.5倍行距"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing / 12, System.Decimal)
                Case WdLineSpacing.wdLineSpaceDouble
                    Me.行距ComboBox.Text = "2倍行距"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing / 12, System.Decimal)
                Case WdLineSpacing.wdLineSpaceMultiple
                    Me.行距ComboBox.Text = "多倍行距"
                    Me.行距NumericUpDown.Value = CType(段落格式.LineSpacing / 12, System.Decimal)
            End Select
            ''段落中其他设置
            '        段落"复选框的设定
            Me.自动调整右缩进CheckBox.Checked = 段落格式.AutoAdjustRightIndent
            ' DisableLineHeightGrid is inverted, so that the box means "snap to grid".
            Me.对齐网格CheckBox.Checked = Not CBool(段落格式.DisableLineHeightGrid)
            Me.孤行控制CheckBox.Checked = 段落格式.WidowControl
            ' Outline levels 1 and 2 and the listed table and caption formats always get
            ' keep-with-next ticked, whatever the document says. Or does not short-circuit, so
            ' Public_当前使用的格式 must be set even when the level test alone would decide.
            If 段落格式.OutlineLevel <= 2 Or WFS.Public_当前使用的格式.Name = "中文_表标题" Or WFS.Public_当前使用的格式.Name = "表格_首行" _
            Or WFS.Public_当前使用的格式.Name = "英文_Tab" Or WFS.Public_当前使用的格式.Name = "表格_副标题栏2" _
            Or WFS.Public_当前使用的格式.Name = "表格_副标题栏1" Or WFS.Public_当前使用的格式.Name = "表格_单位" Then
                '直接选定与下段同页
                Me.与下段同页CheckBox.Checked = True
            Else
                Me.与下段同页CheckBox.Checked = 段落格式.KeepWithNext
            End If
            Me.段中不分页CheckBox.Checked = 段落格式.KeepTogether
            Me.段前分页CheckBox.Checked = 段落格式.PageBreakBefore
            Me.取消行号CheckBox.Checked = 段落格式.NoLineNumber

            Me.取消断字CheckBox.Checked = Not CBool(段落格式.Hyphenation)

            Me.按中文习惯控制首尾字符CheckBox.Checked = 段落格式.FarEastLineBreakControl
            ' WordWrap is inverted, so that the box means "allow breaking inside Western words".
            Me.允许西文在单词中间换行CheckBox.Checked = Not CBool(段落格式.WordWrap)
            Me.允许标点溢出边界CheckBox.Checked = 段落格式.HangingPunctuation
            Me.允许行首标点压缩CheckBox.Checked = 段落格式.HalfWidthPunctuationOnTopOfLine
            Me.自动调整中文与西文间距CheckBox.Checked = 段落格式.AddSpaceBetweenFarEastAndAlpha
            Me.自动调整中文与数字间距CheckBox.Checked = 段落格式.AddSpaceBetweenFarEastAndDigit
            '        文本对齐方式ComboBox下拉项中的内容，有自动、顶端对齐、居中、基线对齐、底端对齐
            Select Case 段落格式.BaseLineAlignment
                Case WdBaselineAlignment.wdBaselineAlignAuto
                    Me.文本对齐方式ComboBox.Text = "自动"
                Case WdBaselineAlignment.wdBaselineAlignTop
                    Me.文本对齐方式ComboBox.Text = "顶端对齐"
                Case WdBaselineAlignment.wdBaselineAlignCenter
                    Me.文本对齐方式ComboBox.Text = "居中"
                Case WdBaselineAlignment.wdBaselineAlignBaseline
                    Me.文本对齐方式ComboBox.Text = "基线对齐"
                Case WdBaselineAlignment.wdBaselineAlignFarEast50
                    Me.文本对齐方式ComboBox.Text = "底端对齐"
            End Select
            ''下面开始提取制表位信息
            If 段落格式.TabStops.Count > 0 Then
                Dim sAlign As String = "制表位左对齐"
                Dim sText As String = String.Empty
                For Each Tab As Microsoft.Office.Interop.Word.TabStop In 段落格式.TabStops
                    If Tab.CustomTab Then
                        Select Case Tab.Alignment
                            Case WdTabAlignment.wdAlignTabLeft
                                sAlign = "制表位左对齐"
                            Case WdTabAlignment.wdAlignTabCenter
                                sAlign = "制表位居中"
                            Case WdTabAlignment.wdAlignTabDecimal
                                sAlign = "制表位小数点对齐"
                            Case WdTabAlignment.wdAlignTabList
                                sAlign = "制表位竖线对齐"
                            Case WdTabAlignment.wdAlignTabBar
                                sAlign = "制表位竖线对齐"
                            Case WdTabAlignment.wdAlignTabRight
                                sAlign = "制表位右对齐"
                            Case Else
                                sAlign = "制表位左对齐"
                        End Select
                        ' Each position is converted from points to centimetres and rounded to two
                        ' decimals. For example, 80 pt is about 2.8222 cm, which gives
                        ' CInt(282.22) = 282, then 2.82. CInt rounds exact halves to the even
                        ' number.
                        sText = sText & "," & CInt(段落格式.Application.PointsToCentimeters(Tab.Position) * 100) / 100

                    End If
                Next Tab
                ' Every entry starts with a comma, so a length above 1 means at least one custom
                ' tab was found. Mid then drops the leading comma. With no custom tabs both boxes
                ' keep their earlier text.
                If sText.Length > 1 Then
                    sText = Mid(sText, 2)
                    Me.段落制表位位置ComboBox.Text = sText
                    Me.段落制表位对齐ComboBox.Text = sAlign
                End If
            End If
            段落格式 = Nothing
            选择 = Nothing
        Catch ex As Exception
            ' Any COM or conversion failure ends the extraction at that point. Values already
            ' written to the form stay, and the user is told to finish the settings by hand.
            MsgBox("提取选定位置的格式发生错误(可能文档已经关闭或者打开了对话框)，请直接在界面上手工设置！" & _
                   ex.Message, vbOKOnly + vbSystemModal)
        End Try
    End Sub
#End Region

#Region "复制样式"

    ''' <summary>
    ''' Imports the Word style named in 选定样式ComboBox into the current format, as the 从自定义N导入
    ''' handlers do: the style's font and paragraph format replace the format's own, while Name,
    ''' Str_特征字符串 and Style_Index stay. The dialog is then filled again through 设置加载界面.
    ''' </summary>
    Private Sub 从样式导入Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 从样式导入Button.Click
        Dim 样式 As Style = WFS.oWORD.ActiveDocument.Styles(选定样式ComboBox.Text)
        Dim 字形 As FontStyle = FontStyle.Regular
        If 样式.Font.Bold Then 字形 = 字形 Or FontStyle.Bold
        If 样式.Font.Italic Then 字形 = 字形 Or FontStyle.Italic
        If 样式.Font.Underline Then 字形 = 字形 Or FontStyle.Underline
        If 样式.Font.StrikeThrough Then 字形 = 字形 Or FontStyle.Strikeout
        With WFS
            .Public_当前使用的格式.Word_Font = 样式.Font
            .Public_当前使用的格式.Word_Paragraphs = 样式.ParagraphFormat
            .Public_当前使用的格式.Font_中文字体 = New System.Drawing.Font(样式.Font.NameFarEast, 样式.Font.Size, 字形)
            .Public_当前使用的格式.Str_Font_西文字体 = 样式.Font.NameAscii
            If 样式.Font.Color = WdColor.wdColorAutomatic Then
                .Public_当前使用的格式.Color_颜色 = Color.Black
            Else
                .Public_当前使用的格式.Color_颜色 = ColorTranslator.FromWin32(样式.Font.Color)
            End If
        End With
        设置加载界面()
    End Sub

    ''' <summary>
    ''' Copies the format shown in the dialog to the Word style named in 选定样式ComboBox: its Font and
    ''' ParagraphFormat are built from the controls as OK builds them.
    ''' </summary>
    Private Sub 复制到样式Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 复制到样式Button.Click
        Dim 样式 As Style = WFS.oWORD.ActiveDocument.Styles(选定样式ComboBox.Text)
        样式.Font = 保存界面字体格式(中文字体FontPicker.Value, 西文字体ComboBox.Text, 颜色ColorPicker.Color, WFS.Public_当前使用的格式)
        样式.ParagraphFormat = 保存界面段落格式()
    End Sub

    ''' <summary>
    ''' Each time the copy tab is entered, the custom 13–15 and body-text buttons are redrawn in
    ''' their stored font and colour. Item 0 of the style list is then replaced with the current
    ''' format, shown as "正文" or as "Wd_" plus its name, so the list must already hold at least one
    ''' item.
    ''' </summary>
    Private Sub 复制TabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 复制转移TabPage.Enter
        自定义13Button.Font = WFS.自定义13.Font_中文字体
        自定义13Button.ForeColor = WFS.自定义13.Color_颜色
        自定义14Button.Font = WFS.自定义14.Font_中文字体
        自定义14Button.ForeColor = WFS.自定义14.Color_颜色
        自定义15Button.Font = WFS.自定义15.Font_中文字体
        自定义15Button.ForeColor = WFS.自定义15.Color_颜色
        正文文本Button.Font = WFS.正文处理.Font_中文字体
        正文文本Button.ForeColor = WFS.正文处理.Color_颜色
        If WFS.Public_当前使用的格式.Style_Index = E_StyleIndex.正文处理 Then
            选定样式ComboBox.Items.Item(0) = "正文"
            选定样式ComboBox.Text = "正文"
        Else
            选定样式ComboBox.Items.Item(0) = "Wd_" & WFS.Public_当前使用的格式.Name
            选定样式ComboBox.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "【处理对象】"

    ''' <summary>
    ''' One handler serves all four radio buttons. Set, body and ignore map to checked, unchecked
    ''' and indeterminate. Checking 模糊处理 matches none of these, so the checkbox keeps its previous
    ''' state.
    ''' </summary>
    Private Sub 设定格式RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设定格式RadioButton.CheckedChanged, 正文处理RadioButton.CheckedChanged, 忽略处理RadioButton.CheckedChanged, 模糊处理RadioButton.CheckedChanged
        If Me.设定格式RadioButton.Checked Then Me.处理状态CheckBox.CheckState = CheckState.Checked
        If Me.正文处理RadioButton.Checked Then Me.处理状态CheckBox.CheckState = CheckState.Unchecked
        If Me.忽略处理RadioButton.Checked Then Me.处理状态CheckBox.CheckState = CheckState.Indeterminate
    End Sub

#End Region

#Region "提取格式中的背景色与前景色"

    Private Sub 段落为选择题类型CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 段落为选择题类型CheckBox.CheckedChanged
        ' The option group can be edited only while the paragraph is marked as a multiple-choice
        ' type.
        Me.选择题选项GroupBox.Enabled = 段落为选择题类型CheckBox.Checked
    End Sub

    Private Sub 选择题强制为一行排列CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择题强制为一行排列CheckBox.CheckedChanged
        ' The three layout boxes act as a choice of at most one. Unchecking the others fires their
        ' handlers, but those act only on True, so there is no loop. All three may end up
        ' unchecked.
        If Me.选择题强制为一行排列CheckBox.Checked = True Then
            Me.选择题强制为一列排列CheckBox.Checked = False
            Me.选择题按长度自动排列CheckBox.Checked = False
        End If
    End Sub

    Private Sub 选择题强制为一列排列CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择题强制为一列排列CheckBox.CheckedChanged
        If Me.选择题强制为一列排列CheckBox.Checked = True Then
            Me.选择题强制为一行排列CheckBox.Checked = False
            Me.选择题按长度自动排列CheckBox.Checked = False
        End If
    End Sub

    Private Sub 选择题按长度自动排列CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择题按长度自动排列CheckBox.CheckedChanged
        If Me.选择题按长度自动排列CheckBox.Checked = True Then
            Me.选择题强制为一行排列CheckBox.Checked = False
            Me.选择题强制为一列排列CheckBox.Checked = False
        End If
    End Sub

    Private Sub 字体颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 字体颜色ToolStripMenuItem.Click
        ' 1 selects the font colour of the first selected character.
        Me.颜色ColorPicker.Color = 子函数_提取颜色(1)
    End Sub

    Private Sub 提取突出显示颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 提取突出显示颜色ToolStripMenuItem.Click
        ' 2 selects the highlight index, converted to RGB through Win32Api.ColorIndexToRGB.
        Me.颜色ColorPicker.Color = 子函数_提取颜色(2)
    End Sub

    Private Sub 提取底纹背景色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 提取底纹背景色ToolStripMenuItem.Click
        ' 3 selects the shading background pattern colour.
        Me.颜色ColorPicker.Color = 子函数_提取颜色(3)
    End Sub

    Private Sub 提取底纹前景色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 提取底纹前景色ToolStripMenuItem.Click
        ' 4 selects the shading foreground pattern colour.
        Me.颜色ColorPicker.Color = 子函数_提取颜色(4)
    End Sub

    ''' <summary>
    ''' Only the first character of the selection is sampled. Word's integer colours are read as
    ''' Win32 COLORREF values through ColorTranslator.FromWin32. Color.Empty is returned outside the
    ''' main story, for any code other than 1 to 4, and on any exception.
    ''' </summary>
    Private Function 子函数_提取颜色(ByVal 提取部位 As Integer) As System.Drawing.Color
        Try
            Dim 返回颜色 As System.Drawing.Color = System.Drawing.Color.Empty
            Dim 选择 As Microsoft.Office.Interop.Word.Selection = WFS.oWORD.Selection
            Select Case 选择.StoryType
                Case Microsoft.Office.Interop.Word.WdStoryType.wdMainTextStory
                Case Else
                    MsgBox("选择的位置必须在正文中！", vbOKOnly + vbSystemModal)
                    Return 返回颜色
            End Select

            Select Case 提取部位
                Case 1
                    返回颜色 = System.Drawing.ColorTranslator.FromWin32(选择.Characters.Item(1).Font.Color)
                Case 2
                    返回颜色 = Win32Api.ColorIndexToRGB(选择.Characters.Item(1).HighlightColorIndex)
                Case 3
                    返回颜色 = System.Drawing.ColorTranslator.FromWin32(选择.Characters.Item(1).Shading.BackgroundPatternColor)
                Case 4
                    返回颜色 = System.Drawing.ColorTranslator.FromWin32(选择.Characters.Item(1).Shading.ForegroundPatternColor)
            End Select
            ' A black result is always returned as white.
            If 返回颜色 = System.Drawing.Color.Black Then 返回颜色 = System.Drawing.Color.White
            Return 返回颜色
        Catch ex As Exception
            Return System.Drawing.Color.Empty
        End Try
    End Function

#End Region

#Region "改用自定义13、14、15之后的调整代码"
    Private Sub 自定义13Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自定义13Button.Click
        ' The shared current format is swapped for custom 13 while the nested dialog runs and is
        ' restored afterwards. The restore comes after the button update, because the edited font
        ' and colour are read from Public_当前使用的格式, not from WFS.自定义13.
        Dim 原格式 As Struct_自定义格式 = WFS.Public_当前使用的格式
        WFS.Public_当前使用的格式 = WFS.自定义13
        Dim F1 As New ClsStyle
        F1.字体和段落格式(WFS, Pub_Path_ConfigDB3)
        ' The button changes only on OK. On any other result it keeps its old look, and the saved
        ' format is still put back.
        If F1.DialogResult = System.Windows.Forms.DialogResult.OK Then
            自定义13Button.Font = WFS.Public_当前使用的格式.Font_中文字体
            自定义13Button.ForeColor = WFS.Public_当前使用的格式.Color_颜色
        End If
        WFS.Public_当前使用的格式 = 原格式
    End Sub

    Private Sub 自定义14Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自定义14Button.Click
        ' Custom 14 follows the same swap, edit and restore sequence as custom 13.
        Dim 原格式 As Struct_自定义格式 = WFS.Public_当前使用的格式
        WFS.Public_当前使用的格式 = WFS.自定义14
        Dim F1 As New ClsStyle
        F1.字体和段落格式(WFS, Pub_Path_ConfigDB3)
        If F1.DialogResult = System.Windows.Forms.DialogResult.OK Then
            自定义14Button.Font = WFS.Public_当前使用的格式.Font_中文字体
            自定义14Button.ForeColor = WFS.Public_当前使用的格式.Color_颜色
        End If
        WFS.Public_当前使用的格式 = 原格式
    End Sub

    Private Sub 自定义15Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自定义15Button.Click
        ' Custom 15 follows the same swap, edit and restore sequence as custom 13.
        Dim 原格式 As Struct_自定义格式 = WFS.Public_当前使用的格式
        WFS.Public_当前使用的格式 = WFS.自定义15
        Dim F1 As New ClsStyle
        F1.字体和段落格式(WFS, Pub_Path_ConfigDB3)
        If F1.DialogResult = System.Windows.Forms.DialogResult.OK Then
            自定义15Button.Font = WFS.Public_当前使用的格式.Font_中文字体
            自定义15Button.ForeColor = WFS.Public_当前使用的格式.Color_颜色
        End If
        WFS.Public_当前使用的格式 = 原格式
    End Sub
    Private Sub 正文文本Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 正文文本Button.Click
        ' The body-text format follows the same sequence, with WFS.正文处理 swapped in.
        Dim 原格式 As Struct_自定义格式 = WFS.Public_当前使用的格式
        WFS.Public_当前使用的格式 = WFS.正文处理
        Dim F1 As New ClsStyle
        F1.字体和段落格式(WFS, Pub_Path_ConfigDB3)
        If F1.DialogResult = System.Windows.Forms.DialogResult.OK Then
            正文文本Button.Font = WFS.Public_当前使用的格式.Font_中文字体
            正文文本Button.ForeColor = WFS.Public_当前使用的格式.Color_颜色
        End If
        WFS.Public_当前使用的格式 = 原格式
    End Sub

    Private Sub 段前距ComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 段前距ComboBox.TextChanged
        ' Automatic spacing has no number, so the amount box is disabled while "段前自动" is chosen.
        If 段前距ComboBox.Text = "段前自动" Then
            段前距NumericUpDown.Enabled = False
        Else
            段前距NumericUpDown.Enabled = True
        End If
    End Sub

    Private Sub 段后距ComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 段后距ComboBox.TextChanged
        ' The amount box is disabled while "段后自动" is chosen, matching the rule for space before.
        If 段后距ComboBox.Text = "段后自动" Then
            段后距NumericUpDown.Enabled = False
        Else
            段后距NumericUpDown.Enabled = True
        End If
    End Sub
#End Region

End Class
