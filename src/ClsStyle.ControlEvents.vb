Partial Public Class ClsStyle

#Region "格式加载事件"
    ''' <summary>
    ''' Copies every value from 自定义15 into the current style. Name, feature string and Style_Index
    ''' are saved first and written back afterwards, so the edited style keeps its identity. 设置加载界面
    ''' is then called.
    ''' </summary>
    Private Sub 从自定义3导入Button_Click(sender As Object, e As EventArgs) Handles 从自定义3导入Button.Click
        With WFS
            Dim Name As String = .Public_当前使用的格式.Name
            Dim str_特征字符串 As String = .Public_当前使用的格式.Str_特征字符串
            Dim styleindex As E_StyleIndex = .Public_当前使用的格式.Style_Index
            WFS.Public_当前使用的格式 = WFS.自定义15
            .Public_当前使用的格式.Name = Name
            .Public_当前使用的格式.Str_特征字符串 = str_特征字符串
            .Public_当前使用的格式.Style_Index = styleindex
        End With
        设置加载界面()
    End Sub
    ''' <summary>
    ''' Works the same way as the 自定义15 import, but takes its values from 正文处理. Name, feature string
    ''' and Style_Index are kept as they were.
    ''' </summary>
    Private Sub 从正文文本导入Button_Click(sender As Object, e As EventArgs) Handles 从正文文本导入Button.Click
        With WFS
            Dim Name As String = .Public_当前使用的格式.Name
            Dim str_特征字符串 As String = .Public_当前使用的格式.Str_特征字符串
            Dim styleindex As E_StyleIndex = .Public_当前使用的格式.Style_Index
            WFS.Public_当前使用的格式 = WFS.正文处理
            .Public_当前使用的格式.Name = Name
            .Public_当前使用的格式.Str_特征字符串 = str_特征字符串
            .Public_当前使用的格式.Style_Index = styleindex
        End With
        设置加载界面()
    End Sub

    ''' <summary>
    ''' The form is minimised while the InputBox is open and restored afterwards. The current
    ''' feature string is the default answer. Cancel returns an empty string, which the
    ''' two-character minimum rejects, so the textbox stays as it was.
    ''' </summary>
    Private Sub 修改特征字符Button_Click(sender As Object, e As EventArgs) Handles 修改特征字符Button.Click
        Dim Str_新特征字符 As String
        Me.WindowState = FormWindowState.Minimized
        Str_新特征字符 = InputBox("请输入该格式新特征字符,至少包含2个字符（限管理员）：", "程序提示", WFS.Public_当前使用的格式.Str_特征字符串)
        Me.WindowState = FormWindowState.Normal
        If Str_新特征字符.Length >= 2 Then
            自定义文本框TextBox.Text = Str_新特征字符
        End If
    End Sub
    ''' <summary>
    ''' Puts the font on the preview, then replaces the sizes 14.25, 15.75 and 21.75 with 14, 16 and
    ''' 22 pt by building a string for the Font TypeConverter. Only the first style flag gets
    ''' "style=". For example, a bold, italic 15.75 font becomes "Name, 16pt, style=Bold, Italic".
    ''' Strikeout is not carried over.
    ''' </summary>
    Private Sub 字体_FontPicker_ValueChanged(sender As Object, e As EventArgs) Handles 中文字体FontPicker.ValueChanged
        示例_Label.Font = 中文字体FontPicker.Value
        With 中文字体FontPicker.Value
            If .Size = 14.25 Or .Size = 15.75 Or .Size = 21.75 Then
                Dim Cvtr As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Drawing.Font))
                Dim TmpString As String = 中文字体FontPicker.Value.Name
                Select Case .Size
                    Case Is = 14.25 : TmpString = TmpString & ", 14pt"
                    Case Is = 15.75 : TmpString = TmpString & ", 16pt"
                    Case Is = 21.75 : TmpString = TmpString & ", 22pt"
                End Select
                If .Bold = True Then TmpString = TmpString & ", style=Bold"
                If InStr(TmpString, "style=") > 0 Then
                    If .Italic = True Then TmpString = TmpString & ", Italic"
                Else
                    If .Italic = True Then TmpString = TmpString & ", style=Italic"
                End If
                If InStr(TmpString, "style=") > 0 Then
                    If .Underline = True Then TmpString = TmpString & ", Underline"
                Else
                    If .Underline = True Then TmpString = TmpString & ", style=Underline"
                End If
                中文字体FontPicker.Value = Cvtr.ConvertFromString(TmpString)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Applies the same size rounding as the main font picker to the numbering font, but does not
    ''' touch the preview label.
    ''' </summary>
    Private Sub 序号中文字体FontPicker_ValueChanged(sender As Object, e As EventArgs) Handles 序号中文字体FontPicker.ValueChanged
        With 序号中文字体FontPicker.Value
            If .Size = 14.25 Or .Size = 15.75 Or .Size = 21.75 Then
                Dim Cvtr As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Drawing.Font))
                Dim TmpString As String = 序号中文字体FontPicker.Value.Name
                Select Case .Size
                    Case Is = 14.25 : TmpString = TmpString & ", 14pt"
                    Case Is = 15.75 : TmpString = TmpString & ", 16pt"
                    Case Is = 21.75 : TmpString = TmpString & ", 22pt"
                End Select
                If .Bold = True Then TmpString = TmpString & ", style=Bold"
                If InStr(TmpString, "style=") > 0 Then
                    If .Italic = True Then TmpString = TmpString & ", Italic"
                Else
                    If .Italic = True Then TmpString = TmpString & ", style=Italic"
                End If
                If InStr(TmpString, "style=") > 0 Then
                    If .Underline = True Then TmpString = TmpString & ", Underline"
                Else
                    If .Underline = True Then TmpString = TmpString & ", style=Underline"
                End If
                序号中文字体FontPicker.Value = Cvtr.ConvertFromString(TmpString)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The two section-break options exclude each other. Checking one clears the other, and
    ''' unchecking leaves the other unchanged.
    ''' </summary>
    Private Sub 段前前插入分节符号CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 段前前插入分节符号CheckBox.CheckedChanged
        If 段前前插入分节符号CheckBox.Checked = True AndAlso 首个编号前插入分节符号CheckBox.Checked = True Then
            首个编号前插入分节符号CheckBox.Checked = False
        End If
    End Sub
    Private Sub 首个编号前插入分节符号CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 首个编号前插入分节符号CheckBox.CheckedChanged
        If 首个编号前插入分节符号CheckBox.Checked = True AndAlso 段前前插入分节符号CheckBox.Checked = True Then
            段前前插入分节符号CheckBox.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Empty text leaves all three labels as they were. Asc gives the first character's code in the
    ''' system ANSI code page and AscW gives its UTF-16 code. For "A" the label reads
    ''' "Asc=65|AscW=65". On Error Resume Next skips any step that throws.
    ''' </summary>
    Private Sub 自定义文本框TextBox_TextChanged(sender As Object, e As EventArgs) Handles 自定义文本框TextBox.TextChanged
        On Error Resume Next
        If Len(自定义文本框TextBox.Text) > 0 Then
            示例_Label.Text = 自定义文本框TextBox.Text
            修改特征字符Label.Text = 自定义文本框TextBox.Text
            自定义字符首字ASCLabel.Text = "Asc=" & Asc(自定义文本框TextBox.Text) & "|AscW=" & AscW(自定义文本框TextBox.Text)
        End If
    End Sub
    Private Sub 颜色_ColorPicker_ColorChanged(sender As Object, e As EventArgs) Handles 颜色ColorPicker.ColorChanged
        示例_Label.ForeColor = 颜色ColorPicker.Color
        中文字体FontPicker.ForeColor = 颜色ColorPicker.Color
        西文字体ComboBox.ForeColor = 颜色ColorPicker.Color
    End Sub
    ''' <summary>
    ''' Maps the alignment text onto the preview. "两端对齐" shares MiddleLeft with left alignment, and
    ''' "分散对齐" uses BottomCenter. Text that matches no case leaves the alignment unchanged.
    ''' </summary>
    Private Sub 对齐方式_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 对齐方式ComboBox.SelectedIndexChanged
        Select Case 对齐方式ComboBox.Text
            Case "左对齐" : 示例_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Case "居中" : 示例_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Case "右对齐" : 示例_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Case "两端对齐" : 示例_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Case "分散对齐" : 示例_Label.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        End Select
    End Sub
    ''' <summary>
    ''' "无缩进" sets the amount to zero and locks it. Any other choice restores 特殊格式度量值 and unlocks
    ''' it.
    ''' </summary>
    Private Sub 特殊格式_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 特殊格式ComboBox.SelectedIndexChanged
        If 特殊格式ComboBox.Text = "无缩进" Then
            特殊格式NumericUpDown.Value = 0
            特殊格式NumericUpDown.Enabled = False
        Else
            特殊格式NumericUpDown.Value = 特殊格式度量值
            特殊格式NumericUpDown.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The numbering font controls can only be used while the numbering part is handled separately.
    ''' </summary>
    Private Sub 序号部份单独处理_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 序号部份单独处理_CheckBox.CheckedChanged
        序号中文字体FontPicker.Enabled = 序号部份单独处理_CheckBox.Checked
        序号西文字体ComboBox.Enabled = 序号部份单独处理_CheckBox.Checked
    End Sub
    ''' <summary>
    ''' The space type and count after the number can only be edited while automatic correction is
    ''' on.
    ''' </summary>
    Private Sub 自动修正序号后的空格CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 自动修正序号后的空格CheckBox.CheckedChanged
        序号后空格类型ComboBox.Enabled = 自动修正序号后的空格CheckBox.Checked
        序号后空格的数量NumericUpDown.Enabled = 自动修正序号后的空格CheckBox.Checked
    End Sub
    ''' <summary>
    ''' Each choice sets the unit label, the range and a preset value, so any value the user typed
    ''' earlier is replaced. The range is set before Value because NumericUpDown rejects or clamps
    ''' values outside its range. For example, going from 固定值 (27) to 单倍行距 first clamps 27 to the
    ''' new maximum of 8, then sets it to 1.
    ''' </summary>
    Private Sub 行距_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 行距ComboBox.SelectedIndexChanged
        Select Case 行距ComboBox.SelectedItem.ToString
            ' Fixed and minimum spacing are in points, from 0 to 1200.
            Case "固定值"
                '磅
                多倍或固定行距Label.Text = "磅"
                行距NumericUpDown.Minimum = 0
                行距NumericUpDown.Maximum = 1200
                行距NumericUpDown.Value = 27
            Case "最小值"
                多倍或固定行距Label.Text = "磅"
                行距NumericUpDown.Minimum = 0
                行距NumericUpDown.Maximum = 1200
                行距NumericUpDown.Value = 20
            ' Multiple spacing is in lines, from 0.5 to 8. Unlisted items fall back to 1.5.
            Case "单倍行距"   '倍行
                多倍或固定行距Label.Text = "倍行"
                行距NumericUpDown.Minimum = 0.5
                行距NumericUpDown.Maximum = 8
                行距NumericUpDown.Value = 1
            Case "1.5倍行距"
                多倍或固定行距Label.Text = "倍行"
                行距NumericUpDown.Minimum = 0.5
                行距NumericUpDown.Maximum = 8
                行距NumericUpDown.Value = 1.5
            Case "2倍行距"
                多倍或固定行距Label.Text = "倍行"
                行距NumericUpDown.Minimum = 0.5
                行距NumericUpDown.Maximum = 8
                行距NumericUpDown.Value = 2
            Case Else
                多倍或固定行距Label.Text = "倍行"
                行距NumericUpDown.Minimum = 0.5
                行距NumericUpDown.Maximum = 8
                行距NumericUpDown.Value = 1.5
        End Select
    End Sub
    ''' <summary>
    ''' Bold and underline are tied together: checking either checks all three keep options, and
    ''' unchecking either clears all three. Each handler sets the other box to the state it already
    ''' has, so CheckedChanged does not fire again and the handlers do not loop.
    ''' </summary>
    Private Sub 保留加粗CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 保留加粗CheckBox.CheckedChanged
        If 保留加粗CheckBox.Checked = True Then
            保留下划线CheckBox.Checked = True
            保留删除线CheckBox.Checked = True
        Else
            保留下划线CheckBox.Checked = False
            保留删除线CheckBox.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the bold handler, so the three options stay in the same state whichever of these two
    ''' boxes is clicked.
    ''' </summary>
    Private Sub 保留下划线CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles 保留下划线CheckBox.CheckedChanged
        If 保留下划线CheckBox.Checked = True Then
            保留加粗CheckBox.Checked = True
            保留删除线CheckBox.Checked = True
        Else
            保留加粗CheckBox.Checked = False
            保留删除线CheckBox.Checked = False
        End If
    End Sub
#End Region

End Class
