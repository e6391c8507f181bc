Imports WdFlySet.ClsStyle


Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class ClsStyle

#Region "格式刷事件"

#Region "格式集合事件"

#Region "样式变量定义"

    ''' <summary>
    ''' Builds a detached Word ParagraphFormat from the dialog's controls and returns it. With On
    ''' Error Resume Next active, any property Word rejects is skipped and later steps still run.
    ''' Each indent and spacing setting is written as a pair in which only one unit stays non-zero.
    ''' For example, a left indent of 2 with "字符" gives CharacterUnitLeftIndent 2 and LeftIndent 0.
    ''' A value in centimetres is converted with CentimetersToPoints, and its character property is
    ''' set to 0. The first-line amount is also stored in 特殊格式度量值 as a side effect.
    ''' </summary>
    Private Function 保存界面段落格式() As Microsoft.Office.Interop.Word.ParagraphFormat
        On Error Resume Next

        Dim 格式 As New Microsoft.Office.Interop.Word.ParagraphFormat
        With 格式
            Dim 对齐方式 As Microsoft.Office.Interop.Word.WdParagraphAlignment
            Select Case 对齐方式ComboBox.Text
                ' Matching is on exact text; if nothing matches, 对齐方式 keeps its default of 0,
                ' which is wdAlignParagraphLeft, so unrecognised text produces left alignment.
                Case "左对齐" : 对齐方式 = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                Case "居中" : 对齐方式 = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                Case "右对齐" : 对齐方式 = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                Case "两端对齐" : 对齐方式 = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphJustify
                Case "分散对齐" : 对齐方式 = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphDistribute
                ' This choice assigns a number that is none of the five named members above, so it
                ' stays distinct from every real alignment when stored in .Alignment.
                Case "不处理对齐" : 对齐方式 = CType(9999999, Microsoft.Office.Interop.Word.WdParagraphAlignment) '9999999
            End Select
            .Alignment = 对齐方式

            Dim 大纲级别 As Microsoft.Office.Interop.Word.WdOutlineLevel
            Select Case 大纲级别ComboBox.Text
                ' Unmatched text leaves 大纲级别 at 0, which is not one of these ten members; the
                ' levels run 1 to 9 and body text is 10.
                Case "第1级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel1
                Case "第2级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel2
                Case "第3级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel3
                Case "第4级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel4
                Case "第5级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel5
                Case "第6级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel6
                Case "第7级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel7
                Case "第8级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel8
                Case "第9级" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevel9
                ' Spacing, handled after the outline level, follows the same exclusive pattern as
                ' the indents. "自动" zeroes both amounts and sets the Auto flag. "行" uses LineUnit,
                ' so 1.5 gives LineUnitBefore 1.5 and SpaceBefore 0. Any other unit is taken as
                ' points.
                Case "正文文本" : 大纲级别 = Microsoft.Office.Interop.Word.WdOutlineLevel.wdOutlineLevelBodyText '10
            End Select
            .OutlineLevel = 大纲级别

            If InStr(左缩进ComboBox.Text, "字符") > 0 Then
                .CharacterUnitLeftIndent = 左缩进NumericUpDown.Value
                .LeftIndent = 0
            Else
                .LeftIndent = WFS.oWORD.CentimetersToPoints(左缩进NumericUpDown.Value)
                .CharacterUnitLeftIndent = 0
            End If

            If InStr(右缩进ComboBox.Text, "字符") > 0 Then
                .CharacterUnitRightIndent = 右缩进NumericUpDown.Value
                .RightIndent = 0
            Else
                .RightIndent = WFS.oWORD.CentimetersToPoints(右缩进NumericUpDown.Value)
                .CharacterUnitRightIndent = 0
            End If


            If InStr(特殊格式缩进单位ComboBox.Text, "字符") > 0 Then
                If 特殊格式ComboBox.Text = "首行缩进" Then
                    .CharacterUnitFirstLineIndent = 特殊格式NumericUpDown.Value
                ElseIf 特殊格式ComboBox.Text = "悬挂缩进" Then
                    .CharacterUnitFirstLineIndent = -特殊格式NumericUpDown.Value
                Else
                    .CharacterUnitFirstLineIndent = 0
                End If
                特殊格式度量值 = .CharacterUnitFirstLineIndent
                .FirstLineIndent = 0
            Else
                If 特殊格式ComboBox.Text = "首行缩进" Then
                    .FirstLineIndent = WFS.oWORD.CentimetersToPoints(特殊格式NumericUpDown.Value)
                ElseIf 特殊格式ComboBox.Text = "悬挂缩进" Then
                    .FirstLineIndent = -WFS.oWORD.CentimetersToPoints(特殊格式NumericUpDown.Value)
                Else
                    .FirstLineIndent = 0
                End If
                特殊格式度量值 = .FirstLineIndent

            End If


            If InStr(段前距ComboBox.Text, "自动") > 0 Then
                .SpaceBefore = 0   '自动： 11.5622615814209
                .LineUnitBefore = 0
                .SpaceBeforeAuto = True
            ElseIf InStr(段前距ComboBox.Text, "行") > 0 Then
                .LineUnitBefore = 段前距NumericUpDown.Value '单位“行”转换到size值时计算的加宽度
                .SpaceBefore = 0  '波及到显示为行距
                .SpaceBeforeAuto = False '自动： 11.5622615814209
            Else
                .SpaceBefore = 段前距NumericUpDown.Value
                .LineUnitBefore = 0
                .SpaceBeforeAuto = False '自动： 11.5622615814209
            End If


            If InStr(段后距ComboBox.Text, "自动") > 0 Then
                .SpaceAfter = 0
                .LineUnitAfter = 0
                .SpaceAfterAuto = True
            ElseIf InStr(段后距ComboBox.Text, "行") > 0 Then
                .LineUnitAfter = 段后距NumericUpDown.Value
                .SpaceAfter = 0
                .SpaceAfterAuto = False
            Else
                .SpaceAfter = 段后距NumericUpDown.Value
                .LineUnitAfter = 0
                .SpaceAfterAuto = False
            End If

'固定行距在电脑（分辨率）间不兼容，12码随电脑分辨率变大而放大，行距不再是同样的值，所以改为倍数行距
            If 行距ComboBox.Text = "固定值" Then
                If WFS.Public_当前使用的格式.Name = "嵌入式图形" Then
                    .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceMultiple
                    .LineSpacing = 12
                Else
                    .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceExactly
                    .LineSpacing = 行距NumericUpDown.Value
                End If
            ElseIf 行距ComboBox.Text = "最小值" Then
                .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceAtLeast
                .LineSpacing = 行距NumericUpDown.Value
            Else '多倍
                .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceMultiple
                .LineSpacing = 行距NumericUpDown.Value * 12
            End If


            .AutoAdjustRightIndent = CInt(自动调整右缩进CheckBox.Checked)
            .DisableLineHeightGrid = CInt(Not 对齐网格CheckBox.Checked)
            .WidowControl = CInt(孤行控制CheckBox.Checked)
            .KeepWithNext = CInt(与下段同页CheckBox.Checked)
            .KeepTogether = CInt(段中不分页CheckBox.Checked)
            .PageBreakBefore = CInt(段前分页CheckBox.Checked)
            .NoLineNumber = CInt(取消行号CheckBox.Checked)
            .Hyphenation = CInt(Not 取消断字CheckBox.Checked)
            .FarEastLineBreakControl = CInt(按中文习惯控制首尾字符CheckBox.Checked)
            .WordWrap = CInt(Not 允许西文在单词中间换行CheckBox.Checked)
            .HangingPunctuation = CInt(允许标点溢出边界CheckBox.Checked)
            .HalfWidthPunctuationOnTopOfLine = CInt(允许行首标点压缩CheckBox.Checked)
            .AddSpaceBetweenFarEastAndAlpha = CInt(自动调整中文与西文间距CheckBox.Checked)
            .AddSpaceBetweenFarEastAndDigit = CInt(自动调整中文与数字间距CheckBox.Checked)


            Dim 文本对齐方式 As Microsoft.Office.Interop.Word.WdBaselineAlignment
            Select Case 文本对齐方式ComboBox.Text
                ' For line spacing, "多倍" is stored as the number times 12 points, so 1.5 becomes
                ' LineSpacing 18. "固定值" on the format named "嵌入式图形" is forced to multiple spacing
                ' of 12, which is single spacing. The checkboxes convert through CInt, so True
                ' becomes -1.
                Case "自动" : 文本对齐方式 = Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignAuto
                Case "顶端对齐" : 文本对齐方式 = Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignTop
                Case "居中" : 文本对齐方式 = Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignCenter
                Case "基线对齐" : 文本对齐方式 = Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignBaseline
                ' Unmatched text leaves 文本对齐方式 at 0, which is wdBaselineAlignTop.
                Case "底端对齐" : 文本对齐方式 = Microsoft.Office.Interop.Word.WdBaselineAlignment.wdBaselineAlignFarEast50
            End Select
            .BaseLineAlignment = 文本对齐方式

            Dim 段落制表位对齐 As Microsoft.Office.Interop.Word.WdTabAlignment
            Select Case 段落制表位对齐ComboBox.Text
                ' Each tab alignment accepts several spellings, with or without the "制表位" prefix
                ' and the "对齐" suffix.
                Case "制表位左对齐", "左对齐" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabLeft
                Case "制表位居中", "居中" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabCenter
                Case "制表位右对齐", "右对齐" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabRight
                Case "制表位小数点对齐", "制表位小数点", "小数点", "小数点对齐" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabDecimal
                Case "制表位竖线对齐", "竖线", "竖线对齐" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabBar
                Case "制表位条对齐", "条", "条对齐" : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabBar
                ' Case Else makes any free-typed text fall back to left alignment. Every position
                ' then gets this alignment and a space leader. For example, "2,4.5,abc" is split
                ' at the commas, and ClearAll removes all existing stops. If 段落添加制表位CheckBox is
                ' ticked, stops are added at 2 cm and 4.5 cm, converted to points. "abc" fails
                ' IsNumeric and is skipped. If the box is unticked, the format ends with no tab
                ' stops.
                Case Else : 段落制表位对齐 = Microsoft.Office.Interop.Word.WdTabAlignment.wdAlignTabLeft
            End Select

            Dim arr() As String
            arr = Split(段落制表位位置ComboBox.Text, ",")
            With .TabStops
                .ClearAll()
                If 段落添加制表位CheckBox.Checked Then
                    For i As Integer = 0 To UBound(arr)
                        If IsNumeric(arr(i)) Then ' 处理解析不成功
                            .Add(Position:=.Application.CentimetersToPoints(arr(i)),
                                 Alignment:=段落制表位对齐, Leader:=Microsoft.Office.Interop.Word.WdTabLeader.wdTabLeaderSpaces)
                        End If
                    Next
                End If
            End With

        End With

        保存界面段落格式 = 格式
End Function


''' <summary>
''' Sets up the retained-local-format group from the outline level. Levels 1 to 3 disable the group
''' and show underline, bold and strikethrough as indeterminate, without reading the stored flags.
''' Any other level enables the group and loads all six retain flags from the current format.
''' </summary>
Private Sub 特殊格式TabPage_Enter(sender As Object, e As EventArgs) Handles 特殊格式TabPage.Enter
    With WFS
        Select Case 大纲级别ComboBox.Text
                    ' Only these three exact texts lock the group; in that case the superscript,
                    ' subscript and italic boxes keep whatever they showed before.
                    Case "第1级", "第2级", "第3级"
                需要整段保留的局部特殊格式GroupBox.Enabled = False
                保留下划线CheckBox.CheckState = CheckState.Indeterminate
                保留加粗CheckBox.CheckState = CheckState.Indeterminate
                保留删除线CheckBox.CheckState = CheckState.Indeterminate
            Case Else
                需要整段保留的局部特殊格式GroupBox.Enabled = True

                保留上标CheckBox.Checked = .Public_当前使用的格式.Boolean_保留上标
                保留下标CheckBox.Checked = .Public_当前使用的格式.Boolean_保留下标
                保留斜体CheckBox.Checked = .Public_当前使用的格式.Boolean_保留斜体
                保留下划线CheckBox.Checked = .Public_当前使用的格式.Boolean_保留下划线
                保留加粗CheckBox.Checked = .Public_当前使用的格式.Boolean_保留加粗
                保留删除线CheckBox.Checked = .Public_当前使用的格式.Boolean_保留删除线
        End Select
    End With
End Sub


''' <summary>
''' First enables the space-count box only when some space type is chosen, then overrides both
''' controls for certain numbering formats by name. Because the override comes second, it wins over
''' the choice just made.
''' </summary>
Private Sub 序号后空格类型ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 序号后空格类型ComboBox.SelectedIndexChanged
    ' Only this exact text disables the count.
    If 序号后空格类型ComboBox.Text = "不要任何符号" Then
        序号后空格的数量NumericUpDown.Enabled = False

    Else
        序号后空格的数量NumericUpDown.Enabled = True
    End If

    If InStr(",数字_2Ji,数字_3Ji,数字_4Ji,数字_2AJi,数字_3AJi,数字_4AJi", WFS.Public_当前使用的格式.Name) > 0 Then
        '数字_2Ji格式 强制固定使用某设置
        序号后空格类型ComboBox.Text = "半角空格"
        序号后空格类型ComboBox.Enabled = False
        ' The name is found by a substring search in a comma-led list. "数字_3AJi" appears in both
        ' lists, so the type becomes 半角空格 and both controls are locked. "数字_3Ji" appears only in
        ' the first list, so the count box stays as set above.
        If InStr(",数字_2AJi,数字_3AJi,数字_4AJi", WFS.Public_当前使用的格式.Name) > 0 Then
            序号后空格的数量NumericUpDown.Enabled = False
        End If
    End If

End Sub


''' <summary>
''' Builds a detached Word Font from a .NET Font, a Western font name and a colour. 西文字体 goes to
''' NameAscii and NameOther; the .NET font name goes to Name and NameFarEast. Bold, italic and
''' strikeout pass through CInt, so True becomes -1 and False becomes 0. Underline is reduced to
''' single or none. Only a colour equal to Color.Black becomes automatic. Any other colour is packed
''' with RGB, so (255,0,0) gives 255. Properties that fail are skipped under On Error Resume Next.
''' </summary>
Private Function 保存界面字体格式(lsfont As Font, 西文字体 As String, scolor As Color, 格式 As Struct_自定义格式) As Microsoft.Office.Interop.Word.Font
    On Error Resume Next
    Dim 字体格式 As New Microsoft.Office.Interop.Word.Font
    With 字体格式
        .Name = lsfont.Name
            '============文本格式
        .NameAscii = 西文字体
        .NameOther = 西文字体
        .NameFarEast = lsfont.Name  '这条属性遇到中文则使用中文字体替代该字体属性
        .Size = lsfont.Size
        .Bold = CInt(lsfont.Bold)
        .Italic = CInt(lsfont.Italic)
        .StrikeThrough = CInt(lsfont.Strikeout) '删除线
        If lsfont.Underline Then
            .Underline = Microsoft.Office.Interop.Word.WdUnderline.wdUnderlineSingle
        Else
            .Underline = Microsoft.Office.Interop.Word.WdUnderline.wdUnderlineNone
        End If


        If scolor = Color.Black Then
            .Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic '-16777216
        Else
            .Color = RGB(scolor.R, scolor.G, scolor.B)
        End If



    End With
    保存界面字体格式 = 字体格式
End Function


''' <summary>
''' Builds a Word Font like 保存界面字体格式, but it leaves bold, italic, underline style and NameFarEast
''' unset. It also resets a fixed list of effects: outline, emboss, shadow, hidden, caps, engrave,
''' animation and emphasis go to 0, scaling to 100 percent and kerning to 1. There is no On Error
''' here, so a failing property raises to the caller.
''' </summary>
Private Function BAK数字_5Ji不加粗_字体格式(中文字体 As Font, 字体颜色 As Color, 西文字体 As String) As Microsoft.Office.Interop.Word.Font
    Dim 字体格式 As New Microsoft.Office.Interop.Word.Font
    With 字体格式
        .Name = 中文字体.Name
        '============文本格式
        .NameAscii = 西文字体
        .NameOther = 西文字体
        .Size = 中文字体.Size
        ' There is no black-to-automatic case here; RGB puts red in the low byte, so (0,0,255)
        ' gives 16711680.
        .Color = RGB(字体颜色.R, 字体颜色.G, 字体颜色.B)

        .StrikeThrough = CInt(中文字体.Strikeout) '删除线
        .UnderlineColor = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic '下划线颜色
        .DoubleStrikeThrough = 0 '双删除线
        .Outline = 0
        .Emboss = 0
        .Shadow = 0
        .Hidden = 0
        .SmallCaps = 0 '小型大写字母
        .AllCaps = 0
        .Engrave = 0
        .Scaling = 100 '缩放（百分比）
        .Kerning = 1
        .Animation = 0
        .DisableCharacterSpaceGrid = False
        .EmphasisMark = 0
    End With
    BAK数字_5Ji不加粗_字体格式 = 字体格式

End Function


#End Region

    ''' <summary>
    ''' Assigns the current format to slot 自定义13, then gives it that slot's own name and index. It
    ''' also sets the shared modified flag and previews the slot's font and colour on its button.
    ''' </summary>
    Private Sub 复制到自定义1Button_Click(sender As Object, e As EventArgs) Handles 复制到自定义1Button.Click
        ' Name and Style_Index must be set after this assignment, because the assignment brings
        ' over the current format's own name and index.
        WFS.自定义13 = WFS.Public_当前使用的格式
        WFS.自定义13.Name = "自定义13"
        WFS.自定义13.Style_Index = E_StyleIndex.自定义13
        ' All three copy buttons set this one flag, and none of them clears it.
        WFS.Bol_自定义123被修改 = True

        自定义13Button.Font = WFS.自定义13.Font_中文字体
        自定义13Button.ForeColor = WFS.自定义13.Color_颜色
    End Sub

    ''' <summary>
    ''' Same steps as slot 13, applied to slot 自定义14 and its button.
    ''' </summary>
    Private Sub 复制到自定义2Button_Click(sender As Object, e As EventArgs) Handles 复制到自定义2Button.Click
        WFS.自定义14 = WFS.Public_当前使用的格式
        WFS.自定义14.Name = "自定义14"
        WFS.自定义14.Style_Index = E_StyleIndex.自定义14
        WFS.Bol_自定义123被修改 = True

        自定义14Button.Font = WFS.自定义14.Font_中文字体
        自定义14Button.ForeColor = WFS.自定义14.Color_颜色
    End Sub

    ''' <summary>
    ''' Same steps as slot 13, applied to slot 自定义15 and its button.
    ''' </summary>
    Private Sub 复制到自定义3Button_Click(sender As Object, e As EventArgs) Handles 复制到自定义3Button.Click
        WFS.自定义15 = WFS.Public_当前使用的格式
        WFS.自定义15.Name = "自定义15"
        WFS.自定义15.Style_Index = E_StyleIndex.自定义15
        WFS.Bol_自定义123被修改 = True

        自定义15Button.Font = WFS.自定义15.Font_中文字体
        自定义15Button.ForeColor = WFS.自定义15.Color_颜色
    End Sub

    ''' <summary>
    ''' Loads slot 13 into the current format but keeps the current format's identity. Name, feature
    ''' string and style index are read first, then slot 13 is assigned, and then the three values
    ''' are written back. Without that, the current format would take the name "自定义13" and that
    ''' slot's index. 设置加载界面 then refreshes the form.
    ''' </summary>
    Private Sub 从自定义1导入Button_Click(sender As Object, e As EventArgs) Handles 从自定义1导入Button.Click
        With WFS
            Dim name As String = .Public_当前使用的格式.Name
            Dim str_特征字符串 As String = .Public_当前使用的格式.Str_特征字符串
            Dim styleindex As E_StyleIndex = .Public_当前使用的格式.Style_Index

            .Public_当前使用的格式 = WFS.自定义13
            .Public_当前使用的格式.Name = name
            .Public_当前使用的格式.Str_特征字符串 = str_特征字符串
            .Public_当前使用的格式.Style_Index = styleindex
        End With


        设置加载界面()

    End Sub

    ''' <summary>
    ''' Same save-assign-restore order as the slot 13 import, using 自定义14.
    ''' </summary>
    Private Sub 从自定义2导入Button_Click(sender As Object, e As EventArgs) Handles 从自定义2导入Button.Click
        With WFS
            Dim name As String = .Public_当前使用的格式.Name
            Dim str_特征字符串 As String = .Public_当前使用的格式.Str_特征字符串
            Dim styleindex As E_StyleIndex = .Public_当前使用的格式.Style_Index

            .Public_当前使用的格式 = WFS.自定义14
            .Public_当前使用的格式.Name = name
            .Public_当前使用的格式.Str_特征字符串 = str_特征字符串
            .Public_当前使用的格式.Style_Index = styleindex
        End With


        设置加载界面()
    End Sub


#End Region

#End Region


End Class
