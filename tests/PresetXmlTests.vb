' Checks that the XML settings file carries every paragraph-format preset through a save and a
' load, and what a load from a missing file gives. The presets are found by reflection through
' 已加载格式. The first test gives each preset its own values, saves, reloads into a second ClsSet and
' compares field by field, with ParagraphFormat compared property by property. The second test
' checks each preset's defaults.
Imports WdFlySet

''' <summary>Format presets in the XML settings file: XML所有字体段落格式保存 and XML所有字体段落格式加载.</summary>
Public Class PresetXmlTests
    ''' <summary>The presets the XML load fills: the ClsSet fields that hold a paragraph format after it.</summary>
    Private Shared Function 已加载格式(ByVal WFS As ClsSet) As List(Of Reflection.FieldInfo)
        ' Keeps only the fields whose Word_Paragraphs is set, so a preset the load did not fill is
        ' left out of both tests.
        Return GetType(ClsSet).GetFields().Where(Function(f) f.FieldType Is GetType(Struct_自定义格式) AndAlso CType(f.GetValue(WFS), Struct_自定义格式).Word_Paragraphs IsNot Nothing).ToList()
    End Function

    <Fact>
    Public Sub 保存后加载到新设置_每个格式原样返回()
        Dim 文件 As String = 临时文件("settings.xml")
        Dim A As ClsSet = 新设置()
        ' No file exists yet, so this load only fills A's presets with defaults, which gives each
        ' one a ParagraphFormat to edit.
        A.XML所有字体段落格式加载(文件)
        Dim i As Integer = 0
        For Each f In 已加载格式(A)
            Dim g As Struct_自定义格式 = f.GetValue(A)
            i += 1
            ' i counts presets from 1, so each preset gets its own colour, length and text, and a
            ' swap between presets shows. With the 161 presets the other test counts, i stays
            ' within the 0 to 255 that a colour byte allows.
            g.Boolean_是否显示 = False : g.Boolean_是否处理 = True : g.Color_颜色 = Color.FromArgb(255, i, i Mod 100, 100) : g.Len_判断长度 = i
            g.Boolean_序号单独处理 = True : g.Boolean_是否分节 = True : g.Boolean_段落包含域时处理格式 = True : g.Boolean_与样式关联 = True
            g.Str_特征字符串 = "特征" & i : g.Str_Font_西文字体 = "Arial" : g.Str_Font_序号西文字体 = "Courier New" : g.Str_序号后空格 = "" : g.Str_段尾标点 = "。；:"
            g.Boolean_自动修正序号后空格 = True : g.Boolean_修正序号要求分隔符 = True : g.Boolean_序号连续出现时处理格式 = True : g.Boolean_段尾有标点时处理格式 = True
            g.Boolean_保留上标 = False : g.Boolean_保留下标 = False : g.Boolean_保留斜体 = False : g.Boolean_保留下划线 = True : g.Boolean_保留加粗 = True : g.Boolean_保留删除线 = True
            g.Sng_段落小于等于设定字号值 = 9.5 : g.Sng_段落大于等于设定字号值 = 20
            ' Mod binds before +, so the size cycles through 10.5, 11.5 and 12.5.
            g.Font_中文字体 = New Font(FontFamily.GenericSerif, 10.5F + i Mod 3, FontStyle.Bold)
            g.Font_序号中文字体 = New Font(FontFamily.GenericMonospace, 12, FontStyle.Italic Or FontStyle.Underline)
            With g.Word_Paragraphs
                ' Every sixth preset gets an alignment that is no Word member, and the comparison
                ' requires it to come back as stored. For i = 5 that gives 9999999, outline level
                ' 6 and baseline 0.
                .Alignment = If(i Mod 6 = 5, 9999999, i Mod 6) : .OutlineLevel = 1 + i Mod 10 : .BaseLineAlignment = i Mod 5
                .LineSpacingRule = i Mod 6 : .LineSpacing = If(.LineSpacingRule = 3 Or .LineSpacingRule = 4, 20, 18)
                .CharacterUnitLeftIndent = 1.5 : .CharacterUnitRightIndent = 0.5 : .CharacterUnitFirstLineIndent = -2 : .LeftIndent = 10.5 : .RightIndent = 3
                .FirstLineIndent = -7.5 : .SpaceBefore = 6 : .SpaceAfter = 3 : .LineUnitBefore = 0.5 : .LineUnitAfter = 1
                .AutoAdjustRightIndent = 0 : .DisableLineHeightGrid = 0 : .WidowControl = -1 : .KeepWithNext = -1 : .KeepTogether = -1 : .PageBreakBefore = -1 : .NoLineNumber = -1
                .Hyphenation = 0 : .FarEastLineBreakControl = 0 : .WordWrap = -1 : .HangingPunctuation = 0 : .HalfWidthPunctuationOnTopOfLine = -1
                .AddSpaceBetweenFarEastAndAlpha = 0 : .AddSpaceBetweenFarEastAndDigit = 0
            End With
            ' Puts the edited g back into A's field so that the save below writes the new values.
            f.SetValue(A, g)
        Next
        A.XML所有字体段落格式保存(文件)

        Dim B As ClsSet = 新设置()
        ' A fresh ClsSet holds only what the save wrote, so any value the save drops shows up as a
        ' mismatch.
        B.XML所有字体段落格式加载(文件)
        For Each f In 已加载格式(B)
            Dim 实际 As Struct_自定义格式 = f.GetValue(B)
            ' 正文处理不加粗 is loaded from 正文处理's entry, so each preset is compared with the one its Name names.
            Dim 期望 As Struct_自定义格式 = GetType(ClsSet).GetField(实际.Name).GetValue(A)
            ' Word_Font and Word_序号Font are left out: the load builds them from the fonts compared here.
            For Each m In GetType(Struct_自定义格式).GetFields().Where(Function(x) x.FieldType IsNot GetType(Microsoft.Office.Interop.Word.Font))
                Dim x As Object = m.GetValue(期望), y As Object = m.GetValue(实际)
                If TypeOf x Is Microsoft.Office.Interop.Word.ParagraphFormat Then
                    ' Two distinct ParagraphFormat objects are compared through their property
                    ' values. Application and TabStops are objects rather than settings, so they
                    ' are skipped.
                    For Each p In x.GetType().GetProperties().Where(Function(q) q.Name <> "Application" AndAlso q.Name <> "TabStops")
                        Assert.True(Equals(p.GetValue(x), p.GetValue(y)), f.Name & "." & p.Name)
                    Next
                Else
                    Assert.True(Equals(x, y), f.Name & "." & m.Name)
                End If
            Next
        Next
        ' Both presets load from one entry, and every Chinese font was saved bold. Even so, bold
        ' comes back off (0) for 正文处理不加粗 and on (-1) for 正文处理.
        Assert.Equal(0, B.正文处理不加粗.Word_Font.Bold)
        Assert.Equal(-1, B.正文处理.Word_Font.Bold)
    End Sub

    <Fact>
    Public Sub 从不存在的文件加载_每个格式得到可用的缺省值()
        Dim 文件 As String = 临时文件("settings.xml")
        Dim WFS As ClsSet = 新设置()
        WFS.XML所有字体段落格式加载(文件)
        ' A load from a missing file must not create that file.
        Assert.False(IO.File.Exists(文件))
        Dim 格式 As List(Of Reflection.FieldInfo) = 已加载格式(WFS)
        Assert.Equal(161, 格式.Count)
        For Each f In 格式
            Dim g As Struct_自定义格式 = f.GetValue(WFS)
            Assert.NotNull(g.Word_Font) : Assert.NotNull(g.Word_序号Font)
            Assert.Equal({14.0F, 14.0F}, {g.Font_中文字体.Size, g.Font_序号中文字体.Size})
            Assert.Equal({g.Name, " ", "Times New Roman"}, {g.Str_特征字符串, g.Str_序号后空格, g.Str_Font_西文字体})
            Assert.Equal({True, False, True, False}, {g.Boolean_是否显示, g.Boolean_是否处理, g.Boolean_保留上标, g.Boolean_保留加粗})
            ' The dialog's spin boxes for these thresholds start at 1.
            Assert.Equal({10.0F, 18.0F}, {g.Sng_段落小于等于设定字号值, g.Sng_段落大于等于设定字号值})
            With g.Word_Paragraphs
                Assert.Equal({4, 10, 4, 5}, {CInt(.Alignment), CInt(.OutlineLevel), CInt(.BaseLineAlignment), CInt(.LineSpacingRule)})
                Assert.Equal(12.0F, .LineSpacing)
                Assert.Equal({1, 1, 0, 0}, {.Hyphenation, .AutoAdjustRightIndent, .WidowControl, .KeepWithNext})
            End With
        Next
    End Sub
End Class
