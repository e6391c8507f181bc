' Tests the format dialog (ClsStyle) end to end. Each test opens it through 运行, which shows it on
' presets that were loaded and then saved to a new SQLite file, and runs the test's action once
' the dialog is shown. A timer answers every other window the dialog opens. The helpers find
' controls by name, so a test sets values as a user would; 点击 first brings a button's tab to the
' front. Tests then check the ClsSet slots and what a reload from the file returns. xUnit makes a
' new instance for each test, so 消息 and 回答 start empty every time.
Imports WdFlySet
Imports Com.Windows.Forms
Imports LaMarvin.Windows.Forms
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Drives the format dialog through its controls, found by name, on presets from a real load;
''' every message or input box it opens is answered from code.
''' </summary>
Public Class DialogTests
    ''' <summary>
    ''' Texts of the message boxes closed by 应答其他窗体, in the order they appeared; tests expect it
    ''' empty or holding exactly the texts they name.
    ''' </summary>
    Private ReadOnly 消息 As New List(Of String)
    ''' <summary>
    ''' Text typed into any input box the dialog opens; it stays Nothing unless a test sets it
    ''' first.
    ''' </summary>
    Private 回答 As String
    ''' <summary>
    ''' The SQLite settings file the dialog saves into and the tests reload from.
    ''' </summary>
    Private 文件 As String
    Private WFS As ClsSet

    Public Sub New()
        ' 新设置 gives a ClsSet that already has Word, a progress display and its initial parameters.
        WFS = 新设置()
        文件 = 临时文件("Setting.db3")
        ' The presets come from the XML file beside 文件, with the same name and the .xml extension.
        WFS.XML所有字体段落格式加载(IO.Path.ChangeExtension(文件, ".xml"))
        ' Saving every preset here makes the Style table exist before any dialog opens, so tests
        ' that reload with 普通DB3所有字体段落格式加载 find a row for each preset.
        WFS.DB3所有字体段落格式保存(文件)
        ' The dialog edits Public_当前使用的格式, so every test that does not choose another format works
        ' on 中文_第X章.
        WFS.Public_当前使用的格式 = WFS.中文_第X章
    End Sub

    ''' <summary>Opens the dialog, runs 操作 once it is shown, and closes it if 操作 left it open.</summary>
    Private Function 运行(ByVal 操作 As Action(Of ClsStyle)) As DialogResult
        Dim F As New ClsStyle
        Dim 错误 As Exception = Nothing
        ' The timer ticks every 50 ms while the dialog is open, so boxes opened from the dialog's
        ' handlers are answered without the test blocking; it is started in Shown and stopped
        ' after the dialog returns.
        Dim 应答 As New Timer With {.Interval = 50}
        AddHandler 应答.Tick, Sub() 应答其他窗体(F)
        ' The action runs inside Shown, so the controls already hold the current format. Its
        ' exception is kept rather than thrown, so the dialog can still close and 字体和段落格式 can
        ' return.
        AddHandler F.Shown, Sub()
                                应答.Start()
                                Try
                                    操作(F)
                                Catch ex As Exception
                                    错误 = ex
                                End Try
                                ' If the action neither confirmed nor cancelled, for example when
                                ' a check refused OK, DialogResult is still None; closing here
                                ' keeps the test from hanging on an open dialog.
                                If F.DialogResult = DialogResult.None Then F.Close()
                            End Sub
        ' 字体和段落格式 shows the dialog for WFS and 文件 and returns once it closes; the whole Shown
        ' handler runs during this call.
        F.字体和段落格式(WFS, 文件)
        应答.Stop()
        ' The action's failure is rethrown only after the dialog is gone, wrapped so that the
        ' original exception and its stack stay as InnerException.
        If 错误 IsNot Nothing Then Throw New Exception(错误.Message, 错误)
        Return F.DialogResult
    End Function

    ''' <summary>Keeps the text of a message box and closes it; an input box gets 回答 and OK.</summary>
    Private Sub 应答其他窗体(ByVal F As Form)
        ' The list is copied because closing a form changes Application.OpenForms during the loop.
        For Each 窗体 As Form In Application.OpenForms.Cast(Of Form).ToList()
            If 窗体 Is F Then Continue For
            ' A form with a TextBox anywhere in its control tree and an AcceptButton is answered
            ' as an input box; every other form is treated as a message box.
            Dim 输入 As TextBox = 全部控件(窗体).OfType(Of TextBox).FirstOrDefault()
            If 输入 IsNot Nothing AndAlso 窗体.AcceptButton IsNot Nothing Then
                输入.Text = 回答
                窗体.AcceptButton.PerformClick()
            Else
                ' The text is read from a non-public field msgbox_text when the form's type has
                ' one; otherwise the window caption is kept.
                Dim 文本 = 窗体.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                消息.Add(If(文本 Is Nothing, 窗体.Text, CStr(文本.GetValue(窗体))))
                窗体.Close()
            End If
        Next
    End Sub

    Private Shared Function 全部控件(ByVal 父 As Control) As IEnumerable(Of Control)
        ' Returns each control before its own descendants, depth first; {c} wraps the control so
        ' it can be concatenated with the recursion. A parent with no controls gives an empty
        ' sequence.
        Return 父.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(全部控件(c)))
    End Function

    Private Shared Function 控件(Of T As Control)(ByVal F As Form, ByVal 名称 As String) As T
        ' Find with True searches nested containers. Single throws when the name is missing or
        ' used twice, so a renamed control fails the test at once.
        Return CType(F.Controls.Find(名称, True).Single(), T)
    End Function

    Private Shared Sub 点击(ByVal F As Form, ByVal 名称 As String)
        Dim 按钮 As Button = 控件(Of Button)(F, 名称)
        Dim 父 As Control = 按钮.Parent
        ' Walks up to the enclosing TabPage, if there is one. WinForms' PerformClick does nothing
        ' on a button that cannot be selected, such as one on a hidden tab.
        While 父 IsNot Nothing AndAlso TypeOf 父 IsNot TabPage
            父 = 父.Parent
        End While
        ' The TabPage's parent is cast to TabControl, and its tab is selected before the click.
        If 父 IsNot Nothing Then CType(父.Parent, TabControl).SelectedTab = 父
        按钮.PerformClick()
    End Sub

    <Fact>
    Public Sub OK_saves_the_changed_format_to_its_Style_row_and_slot()
        ' A 16 pt bold font; the checks below expect exactly this size and Bold, both in the slot
        ' and after a reload.
        Dim 字体 As New Font(FontFamily.GenericSerif, 16, FontStyle.Bold)
        ' Each unit ComboBox is set before its NumericUpDown, so the number is read in the unit
        ' the text names: centimetres for the left indent, characters for the first line indent,
        ' points for space before.
        Dim 结果 = 运行(Sub(F)
                          控件(Of FontPicker)(F, "中文字体FontPicker").Value = 字体
                          控件(Of ColorPicker)(F, "颜色ColorPicker").Color = Color.Blue
                          控件(Of ComboBox)(F, "对齐方式ComboBox").Text = "右对齐"
                          控件(Of ComboBox)(F, "左缩进ComboBox").Text = "左(厘米)"
                          控件(Of NumericUpDown)(F, "左缩进NumericUpDown").Value = 1.5D
                          控件(Of ComboBox)(F, "特殊格式缩进单位ComboBox").Text = "缩进(字符)"
                          控件(Of ComboBox)(F, "特殊格式ComboBox").Text = "首行缩进"
                          控件(Of NumericUpDown)(F, "特殊格式NumericUpDown").Value = 2
                          控件(Of ComboBox)(F, "段前距ComboBox").Text = "段前(磅)"
                          控件(Of NumericUpDown)(F, "段前距NumericUpDown").Value = 6
                          控件(Of ComboBox)(F, "行距ComboBox").Text = "固定值"
                          控件(Of NumericUpDown)(F, "行距NumericUpDown").Value = 20
                          控件(Of CheckBox)(F, "段落添加制表位CheckBox").Checked = True
                          控件(Of ComboBox)(F, "段落制表位位置ComboBox").Text = "2,4.5"
                          控件(Of ComboBox)(F, "段落制表位对齐ComboBox").Text = "制表位小数点"
                          点击(F, "OK_Button")
                      End Sub)
        Assert.Equal(DialogResult.OK, 结果)
        ' OK with no message box means every field passed the dialog's checks.
        Assert.Empty(消息)
        ' A second ClsSet loaded from 文件 shows what OK wrote to the Style row, not only what it
        ' put in the slot in memory.
        Dim 重载 As ClsSet = 新设置()
        重载.普通DB3所有字体段落格式加载(文件)
        For Each 格式 In {WFS.中文_第X章, 重载.中文_第X章}
            Assert.Equal(16, 格式.Font_中文字体.Size)
            Assert.True(格式.Font_中文字体.Bold)
            Assert.Equal(Color.Blue.ToArgb(), 格式.Color_颜色.ToArgb())
            With 格式.Word_Paragraphs
                Assert.Equal(Word.WdParagraphAlignment.wdAlignParagraphRight, .Alignment)
                ' The 1.5 entered in centimetres is kept in points: 1.5 × 72 / 2.54 ≈ 42.52,
                ' compared to two decimal places.
                Assert.Equal(1.5F * 72 / 2.54F, .LeftIndent, 2)
                Assert.Equal(2, .CharacterUnitFirstLineIndent)
                Assert.Equal(6, .SpaceBefore)
                Assert.Equal(Word.WdLineSpacing.wdLineSpaceExactly, .LineSpacingRule)
                Assert.Equal(20, .LineSpacing)
                ' "2,4.5" yields two stops, and each takes the decimal alignment chosen by
                ' "制表位小数点".
                Assert.Equal(2, .TabStops.Count)
                Assert.All(.TabStops, Sub(t) Assert.Equal(Word.WdTabAlignment.wdAlignTabDecimal, t.Alignment))
            End With
        Next

        ' 数字_5Ji has a slot and a Word style of its own: its OK leaves 正文处理 as it was.
        ' Its 竖线 tab stop is Word's bar tab.
        Dim 正文对齐 = WFS.正文处理.Word_Paragraphs.Alignment
        ' 数字_5Ji becomes the format the dialog edits for this second run.
        WFS.Public_当前使用的格式 = WFS.数字_5Ji
        运行(Sub(F)
               控件(Of ComboBox)(F, "对齐方式ComboBox").Text = "右对齐"
               控件(Of CheckBox)(F, "段落添加制表位CheckBox").Checked = True
               控件(Of ComboBox)(F, "段落制表位位置ComboBox").Text = "3"
               控件(Of ComboBox)(F, "段落制表位对齐ComboBox").Text = "制表位竖线对齐"
               点击(F, "复制到样式Button")
               ' After 复制到样式, the style box names the Word style made for the preset, its name
               ' prefixed with Wd_.
               Assert.Equal("Wd_数字_5Ji", 控件(Of ComboBox)(F, "选定样式ComboBox").Text)
               点击(F, "OK_Button")
           End Sub)
        ' OK on 数字_5Ji must leave 正文处理's name and alignment unchanged while 数字_5Ji takes the right
        ' alignment.
        Assert.Equal("正文处理", WFS.正文处理.Name)
        Assert.Equal(正文对齐, WFS.正文处理.Word_Paragraphs.Alignment)
        Assert.Equal(Word.WdParagraphAlignment.wdAlignParagraphRight, WFS.数字_5Ji.Word_Paragraphs.Alignment)
        Assert.Equal(Word.WdTabAlignment.wdAlignTabBar, WFS.数字_5Ji.Word_Paragraphs.TabStops.Single().Alignment)
    End Sub

    <Fact>
    Public Sub Cancel_leaves_the_slot_and_the_file_as_they_were()
        ' The size before the dialog; Cancel must leave it both in memory and in the file.
        Dim 原字号 As Single = WFS.中文_第X章.Font_中文字体.Size
        ' 30 pt is set in the picker, so a Cancel that saved anything would show up as size 30.
        Dim 结果 = 运行(Sub(F)
                          控件(Of FontPicker)(F, "中文字体FontPicker").Value = New Font(FontFamily.GenericSerif, 30)
                          点击(F, "Cancel_Button")
                      End Sub)
        Assert.Equal(DialogResult.Cancel, 结果)
        Dim 重载 As ClsSet = 新设置()
        重载.普通DB3所有字体段落格式加载(文件)
        Assert.Equal(原字号, WFS.中文_第X章.Font_中文字体.Size)
        Assert.Equal(原字号, 重载.中文_第X章.Font_中文字体.Size)
    End Sub

    <Fact>
    Public Sub An_empty_feature_text_is_refused_and_the_dialog_stays_open()
        ' Read inside the action, because the dialog is already closed when 运行 returns.
        Dim 仍打开 As Boolean
        运行(Sub(F)
               控件(Of TextBox)(F, "自定义文本框TextBox").Text = ""
               点击(F, "OK_Button")
               仍打开 = F.Visible AndAlso F.DialogResult = DialogResult.None
           End Sub)
        Assert.True(仍打开)
        ' Exactly one message, so the refusal showed a single box with this text.
        Assert.Equal({"自定义字符不能为空！"}, 消息)
    End Sub

    <Fact>
    Public Sub A_custom_feature_text_may_not_start_with_a_number_character()
        ' 自定义1 is the format edited here.
        WFS.Public_当前使用的格式 = WFS.自定义1
        Dim 原特征 As String = WFS.自定义1.Str_特征字符串
        运行(Sub(F)
               控件(Of TextBox)(F, "自定义文本框TextBox").Text = "第一条"
               点击(F, "OK_Button")
           End Sub)
        ' Only part of the message is compared; the refused OK must also leave the stored feature
        ' text unchanged.
        Assert.Contains("不能位于自定义字符开头", 消息.Single())
        Assert.Equal(原特征, WFS.自定义1.Str_特征字符串)
    End Sub

    <Fact>
    Public Sub Loading_shows_every_kept_local_format_as_stored()
        ' Public_当前使用的格式 is a structure field, so these writes change only that copy. 中文_第X章 reads
        ' False afterwards only if the dialog shows both flags and OK writes them back.
        WFS.Public_当前使用的格式.Boolean_保留上标 = False
        WFS.Public_当前使用的格式.Boolean_保留下标 = False
        运行(Sub(F) 点击(F, "OK_Button"))
        Assert.False(WFS.中文_第X章.Boolean_保留上标)
        Assert.False(WFS.中文_第X章.Boolean_保留下标)
    End Sub

    <Fact>
    Public Sub Copy_to_and_import_from_the_custom_slots_and_body_text()
        ' The sizes differ, 9 and 11 pt, so each import can be told apart by the picker's size.
        WFS.自定义15.Font_中文字体 = New Font(FontFamily.GenericMonospace, 9)
        WFS.正文处理.Font_中文字体 = New Font(FontFamily.GenericSansSerif, 11)
        ' Each import only fills the controls. The size read after each click gives 9 then 11, and
        ' OK saves the last one, 11, into 中文_第X章.
        Dim 导入字号 As New List(Of Single)
        运行(Sub(F)
               点击(F, "复制到自定义1Button")
               点击(F, "从自定义3导入Button")
               导入字号.Add(控件(Of FontPicker)(F, "中文字体FontPicker").Value.Size)
               点击(F, "从正文文本导入Button")
               导入字号.Add(控件(Of FontPicker)(F, "中文字体FontPicker").Value.Size)
               点击(F, "OK_Button")
           End Sub)
        ' The copy keeps the target's own Name and Style_Index and takes the current format,
        ' feature text included.
        Assert.Equal("自定义13", WFS.自定义13.Name)
        Assert.Equal(E_StyleIndex.自定义13, WFS.自定义13.Style_Index)
        Assert.Equal(WFS.中文_第X章.Str_特征字符串, WFS.自定义13.Str_特征字符串)
        Assert.Equal({9.0F, 11.0F}, 导入字号)
        Assert.Equal("中文_第X章", WFS.中文_第X章.Name)
        Assert.Equal(11, WFS.中文_第X章.Font_中文字体.Size)
    End Sub

    <Fact>
    Public Sub Copy_to_and_import_from_a_Word_style()
        ' 标题 1 is given values that differ from 中文_第X章: 22 pt, bold, red (RGB 255,0,0) and
        ' centred, so the import is visible in every checked field.
        Dim 标题1 As Word.Style = WFS.oWORD.ActiveDocument.Styles("标题 1")
        标题1.Font = New Word.Font With {.NameFarEast = FontFamily.GenericSerif.Name, .NameAscii = FontFamily.GenericSansSerif.Name, .Size = 22, .Bold = -1, .Color = RGB(255, 0, 0)}
        标题1.ParagraphFormat = New Word.ParagraphFormat With {.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter}
        ' A copy of the structure taken before the dialog, so the copied Word style can be
        ' compared with the format as it was before the import.
        Dim 原格式 As Struct_自定义格式 = WFS.中文_第X章
        运行(Sub(F)
               点击(F, "复制到样式Button")
               控件(Of ComboBox)(F, "选定样式ComboBox").Text = "标题 1"
               点击(F, "从样式导入Button")
               点击(F, "OK_Button")
           End Sub)
        ' 复制到样式 ran before the import, so Wd_中文_第X章 must carry the old size and alignment.
        Dim 复制 As Word.Style = WFS.oWORD.ActiveDocument.Styles("Wd_中文_第X章")
        Assert.Equal(原格式.Font_中文字体.Size, 复制.Font.Size)
        Assert.Equal(原格式.Word_Paragraphs.Alignment, 复制.ParagraphFormat.Alignment)
        ' After 从样式导入 and OK, the slot holds 标题 1's values; RGB(255, 0, 0) compares equal to
        ' Color.Red by ARGB.
        With WFS.中文_第X章
            Assert.Equal(22, .Font_中文字体.Size)
            Assert.True(.Font_中文字体.Bold)
            Assert.Equal(Color.Red.ToArgb(), .Color_颜色.ToArgb())
            Assert.Equal(Word.WdParagraphAlignment.wdAlignParagraphCenter, .Word_Paragraphs.Alignment)
        End With
    End Sub

    <Fact>
    Public Sub 文中提取_takes_the_font_and_paragraph_format_of_the_selection()
        ' The document range carries a 15.5 pt bold font, centring, outline level 2, a
        ' two-character first line indent and one decimal tab stop at 3 cm.
        Dim 范围 As New Word.Range With {.Text = "第一章 总则"}
        范围.Font = New Word.Font With {.Name = FontFamily.GenericSerif.Name, .NameAscii = FontFamily.GenericSansSerif.Name, .Size = 15.5F, .Bold = -1}
        范围.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        范围.ParagraphFormat.OutlineLevel = Word.WdOutlineLevel.wdOutlineLevel2
        范围.ParagraphFormat.CharacterUnitFirstLineIndent = 2
        范围.ParagraphFormat.TabStops.Add(WFS.oWORD.CentimetersToPoints(3), Word.WdTabAlignment.wdAlignTabDecimal)
        范围.ParagraphFormat.LineUnitBefore = 0.5F : 范围.ParagraphFormat.SpaceBefore = 6
        范围.ParagraphFormat.LineUnitAfter = 1 : 范围.ParagraphFormat.SpaceAfter = 3
        ' 文中提取 reads from the current Selection, so the prepared range is made the selection
        ' first.
        WFS.oWORD.Selection.Range = 范围
        运行(Sub(F)
               点击(F, "文中提取Button")
               控件(Of CheckBox)(F, "段落添加制表位CheckBox").Checked = True
               点击(F, "OK_Button")
           End Sub)
        Dim 重载 As ClsSet = 新设置()
        重载.普通DB3所有字体段落格式加载(文件)
        ' The box ticked after extraction makes OK keep the tab stops, so the reloaded row has the
        ' single decimal stop.
        Assert.Equal(Word.WdTabAlignment.wdAlignTabDecimal, 重载.中文_第X章.Word_Paragraphs.TabStops.Single().Alignment)
        With WFS.中文_第X章
            ' The 15.5 pt in the document comes back as 16 in the preset.
            Assert.Equal(16, .Font_中文字体.Size)
            Assert.True(.Font_中文字体.Bold)
            Assert.Equal(FontFamily.GenericSansSerif.Name, .Str_Font_西文字体)
            Assert.Equal(Word.WdParagraphAlignment.wdAlignParagraphCenter, .Word_Paragraphs.Alignment)
            Assert.Equal(Word.WdOutlineLevel.wdOutlineLevel2, .Word_Paragraphs.OutlineLevel)
            Assert.Equal(2, .Word_Paragraphs.CharacterUnitFirstLineIndent)
            ' The stop at 3 cm is kept as the text "3", and its alignment as "制表位小数点对齐".
            Assert.Equal("3", .Str_段落制表位位置)
            Assert.Equal("制表位小数点对齐", .Str_段落制表位对齐)
            ' The line unit before, 0.5, is taken from the range along with the rest.
            Assert.Equal(0.5F, .Word_Paragraphs.LineUnitBefore)
        End With
        ' The document's own spacing is only read.
        Assert.Equal({6.0F, 3.0F}, {范围.ParagraphFormat.SpaceBefore, 范围.ParagraphFormat.SpaceAfter})
    End Sub

    <Fact>
    Public Sub 取消断字_is_ticked_where_hyphenation_is_off()
        ' The preset starts with hyphenation on (-1 is Word's True), and the range below has it
        ' off (0).
        WFS.中文_第X章.Word_Paragraphs.Hyphenation = -1
        Dim 范围 As New Word.Range With {.Text = "第一章 总则"}
        范围.Font = New Word.Font With {.Name = FontFamily.GenericSerif.Name, .Size = 12}
        范围.ParagraphFormat.Hyphenation = 0
        WFS.oWORD.Selection.Range = 范围
        Dim 勾选 As New List(Of Boolean)
        运行(Sub(F)
               ' The box must be unticked for the preset, then ticked once 文中提取 reads the range;
               ' after OK the preset stores 0.
               Dim 取消断字 As CheckBox = 控件(Of CheckBox)(F, "取消断字CheckBox")
               勾选.Add(取消断字.Checked)
               点击(F, "文中提取Button")
               勾选.Add(取消断字.Checked)
               点击(F, "OK_Button")
           End Sub)
        Assert.Equal({False, True}, 勾选.ToArray())
        Assert.Equal(0, WFS.中文_第X章.Word_Paragraphs.Hyphenation)
    End Sub

    <Fact>
    Public Sub The_colour_menu_takes_each_colour_of_the_first_selected_character()
        ' The range gets four different colours: font, highlight, shading background and shading
        ' foreground.
        Dim 范围 As New Word.Range With {.Text = "红字", .HighlightColorIndex = 7}
        范围.Font.Color = RGB(255, 0, 0)
        范围.Shading.BackgroundPatternColor = RGB(0, 128, 0)
        范围.Shading.ForegroundPatternColor = RGB(0, 0, 255)
        WFS.oWORD.Selection.Range = 范围
        Dim 颜色 As New List(Of Integer)
        运行(Sub(F)
               ' Each menu item loads one colour into the picker, read after each click in the
               ' order listed; OK is never clicked, so 运行 closes the dialog.
               Dim 选色 As ColorPicker = 控件(Of ColorPicker)(F, "颜色ColorPicker")
               For Each 项 In {"字体颜色ToolStripMenuItem", "提取突出显示颜色ToolStripMenuItem", "提取底纹背景色ToolStripMenuItem", "提取底纹前景色ToolStripMenuItem"}
                   选色.ContextMenuStrip.Items(项).PerformClick()
                   颜色.Add(选色.Color.ToArgb())
               Next
           End Sub)
        ' RGB(0, 128, 0) and RGB(0, 0, 255) compare equal to Color.Green and Color.Blue by ARGB.
        Assert.Equal({Color.Red.ToArgb(), Color.Yellow.ToArgb(), Color.Green.ToArgb(), Color.Blue.ToArgb()}, 颜色.ToArray())
    End Sub

    <Fact>
    Public Sub 修改特征字符_takes_the_new_feature_text_from_its_input_box()
        回答 = "第X章新"
        运行(Sub(F)
               点击(F, "修改特征字符Button")
               点击(F, "OK_Button")
           End Sub)
        ' The text typed by 应答其他窗体 becomes the feature text, and OK keeps it.
        Assert.Equal("第X章新", WFS.中文_第X章.Str_特征字符串)
    End Sub

    <Fact>
    Public Sub A_format_without_first_line_indent_shows_无缩进_and_locks_its_amount()
        ' 可改 starts True, so the test passes only if the action ran and found the amount box
        ' disabled.
        Dim 选项 As String = Nothing, 可改 As Boolean = True
        运行(Sub(F)
               选项 = 控件(Of ComboBox)(F, "特殊格式ComboBox").Text
               可改 = 控件(Of NumericUpDown)(F, "特殊格式NumericUpDown").Enabled
           End Sub)
        Assert.Equal("无缩进", 选项)
        Assert.False(可改)
    End Sub
End Class
