Partial Public Class ClsStyle

    ''' <summary>
    ''' Fills every control of the style dialog from WFS.Public_当前使用的格式, in a fixed order: stored
    ''' flags, font names and separator text first, then the Word paragraph format held in
    ''' Word_Paragraphs, then per-style visibility and overrides chosen by Style_Index, and last the
    ''' Enabled states. The Enabled states must come last because they read checkbox values that the
    ''' style overrides may have just changed. The method only writes to controls and never reads
    ''' them back into the format object.
    ''' </summary>
    Private Sub 设置加载界面()
        ' Any exception thrown while reading the stored settings or the Word paragraph format
        ' jumps straight to the Catch. Controls filled before the failing line keep their new
        ' values, and those after it keep whatever they held before.
        Try
            ' Installed font families feed both Western font combo boxes. Binding with
            ' DisplayMember "Name" lists the family names, and setting Text after the binding
            ' selects the entry whose name matches the stored font name.
            Dim fonts As New Drawing.Text.InstalledFontCollection
            Dim fontFamilies() As Drawing.FontFamily = fonts.Families
            Dim sysFonts() As Drawing.FontFamily = fonts.Families
            System.Windows.Forms.Application.DoEvents() '处理队列中的所有消息。
            ' Inside this With a leading dot refers to WFS, so every value comes from the one
            ' shared current-format object, Public_当前使用的格式. The nested With further down changes
            ' what the dot means.
            With WFS
                设定格式RadioButton.Checked = .Public_当前使用的格式.Boolean_是否处理
                正文处理RadioButton.Checked = Not .Public_当前使用的格式.Boolean_是否处理
                忽略处理RadioButton.Checked = .Public_当前使用的格式.Boolean_忽略处理
                模糊处理RadioButton.Checked = .Public_当前使用的格式.Boolean_模糊处理
                中文字体FontPicker.Value = .Public_当前使用的格式.Font_中文字体
                中文字体FontPicker.ForeColor = .Public_当前使用的格式.Color_颜色
                西文字体ComboBox.DataSource = fontFamilies
                西文字体ComboBox.DisplayMember = "Name"
                西文字体ComboBox.Text = .Public_当前使用的格式.Str_Font_西文字体
                西文字体ComboBox.ForeColor = .Public_当前使用的格式.Color_颜色
                序号中文字体FontPicker.Value = .Public_当前使用的格式.Font_序号中文字体
                序号西文字体ComboBox.DataSource = sysFonts
                序号西文字体ComboBox.DisplayMember = "Name"
                序号西文字体ComboBox.Text = .Public_当前使用的格式.Str_Font_序号西文字体
                颜色ColorPicker.Color = .Public_当前使用的格式.Color_颜色
                判断长度NumericUpDown.Value = .Public_当前使用的格式.Len_判断长度
                段落超过长度时处理格式ComboBox.Text = .Public_当前使用的格式.Style_段落超过长度时处理格式.ToString
                段前前插入分节符号CheckBox.Checked = .Public_当前使用的格式.Boolean_是否分节
                段落包含域时处理格式CheckBox.Checked = .Public_当前使用的格式.Boolean_段落包含域时处理格式
                段落包含域时处理格式ComboBox.Text = .Public_当前使用的格式.Style_段落包含域时处理格式.ToString
                与样式关联CheckBox.Checked = .Public_当前使用的格式.Boolean_与样式关联
                自定义文本框TextBox.Text = .Public_当前使用的格式.Str_特征字符串
                序号部份单独处理_CheckBox.Checked = .Public_当前使用的格式.Boolean_序号单独处理
                自动修正序号后的空格CheckBox.Checked = .Public_当前使用的格式.Boolean_自动修正序号后空格
                至少包含一个分割符号才自动修正序号后的符号CheckBox.Checked = .Public_当前使用的格式.Boolean_修正序号要求分隔符
                序号连续出现时处理格式CheckBox.Checked = .Public_当前使用的格式.Boolean_序号连续出现时处理格式
                序号连续出现时处理格式ComboBox.Text = .Public_当前使用的格式.Style_序号连续出现时处理格式.ToString
                段尾有标点时处理格式CheckBox.Checked = .Public_当前使用的格式.Boolean_段尾有标点时处理格式
                段尾标点TextBox.Text = .Public_当前使用的格式.Str_段尾标点
                段尾有标点时处理格式ComboBox.Text = .Public_当前使用的格式.Style_段尾有标点时处理格式.ToString
                保留上标CheckBox.Checked = .Public_当前使用的格式.Boolean_保留上标
                保留下标CheckBox.Checked = .Public_当前使用的格式.Boolean_保留下标
                保留斜体CheckBox.Checked = .Public_当前使用的格式.Boolean_保留斜体
                保留下划线CheckBox.Checked = .Public_当前使用的格式.Boolean_保留下划线
                保留加粗CheckBox.Checked = .Public_当前使用的格式.Boolean_保留加粗
                保留删除线CheckBox.Checked = .Public_当前使用的格式.Boolean_保留删除线
                首个编号前插入分节符号CheckBox.Checked = .Public_当前使用的格式.Boolean_首个编号分节
                英文标题CheckBox.Checked = .Public_当前使用的格式.Boolean_英文标题
                向下检测1个段落CheckBox.Checked = .Public_当前使用的格式.Boolean_向下检测1个段落
                向上检测1个段落CheckBox.Checked = .Public_当前使用的格式.Boolean_向上检测1个段落
                段落右对齐不处理CheckBox.Checked = .Public_当前使用的格式.Boolean_段落右对齐不处理
                段落居中对齐不处理CheckBox.Checked = .Public_当前使用的格式.Boolean_段落居中对齐不处理
                段落小于等于设定字号不处理CheckBox.Checked = .Public_当前使用的格式.Boolean_段落小于等于设定字号不处理
                段落大于等于设定字号不处理CheckBox.Checked = .Public_当前使用的格式.Boolean_段落大于等于设定字号不处理
                段落小于等于设定字号值NumericUpDown.Value = .Public_当前使用的格式.Sng_段落小于等于设定字号值
                段落大于等于设定字号值NumericUpDown.Value = .Public_当前使用的格式.Sng_段落大于等于设定字号值
                段落包含1至2级大纲不处理CheckBox.Checked = .Public_当前使用的格式.Boolean_段落包含1至2级大纲不处理
                '====================================================
                序号后空格的数量NumericUpDown.Value = Len(.Public_当前使用的格式.Str_序号后空格)
                ' An empty stored separator means no separator at all. The type combo ends on
                ' "不要任何符号", and the count, which was just set from the length to 0, is raised to 1
                ' so the spinner does not show zero.
                If Len(.Public_当前使用的格式.Str_序号后空格) = 0 Then
                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                    序号后空格类型ComboBox.Text = "不要任何符号"
                    序号后空格的数量NumericUpDown.Value = 1
                Else
                    ' Only the first character picks the case. Each known-separator case then
                    ' checks that every character equals that first one. If so, the combo gets the
                    ' named entry in the case's last line, and the count set above already holds
                    ' the repeat count: three copies of the case character give its name with
                    ' count 3.
                    Select Case .Public_当前使用的格式.Str_序号后空格.Chars(0)
                        '高频常用的选择判断，按向量表排序
                        Case Chr(&HA1A1S)
                            ' The scan stops at the first character that differs from the first.
                            ' Only a string made of a single repeated character can be shown as a
                            ' named type with a count.
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                ' The comparison is exact and character by character, so a string
                                ' that mixes two known separators counts as mixed even though each
                                ' part is known.
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    ' Exit Select leaves the whole Select Case, not just the For
                                    ' Each loop. The named-entry assignment after Next is
                                    ' therefore skipped, and the combo keeps the raw stored
                                    ' string.
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "全角空格"
                        ' Same repeat check as the first case, applied to this case's character; a
                        ' uniform string gets the name written after the loop.
                        Case vbTab
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "制表符号"
                        Case Chr(&H20)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "半角空格"
                        ' Full-width and half-width forms of the same mark are separate cases with
                        ' separate names. The choice depends on the exact first character, not on
                        ' its appearance.
                        Case Chr(&HA3AES)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "全角点．"
                        Case Chr(&H2E)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "半角点."
                        Case Chr(&HA3BAS)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "全角冒号："
                        Case Chr(&H3A)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "半角冒号:"
                        ' The last known-separator case follows the same pattern. Cases are tried
                        ' top to bottom, and the inline comment at the top of the Select says they
                        ' are ordered by how often they occur.
                        Case Chr(&HA1A2S)
                            For Each ch In .Public_当前使用的格式.Str_序号后空格
                                If ch <> .Public_当前使用的格式.Str_序号后空格.Chars(0) Then
                                    序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                                    Exit Select
                                End If
                            Next
                            序号后空格类型ComboBox.Text = "顿号、"
                        ' A leading null character is treated like an empty separator and shows
                        ' "不要任何符号". Unlike the empty branch above, the count is not reset, so it
                        ' keeps the full string length.
                        Case vbNullChar
                            序号后空格类型ComboBox.Text = "不要任何符号"
                        ' Any other first character shows the raw stored string as the type. A
                        ' separator outside the known list is still displayed, with its length as
                        ' the count.
                        Case Else
                            序号后空格类型ComboBox.Text = .Public_当前使用的格式.Str_序号后空格
                    End Select
                End If
                示例_Label.Text = .Public_当前使用的格式.Str_特征字符串
                '==============================================
                修改特征字符Label.Text = .Public_当前使用的格式.Str_特征字符串
                ' Inside this nested With a leading dot means the Word paragraph format, not WFS.
                ' That is why the shared object is written out in full as WFS below, for example
                ' WFS.oWORD.PointsToCentimeters.
                With .Public_当前使用的格式.Word_Paragraphs
                    ' Alignment values other than the five listed fall to "不处理对齐", so the combo
                    ' always gets some text here.
                    Select Case .Alignment
                        Case Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                            对齐方式ComboBox.Text = "左对齐"
                        Case Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                            对齐方式ComboBox.Text = "居中"
                        Case Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                            对齐方式ComboBox.Text = "右对齐"
                        Case Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphJustify
                            对齐方式ComboBox.Text = "两端对齐"
                        Case Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphDistribute
                            对齐方式ComboBox.Text = "分散对齐"
                        Case Else
                            对齐方式ComboBox.Text = "不处理对齐"
                    End Select

                    ' Outline levels 1 to 9 and body text map to their labels. There is no Case
                    ' Else, so any other value leaves the combo text unchanged from before this
                    ' method ran.
                    Select Case .OutlineLevel
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel1
                            大纲级别ComboBox.Text = "第1级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel2
                            大纲级别ComboBox.Text = "第2级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel3
                            大纲级别ComboBox.Text = "第3级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel4
                            大纲级别ComboBox.Text = "第4级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel5
                            大纲级别ComboBox.Text = "第5级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel6
                            大纲级别ComboBox.Text = "第6级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel7
                            大纲级别ComboBox.Text = "第7级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel8
                            大纲级别ComboBox.Text = "第8级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel9
                            大纲级别ComboBox.Text = "第9级"
                        Case Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevelBodyText
                            大纲级别ComboBox.Text = "正文文本"
                    End Select
                    '缩进格式
                    左缩进NumericUpDown.Value = 0
                    右缩进NumericUpDown.Value = 0
                    特殊格式NumericUpDown.Value = 0
                    段前距NumericUpDown.Value = 0
                    特殊格式ComboBox.Text = "无缩进"
                    段后距NumericUpDown.Value = 0
                    ' The zero defaults just above stand unless a value qualifies: it must be
                    ' nonzero and below 300, so negative values pass and 300 or more is left out.
                    ' Character units are tried before points. A 2-character left indent shows 2
                    ' with "左(字符)". Failing that, a LeftIndent of 28.35 points goes through
                    ' PointsToCentimeters and shows about 1 with "左(厘米)".
                    If (.CharacterUnitLeftIndent <> 0) And (.CharacterUnitLeftIndent < Const_段落格式上限) Then
                        左缩进NumericUpDown.Value = .CharacterUnitLeftIndent
                        左缩进ComboBox.Text = "左(字符)"
                    ElseIf (.LeftIndent <> 0) And (.LeftIndent < Const_段落格式上限) Then
                        左缩进NumericUpDown.Value = WFS.oWORD.PointsToCentimeters(.LeftIndent)
                        左缩进ComboBox.Text = "左(厘米)"
                    End If

                    ' Same qualification rule for the right indent. When neither the character
                    ' value nor the point value qualifies, the number stays 0 and the unit combo
                    ' keeps its previous text.
                    If (.CharacterUnitRightIndent <> 0) And (.CharacterUnitRightIndent < Const_段落格式上限) Then
                        右缩进NumericUpDown.Value = .CharacterUnitRightIndent
                        右缩进ComboBox.Text = "右(字符)"
                    ElseIf (.RightIndent <> 0) And (.RightIndent < Const_段落格式上限) Then
                        右缩进NumericUpDown.Value = WFS.oWORD.PointsToCentimeters(.RightIndent)
                        右缩进ComboBox.Text = "右(厘米)"
                    End If

                    ' The first-line indent's sign decides the kind of special indent. Positive
                    ' shows "首行缩进" and negative shows "悬挂缩进". 特殊格式度量值 holds the value so the
                    ' hanging case can negate it and display a positive number.
                    If (.CharacterUnitFirstLineIndent <> 0) And (.CharacterUnitFirstLineIndent < Const_段落格式上限) Then
                        特殊格式度量值 = .CharacterUnitFirstLineIndent
                        特殊格式缩进单位ComboBox.Text = "缩进(字符)"
                        ' The combo text carries the direction, so the spinner always receives a
                        ' magnitude, never a negative number.
                        If .CharacterUnitFirstLineIndent > 0 Then
                            特殊格式ComboBox.Text = "首行缩进"
                            特殊格式NumericUpDown.Value = 特殊格式度量值
                        ' Example: CharacterUnitFirstLineIndent of -2 passes the nonzero and
                        ' below-300 test, lands here, and shows "悬挂缩进" with 2 in the spinner.
                        ElseIf .CharacterUnitFirstLineIndent < 0 Then
                            特殊格式ComboBox.Text = "悬挂缩进"
                            特殊格式NumericUpDown.Value = -特殊格式度量值
                        Else
                            特殊格式ComboBox.Text = "无缩进"
                            特殊格式NumericUpDown.Value = 0
                        End If
                    ElseIf (.FirstLineIndent <> 0) And (.FirstLineIndent < Const_段落格式上限) Then
                        特殊格式度量值 = WFS.oWORD.PointsToCentimeters(.FirstLineIndent)
                        特殊格式缩进单位ComboBox.Text = "缩进(厘米)"
                        ' In the point branch the value is converted to centimetres first, and the
                        ' sign test uses the raw point value. A FirstLineIndent of -14.17 points
                        ' becomes about -0.5 cm and is displayed as 悬挂缩进 0.5 with unit "缩进(厘米)".
                        If .FirstLineIndent > 0 Then
                            特殊格式ComboBox.Text = "首行缩进"
                            特殊格式NumericUpDown.Value = 特殊格式度量值
                        ' Negation turns the negative centimetre value into a positive spinner
                        ' value, just as in the character-unit branch.
                        ElseIf .FirstLineIndent < 0 Then
                            特殊格式ComboBox.Text = "悬挂缩进"
                            特殊格式NumericUpDown.Value = -特殊格式度量值
                        Else
                            特殊格式ComboBox.Text = "无缩进"
                            特殊格式NumericUpDown.Value = 0
                        End If
                    End If
                    '段前距
                    If .SpaceBeforeAuto = True Then
                        段前距ComboBox.Text = "段前自动"
                    ElseIf (.LineUnitBefore <> 0) And (.LineUnitBefore < Const_段落格式上限) Then
                        段前距NumericUpDown.Value = .LineUnitBefore
                        段前距ComboBox.Text = "段前(行)"
                    ElseIf (.SpaceBefore <> 0) And (.SpaceBefore < Const_段落格式上限) Then
                        段前距NumericUpDown.Value = .SpaceBefore
                        段前距ComboBox.Text = "段前(磅)"
                    End If
                    '段后距
                    If .SpaceAfterAuto = True Then
                        段后距ComboBox.Text = "段后自动"
                    ElseIf (.LineUnitAfter <> 0) And (.LineUnitAfter < Const_段落格式上限) Then
                        段后距NumericUpDown.Value = .LineUnitAfter
                        段后距ComboBox.Text = "段后(行)"
                    ElseIf (.SpaceAfter <> 0) And (.SpaceAfter < Const_段落格式上限) Then
                        段后距NumericUpDown.Value = .SpaceAfter
                        段后距ComboBox.Text = "段后(磅)"
                    End If
                    '行距
                    Select Case .LineSpacingRule
                        ' Exact and at-least rules store LineSpacing as a height in points, so the
                        ' value is shown unchanged, for example 20 points as 20.
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceExactly '"固定值"
                            行距ComboBox.Text = "固定值"
                            行距NumericUpDown.Value = .LineSpacing
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceAtLeast '"最小行距"
                            行距ComboBox.Text = "最小值"
                            行距NumericUpDown.Value = .LineSpacing
                        ' Single, 1.5, double and multiple rules all divide LineSpacing by 12,
                        ' because Word expresses these spacings in points with 12 points per line.
                        ' 12 shows as 1, 18 as 1.5 and 24 as 2.
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceSingle '"单倍行距"
                            行距ComboBox.Text = "单倍行距"
                            行距NumericUpDown.Value = .LineSpacing / 12
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpace1pt5 '"1.5倍行距"
                            行距ComboBox.Text = "1.5倍行距"
                            行距NumericUpDown.Value = .LineSpacing / 12
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceDouble
                            行距ComboBox.Text = "2倍行距"
                            行距NumericUpDown.Value = .LineSpacing / 12
                        ' The multiple rule uses the same division, so a stored 30 points shows as
                        ' 2.5 lines. A LineSpacingRule not listed leaves both the combo and the
                        ' spinner unchanged.
                        Case Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceMultiple '"多倍行距"
                            行距ComboBox.Text = "多倍行距"
                            行距NumericUpDown.Value = .LineSpacing / 12
                    End Select

                    自动调整右缩进CheckBox.Checked = CBool(.AutoAdjustRightIndent)
                    对齐网格CheckBox.Checked = Not CBool(.DisableLineHeightGrid)
                    孤行控制CheckBox.Checked = CBool(.WidowControl)
                    与下段同页CheckBox.Checked = CBool(.KeepWithNext)
                    段中不分页CheckBox.Checked = CBool(.KeepTogether)
                    段前分页CheckBox.Checked = CBool(.PageBreakBefore)
                    取消行号CheckBox.Checked = CBool(.NoLineNumber)
                    取消断字CheckBox.Checked = Not CBool(.Hyphenation)
                    按中文习惯控制首尾字符CheckBox.Checked = CBool(.FarEastLineBreakControl)
                    允许西文在单词中间换行CheckBox.Checked = Not CBool(.WordWrap)
                    允许标点溢出边界CheckBox.Checked = CBool(.HangingPunctuation)
                    允许行首标点压缩CheckBox.Checked = CBool(.HalfWidthPunctuationOnTopOfLine)
                    自动调整中文与西文间距CheckBox.Checked = CBool(.AddSpaceBetweenFarEastAndAlpha)
                    自动调整中文与数字间距CheckBox.Checked = CBool(.AddSpaceBetweenFarEastAndDigit)
                    ' Baseline alignment values map to their labels, with wdBaselineAlignFarEast50
                    ' shown as "底端对齐". Values not listed leave the combo text as it was.
                    Select Case .BaseLineAlignment
                        Case Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignAuto
                            文本对齐方式ComboBox.Text = "自动"
                        Case Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignTop
                            文本对齐方式ComboBox.Text = "顶端对齐"
                        Case Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignCenter
                            文本对齐方式ComboBox.Text = "居中"
                        Case Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignBaseline
                            文本对齐方式ComboBox.Text = "基线对齐"
                        Case Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignFarEast50
                            文本对齐方式ComboBox.Text = "底端对齐"
                    End Select
                End With
                '判断
                段落制表位位置ComboBox.Text = .Public_当前使用的格式.Str_段落制表位位置
                段落制表位对齐ComboBox.Text = .Public_当前使用的格式.Str_段落制表位对齐
                段落添加制表位CheckBox.Checked = .Public_当前使用的格式.Boolean_段落添加制表位
                段落为选择题类型CheckBox.Checked = .Public_当前使用的格式.Boolean_段落为选择题类型
                选择题修正制表位CheckBox.Checked = .Public_当前使用的格式.Boolean_序号前修正制表位
                选择题按长度自动排列CheckBox.Checked = .Public_当前使用的格式.Boolean_选择题按长度自动排列
                选择题强制为一行排列CheckBox.Checked = .Public_当前使用的格式.Boolean_选择题强制为一行排列
                选择题强制为一列排列CheckBox.Checked = .Public_当前使用的格式.Boolean_选择题强制为一列排列

                ' 加一个样式类型选择
                Select Case .Public_当前使用的格式.Style_Index
                    ' Chapter-style headings show the keyword panel. The inner If fills the two
                    ' keyword boxes from the shared WFS.C_章与节 object, using the first and second
                    ' keyword pair that belongs to this style's level.
                    Case E_StyleIndex.中文_第X篇, E_StyleIndex.中文_第X章, E_StyleIndex.中文_第X节
                        章节识别关键字TableLayoutPanel.Visible = True
                        ' Each branch reads a different pair of fields of WFS.C_章与节. A Style_Index
                        ' outside the three levels cannot reach here, because the outer Case
                        ' already limits it.
                        If .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X篇 Then
                            章节识别首字TextBox.Text = WFS.C_章与节.篇识别首字
                            章节识别次字TextBox.Text = WFS.C_章与节.篇识别次字
                        ElseIf .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X章 Then
                            章节识别首字TextBox.Text = WFS.C_章与节.章识别首字
                            章节识别次字TextBox.Text = WFS.C_章与节.章识别次字
                        ElseIf .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X节 Then
                            章节识别首字TextBox.Text = WFS.C_章与节.节识别首字
                            章节识别次字TextBox.Text = WFS.C_章与节.节识别次字
                        End If
                        首个编号前插入分节符号CheckBox.Visible = True
                        至少包含一个分割符号才自动修正序号后的符号CheckBox.Visible = True
                    ' Chinese and Arabic numbered styles expose the same two checkboxes as chapter
                    ' headings, but without the keyword panel.
                    Case E_StyleIndex.中文_一二三, E_StyleIndex.数字_123
                        首个编号前插入分节符号CheckBox.Visible = True
                        至少包含一个分割符号才自动修正序号后的符号CheckBox.Visible = True

                    ' Only the letter-numbered styles make the choice-question checkbox and its
                    ' options group visible. Their checked values were loaded earlier for every
                    ' style.
                    Case E_StyleIndex.英文_ABC, E_StyleIndex.英文_单圆括号ABC, E_StyleIndex.英文_双圆括号ABC, E_StyleIndex.英文_双方括号ABC
                        段落为选择题类型CheckBox.Visible = True
                        选择题选项GroupBox.Visible = True
                    ' Body-like styles switch to the second tab and force the outline level to
                    ' body text. They also clear page-break-before and keep-with-next, and copy
                    ' the main fonts into the number fonts. These overrides change only the
                    ' controls; the stored format is not touched here.
                    Case E_StyleIndex.正文处理, E_StyleIndex.中文_页眉, E_StyleIndex.中文_页脚, E_StyleIndex.中文_脚注, E_StyleIndex.中文_尾注
                        格式设置TabControl.SelectedIndex = 1
                        大纲级别ComboBox.Text = "正文文本"
                        段前分页CheckBox.Checked = False
                        序号西文字体ComboBox.Text = 西文字体ComboBox.Text
                        与下段同页CheckBox.Checked = False
                        序号中文字体FontPicker.Value = 中文字体FontPicker.Value
                    ' Formula and inline-graphic styles clear separator fixing, section breaks and
                    ' page breaks, and hide the numbering and field options. A fixed line spacing
                    ' is relabelled as multiple.
                    Case E_StyleIndex.中文_公式, E_StyleIndex.嵌入式图形
                        自动修正序号后的空格CheckBox.Checked = False
                        大纲级别ComboBox.Text = "正文文本"
                        段前前插入分节符号CheckBox.Checked = False
                        段前分页CheckBox.Checked = False
                        ' Only the combo text changes here. 行距NumericUpDown keeps the point value
                        ' it was loaded with above.
                        If 行距ComboBox.Text = "固定值" Then
                            行距ComboBox.Text = "多倍行距"
                        End If
                        序号连续出现时处理格式CheckBox.Visible = False
                        序号连续出现时处理格式ComboBox.Visible = False

                        段落包含域时处理格式CheckBox.Visible = False
                        段落包含域时处理格式ComboBox.Visible = False
                        段前前插入分节符号CheckBox.Visible = False
                    ' Table styles open on the second tab with the judgement-condition panel
                    ' hidden.
                    Case E_StyleIndex.表格_首行, E_StyleIndex.表格_内容
                        格式设置TabControl.SelectedIndex = 1
                        判断条件TableLayoutPanel.Visible = False
                    ' Every custom and extended-custom style shows the custom-character panel, so
                    ' the feature string can be edited in 自定义文本框TextBox.
                    Case E_StyleIndex.自定义1, E_StyleIndex.自定义2, E_StyleIndex.自定义3, E_StyleIndex.自定义4, E_StyleIndex.自定义5, E_StyleIndex.自定义6, E_StyleIndex.自定义7, E_StyleIndex.自定义8, E_StyleIndex.自定义9, E_StyleIndex.自定义10, E_StyleIndex.自定义11, E_StyleIndex.自定义12, E_StyleIndex.自定义13, E_StyleIndex.自定义14, E_StyleIndex.自定义15, E_StyleIndex.自定义扩展1, E_StyleIndex.自定义扩展2, E_StyleIndex.自定义扩展3, E_StyleIndex.自定义扩展4, E_StyleIndex.自定义扩展5, E_StyleIndex.自定义扩展6, E_StyleIndex.自定义扩展7, E_StyleIndex.自定义扩展8, E_StyleIndex.自定义扩展9, E_StyleIndex.自定义扩展10, E_StyleIndex.自定义扩展11, E_StyleIndex.自定义扩展12, E_StyleIndex.自定义扩展13, E_StyleIndex.自定义扩展14, E_StyleIndex.自定义扩展15, E_StyleIndex.自定义扩展16, E_StyleIndex.自定义扩展17, E_StyleIndex.自定义扩展18, E_StyleIndex.自定义扩展19, E_StyleIndex.自定义扩展20, E_StyleIndex.自定义扩展21, E_StyleIndex.自定义扩展22, E_StyleIndex.自定义扩展23, E_StyleIndex.自定义扩展24, E_StyleIndex.自定义扩展25, E_StyleIndex.自定义扩展26, E_StyleIndex.自定义扩展27, E_StyleIndex.自定义扩展28, E_StyleIndex.自定义扩展29, E_StyleIndex.自定义扩展30
                        自定义字符TableLayoutPanel.Visible = True
                    ' Bullet styles show the same panel but disable the text box and uncheck
                    ' 序号部份单独处理_CheckBox. That uncheck later disables both number-font controls at
                    ' the end of the method.
                    Case E_StyleIndex.项目符号1, E_StyleIndex.项目符号2, E_StyleIndex.项目符号3, E_StyleIndex.项目符号4, E_StyleIndex.项目符号5, E_StyleIndex.项目符号6, E_StyleIndex.项目符号7, E_StyleIndex.项目符号8, E_StyleIndex.项目符号9, E_StyleIndex.项目符号10, E_StyleIndex.项目符号11, E_StyleIndex.项目符号12
                        自定义字符TableLayoutPanel.Visible = True
                        自定义文本框TextBox.Enabled = False
                        序号部份单独处理_CheckBox.Checked = False
                End Select

                ' The first character of the feature string picks a symbol font for the custom
                ' text box, so that character is drawn in the listed font. Characters not listed
                ' leave the text box font unchanged.
                Select Case AscW(Mid(.Public_当前使用的格式.Str_特征字符串, 1, 1))
                    Case &HF06C, &HF06E, &HF075, &HF0FC, &HF0D8, &HF0B2
                        ' The Font type converter parses a "family,size" string into a Font
                        ' object, here a 9-point font.
                        自定义文本框TextBox.Font = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString("Wingdings,9pt")
                    ' When a code point appears in more than one Case list, Select Case runs only
                    ' the first matching case.
                    Case &HF0B0, &HF0A2, &HF0B2, &HF0B7
                        自定义文本框TextBox.Font = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString("Symbol,9pt")
                    ' A Case can mix single values and an inclusive range. Both &H246A and &H2473
                    ' match, as does everything between them.
                    Case &HFFED, &H246A To &H2473
                        自定义文本框TextBox.Font = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString("MS Mincho,9pt")
                End Select
                ' This second Style_Index pass runs after the first one. Header, footer, footnote
                ' and endnote styles, already moved to the second tab above, also get the
                ' judgement panel hidden here. The Enabled lines that follow read checkbox states
                ' after both passes.
                Select Case .Public_当前使用的格式.Style_Index
                    Case E_StyleIndex.浮动式图形, E_StyleIndex.中文_页眉, E_StyleIndex.中文_页脚, E_StyleIndex.中文_脚注, E_StyleIndex.中文_尾注, E_StyleIndex.目录_主目录1级, E_StyleIndex.目录_主目录2级, E_StyleIndex.目录_主目录3级, E_StyleIndex.目录_图表目录1级, E_StyleIndex.目录_英文1级, E_StyleIndex.目录_英文2级, E_StyleIndex.目录_英文3级
                        格式设置TabControl.SelectedIndex = 1
                        判断条件TableLayoutPanel.Visible = False
                End Select
                序号中文字体FontPicker.Enabled = 序号部份单独处理_CheckBox.Checked
                序号西文字体ComboBox.Enabled = 序号部份单独处理_CheckBox.Checked
                序号后空格类型ComboBox.Enabled = 自动修正序号后的空格CheckBox.Checked
                序号后空格的数量NumericUpDown.Enabled = 自动修正序号后的空格CheckBox.Checked
            End With
        Catch Ex As Exception
            ' The system-modal message box appears above every window. It adds the exception text
            ' to the fixed prompt, so the user can see which read failed.
            MsgBox("请打开Word并锁定文档，或者将当前光标位于文字上！" + vbCrLf + Ex.Message, MsgBoxStyle.SystemModal)
        End Try
    End Sub
End Class
