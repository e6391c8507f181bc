Partial Public Class ClsStyle

    ''' <summary>
    ''' Copies every control on the dialog into the fields of WFS.Public_当前使用的格式, then builds the
    ''' Word font and paragraph objects from those fields and saves the whole format to the
    ''' configuration database. The Word objects are built last because they read back the fields
    ''' filled in above.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim lin As Short
        Try
            '根据对话框的设定，设置段落属性
            If Me.自定义文本框TextBox.Text = "" Then
                MsgBox("自定义字符不能为空！", MsgBoxStyle.SystemModal)
                Exit Sub
            End If

            With WFS
                '中文字体
                .Public_当前使用的格式.Font_中文字体 = 中文字体FontPicker.Value
                .Public_当前使用的格式.Color_颜色 = 颜色ColorPicker.Color
                '段落处理类型
                .Public_当前使用的格式.Boolean_是否处理 = Me.设定格式RadioButton.Checked
                .Public_当前使用的格式.Boolean_忽略处理 = Me.忽略处理RadioButton.Checked
                .Public_当前使用的格式.Boolean_模糊处理 = Me.模糊处理RadioButton.Checked
                '判断长度
                .Public_当前使用的格式.Len_判断长度 = Me.判断长度NumericUpDown.Value
                '超长处理格式
                Select Case 段落超过长度时处理格式ComboBox.Text
                    ' Only the exact text "忽略处理" selects ignore. Any other combo text, including
                    ' no selection, falls to 正文处理. The other three handling combos below follow
                    ' the same rule.
                    Case "忽略处理"
                        .Public_当前使用的格式.Style_段落超过长度时处理格式 = E_StyleIndex.忽略处理
                    Case Else
                        .Public_当前使用的格式.Style_段落超过长度时处理格式 = E_StyleIndex.正文处理
                End Select
                '是否分节
                .Public_当前使用的格式.Boolean_是否分节 = Me.段前前插入分节符号CheckBox.Checked
                '域处理格式
                .Public_当前使用的格式.Boolean_段落包含域时处理格式 = Me.段落包含域时处理格式CheckBox.Checked
                Select Case 段落包含域时处理格式ComboBox.Text
                    Case "忽略处理"
                        .Public_当前使用的格式.Style_段落包含域时处理格式 = E_StyleIndex.忽略处理
                    Case Else
                        .Public_当前使用的格式.Style_段落包含域时处理格式 = E_StyleIndex.正文处理
                End Select
                '与样式对应，符合该样式要求的可以不处理
                .Public_当前使用的格式.Boolean_与样式关联 = Me.与样式关联CheckBox.Checked

                'C_章与节
                If Me.章节识别关键字TableLayoutPanel.Visible Then
                    ' Both boxes must pass: the first must be exactly one character and the second
                    ' at least one. For example, "第" with "章" is accepted, but "第一" in the first
                    ' box stores nothing. And evaluates both sides, unlike AndAlso.
                    If Me.章节识别首字TextBox.Text.Length = 1 And Me.章节识别次字TextBox.Text.Length > 0 Then
                        ' The keywords are kept only when Asc of the first character is negative.
                        ' Otherwise nothing is stored and the old keywords remain.
                        If Asc(Me.章节识别首字TextBox.Text) < 0 Then
                            ' Only the 第X篇, 第X章 and 第X节 styles have a pair of keyword slots. Any
                            ' other Style_Index leaves C_章与节 unchanged even when the text passes
                            ' the checks above.
                            If .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X篇 Then
                                WFS.C_章与节.篇识别首字 = Me.章节识别首字TextBox.Text
                                WFS.C_章与节.篇识别次字 = Me.章节识别次字TextBox.Text
                            ElseIf .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X章 Then
                                WFS.C_章与节.章识别首字 = Me.章节识别首字TextBox.Text
                                WFS.C_章与节.章识别次字 = Me.章节识别次字TextBox.Text
                            ElseIf .Public_当前使用的格式.Style_Index = E_StyleIndex.中文_第X节 Then
                                WFS.C_章与节.节识别首字 = Me.章节识别首字TextBox.Text
                                WFS.C_章与节.节识别次字 = Me.章节识别次字TextBox.Text
                            End If


                        End If
                    End If
                End If

                '特征字符
                If InStr(WFS.Public_当前使用的格式.Name, "自定义") > 0 Then
                    ' For custom formats, the first typed character must not appear in the blocked
                    ' list, which is "第图表[(（" plus KeyWords.Str_数字和中文符号.
                    If InStr("第图表[(（" & WFS.KeyWords.Str_数字和中文符号, Me.自定义文本框TextBox.Text(0)) > 0 Then
                        ' After this message nothing is saved and the dialog stays open, so the text
                        ' can be corrected.
                        MsgBox("第图表[(（" & WFS.KeyWords.Str_数字和中文符号 & " 不能位于自定义字符开头！", MsgBoxStyle.SystemModal)
                        Exit Sub
                    Else
                        .Public_当前使用的格式.Str_特征字符串 = Me.自定义文本框TextBox.Text
                    End If
                Else
                    .Public_当前使用的格式.Str_特征字符串 = Me.自定义文本框TextBox.Text
                End If

                '西文字体 
                .Public_当前使用的格式.Str_Font_西文字体 = Me.西文字体ComboBox.Text

                '序号单独处理
                .Public_当前使用的格式.Boolean_序号单独处理 = Me.序号部份单独处理_CheckBox.Checked
                '序号中文字体
                .Public_当前使用的格式.Font_序号中文字体 = 序号中文字体FontPicker.Value
                '序号西文字体 ----------------------------------------------------
                .Public_当前使用的格式.Str_Font_序号西文字体 = 序号西文字体ComboBox.Text
                '自动修正序号后的空格
                .Public_当前使用的格式.Boolean_自动修正序号后空格 = Me.自动修正序号后的空格CheckBox.Checked
                '是否处理段尾有标点的段落
                .Public_当前使用的格式.Boolean_段尾有标点时处理格式 = Me.段尾有标点时处理格式CheckBox.Checked
                .Public_当前使用的格式.Str_段尾标点 = Me.段尾标点TextBox.Text
                Select Case 段尾有标点时处理格式ComboBox.Text
                    Case "忽略处理"
                        .Public_当前使用的格式.Style_段尾有标点时处理格式 = E_StyleIndex.忽略处理
                    Case Else
                        .Public_当前使用的格式.Style_段尾有标点时处理格式 = E_StyleIndex.正文处理
                End Select
                '序号分隔符要求
                .Public_当前使用的格式.Boolean_修正序号要求分隔符 = Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Checked

                ' Str_序号后空格 is only rebuilt when automatic fixing is on. With it off, the stored
                ' separator keeps whatever value it had before.
                If .Public_当前使用的格式.Boolean_自动修正序号后空格 Then
                    If Me.序号后空格的数量NumericUpDown.Value = 0 Then
                        .Public_当前使用的格式.Str_序号后空格 = String.Empty
                    Else
                        ' The string is cleared before the loops below append to it, so each save
                        ' starts fresh instead of adding to the old separator.
                        .Public_当前使用的格式.Str_序号后空格 = String.Empty

                        ' InStr searches the comma list for Name. For the 数字 level formats, and
                        ' any Name found as a substring of that list, the separator is always
                        ' half-width spaces, whatever type the combo shows.
                        If InStr(",数字_2Ji,数字_3Ji,数字_4Ji,数字_2AJi,数字_3AJi,数字_4AJi", .Public_当前使用的格式.Name) > 0 Then
                            ' The loop runs once per unit of the count. For example, a count of 3
                            ' gives three spaces. A count of 0 never reaches here, because it was
                            ' handled above.
                            For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & " "
                            Next
                        Else
                            '设置修正后的空格
                            Select Case 序号后空格类型ComboBox.Text
                                Case "半角空格"

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & " "
                                    Next
                                Case "制表符号"
                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & vbTab
                                    Next
                                Case "全角空格"

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        ' Chr is given the code written in the literal for this
                                        ' case. Chr depends on the current ANSI code page.
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & Chr(&HA1A1S)
                                    Next
                                Case "顿号、"

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & Chr(&HA1A2S)
                                    Next
                                Case "半角点."

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & "."
                                    Next
                                Case "全角点．"

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & Chr(&HA3AES)
                                    Next
                                Case "半角冒号:"

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & ":"
                                    Next
                                Case "全角冒号："

                                    For lin = 1 To Convert.ToInt16(Me.序号后空格的数量NumericUpDown.Value)
                                        .Public_当前使用的格式.Str_序号后空格 = .Public_当前使用的格式.Str_序号后空格 & Chr(&HA3BAS)
                                    Next
                                Case "不要任何符号"
                                    .Public_当前使用的格式.Str_序号后空格 = String.Empty
                                ' For free text typed into the combo, the text itself becomes the
                                ' separator once. It is not repeated by the count.
                                Case Else
                                    .Public_当前使用的格式.Str_序号后空格 = Me.序号后空格类型ComboBox.Text
                            End Select
                        End If
                    End If
                End If


                '连续出现后的命令
                .Public_当前使用的格式.Boolean_序号连续出现时处理格式 = Me.序号连续出现时处理格式CheckBox.Checked
                Select Case 序号连续出现时处理格式ComboBox.Text
                    Case "忽略处理"
                        .Public_当前使用的格式.Style_序号连续出现时处理格式 = E_StyleIndex.忽略处理
                    Case Else
                        .Public_当前使用的格式.Style_序号连续出现时处理格式 = E_StyleIndex.正文处理
                End Select

                '保留格式
                .Public_当前使用的格式.Boolean_保留上标 = Me.保留上标CheckBox.Checked
                .Public_当前使用的格式.Boolean_保留下标 = Me.保留下标CheckBox.Checked
                .Public_当前使用的格式.Boolean_保留加粗 = Me.保留加粗CheckBox.Checked
                .Public_当前使用的格式.Boolean_保留斜体 = Me.保留斜体CheckBox.Checked
                .Public_当前使用的格式.Boolean_保留下划线 = Me.保留下划线CheckBox.Checked
                .Public_当前使用的格式.Boolean_保留删除线 = Me.保留删除线CheckBox.Checked

                '首个编号前插入分节符号
                .Public_当前使用的格式.Boolean_首个编号分节 = Me.首个编号前插入分节符号CheckBox.Checked
                '英文标题
                .Public_当前使用的格式.Boolean_英文标题 = Me.英文标题CheckBox.Checked
                '向下、向上检测1个段落（避免将中文表达数字的后续段落识别为多级编号）
                .Public_当前使用的格式.Boolean_向下检测1个段落 = Me.向下检测1个段落CheckBox.Checked
                .Public_当前使用的格式.Boolean_向上检测1个段落 = Me.向上检测1个段落CheckBox.Checked
                '段落右对齐不处理
                .Public_当前使用的格式.Boolean_段落右对齐不处理 = Me.段落右对齐不处理CheckBox.Checked
                '段落居中对齐不处理
                .Public_当前使用的格式.Boolean_段落居中对齐不处理 = Me.段落居中对齐不处理CheckBox.Checked
                '段落小于等于设定字号不处理
                .Public_当前使用的格式.Boolean_段落小于等于设定字号不处理 = Me.段落小于等于设定字号不处理CheckBox.Checked
                '段落大于等于设定字号不处理
                .Public_当前使用的格式.Boolean_段落大于等于设定字号不处理 = Me.段落大于等于设定字号不处理CheckBox.Checked
                ' Both size limits are stored as Single whether or not their checkboxes are
                ' ticked. Whether they apply is decided by the matching Boolean fields.
                .Public_当前使用的格式.Sng_段落小于等于设定字号值 = Convert.ToSingle(Me.段落小于等于设定字号值NumericUpDown.Value)
                .Public_当前使用的格式.Sng_段落大于等于设定字号值 = Convert.ToSingle(Me.段落大于等于设定字号值NumericUpDown.Value)
                '段落包含1至2级大纲不处理
                .Public_当前使用的格式.Boolean_段落包含1至2级大纲不处理 = Me.段落包含1至2级大纲不处理CheckBox.Checked
                ' The tab-stop position and alignment are stored as the raw combo text, with no
                ' parsing or range check here.
                .Public_当前使用的格式.Str_段落制表位位置 = Me.段落制表位位置ComboBox.Text
                .Public_当前使用的格式.Str_段落制表位对齐 = Me.段落制表位对齐ComboBox.Text
                .Public_当前使用的格式.Boolean_段落添加制表位 = Me.段落添加制表位CheckBox.Checked
                .Public_当前使用的格式.Boolean_段落为选择题类型 = Me.段落为选择题类型CheckBox.Checked
                .Public_当前使用的格式.Boolean_序号前修正制表位 = Me.选择题修正制表位CheckBox.Checked
                .Public_当前使用的格式.Boolean_选择题按长度自动排列 = Me.选择题按长度自动排列CheckBox.Checked
                .Public_当前使用的格式.Boolean_选择题强制为一行排列 = Me.选择题强制为一行排列CheckBox.Checked
                .Public_当前使用的格式.Boolean_选择题强制为一列排列 = Me.选择题强制为一列排列CheckBox.Checked

                '字体格式
                .Public_当前使用的格式.Word_Font = Me.保存界面字体格式(.Public_当前使用的格式.Font_中文字体, .Public_当前使用的格式.Str_Font_西文字体, .Public_当前使用的格式.Color_颜色, WFS.Public_当前使用的格式)
                .Public_当前使用的格式.Word_序号Font = Me.保存界面字体格式(.Public_当前使用的格式.Font_序号中文字体, .Public_当前使用的格式.Str_Font_序号西文字体, .Public_当前使用的格式.Color_颜色, WFS.Public_当前使用的格式)

                '段落格式
                .Public_当前使用的格式.Word_Paragraphs = Me.保存界面段落格式()
                ' The save reads WFS.Public_当前使用的格式, so it must stay after every assignment above.
                ' Anything set after this line would not reach the database.
                WFS.DB3通过Public_当前使用的格式保存(Pub_Path_ConfigDB3, WFS.Public_当前使用的格式)
            End With

        Catch ex As Exception
            ' Any failure while copying or saving lands here, and the dialog stays open.
            MsgBox("请打开Word并锁定文档，或者将当前光标位于文字上！" & vbCrLf & ex.Message, MsgBoxStyle.SystemModal)
            Exit Sub
        End Try

        ' Reached only after a normal run: the empty or refused text and the Catch above leave
        ' the dialog open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes with Cancel. Nothing is written to WFS or the database, so edits made in the controls
    ''' are discarded.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the form loads. It clears WFS.Bol_自定义123被修改, enables the OK and extract buttons,
    ''' and fills the controls through 设置加载界面.
    ''' </summary>
    Private Sub Form_字体和段落_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            '设置是否保存修改过的格式
            WFS.Bol_自定义123被修改 = False
            ' Both buttons are enabled before 设置加载界面 runs, so they stay enabled only when loading
            ' succeeds. If loading fails, the Catch closes the form.
            Me.OK_Button.Enabled = True
            Me.文中提取Button.Enabled = True
            设置加载界面()

        Catch ex As Exception
            ' Any failure while preparing the dialog, including one inside 设置加载界面, closes the form
            ' with Cancel. The dialog is never shown half-filled.
            MsgBox("请打开Word并锁定文档，或者将当前光标位于文字上！", MsgBoxStyle.SystemModal)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()

        End Try


    End Sub




End Class
