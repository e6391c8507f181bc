' Tests the Style table by round-tripping every preset field of ClsSet. 改过的设置 gives each preset
' values of its own, 摘要 turns every preset into text, and the tests compare the summaries of the
' source and of the reloaded ClsSet. Presets are found by reflection, as fields of type
' Struct_自定义格式, so a new preset field joins these tests unchanged. Other tests change the table
' with SQL to check missing columns and a missing table.
Imports System.Reflection
Imports WdFlySet
Imports Word = Microsoft.Office.Interop.Word

''' <summary>Format presets in the SQLite Style table: save all, the two loaders, the dialog's save.</summary>
Public Class PresetDb3Tests
    ''' <summary>
    ''' All public ClsSet fields of the preset type, Public_当前使用的格式 and 正文处理不加粗 included; 已改预设
    ''' removes those two.
    ''' </summary>
    Private Shared ReadOnly 预设字段 As FieldInfo() = GetType(ClsSet).GetFields().Where(Function(f) f.FieldType Is GetType(Struct_自定义格式)).ToArray()
    ''' <summary>The dialog's tab alignment texts and the Word alignment each stands for.</summary>
    Private Shared ReadOnly 对齐 As String() = {"制表位左对齐", "制表位居中", "制表位右对齐", "制表位小数点", "制表位竖线对齐"}
    ''' <summary>
    ''' In the same order as 对齐, so 对齐(k) and 制表位(k) describe the same alignment.
    ''' </summary>
    Private Shared ReadOnly 制表位 As Word.WdTabAlignment() = {0, 1, 2, 3, 4}

    ''' <summary>
    ''' Presets loaded from a Style table of names only (every value a default), then every one
    ''' changed in code, the i-th preset with values of its own.
    ''' </summary>
    Private Shared Function 改过的设置() As ClsSet
        ' Loading a table that holds only names gives each listed preset a loaded, default state
        ' before the changes.
        Dim 文件 As String = 临时文件("names.db3")
        执行SQL(文件, "CREATE TABLE Style(ID INTEGER PRIMARY KEY, 名称 VARCHAR(100))")
        For Each f In 预设字段
            执行SQL(文件, "INSERT INTO Style(名称) VALUES (?)", f.Name)
        Next
        Dim WFS As ClsSet = 新设置()
        WFS.普通DB3所有字体段落格式加载(文件)
        Dim i As Integer = 0
        ' i counts from 1 for each preset, so values built from i differ from one preset to the
        ' next. For i = 3: font size 10 + 3 Mod 7 = 13, italic because 3 is odd, and tab alignment
        ' 对齐(3) = "制表位小数点".
        For Each f In 已改预设(WFS)
            i += 1
            ' As ValueType, so that SetValue changes this box (VB copies a boxed value held As Object).
            Dim o As ValueType = f.GetValue(WFS)
            For Each b In GetType(Struct_自定义格式).GetFields().Where(Function(x) x.Name.StartsWith("Boolean_"))
                ' Each Boolean_ field takes True when i plus the field's metadata token is
                ' divisible by 3, so the flags differ across fields and across presets.
                b.SetValue(o, (i + b.MetadataToken) Mod 3 = 0)
            Next
            ' The boxed structure is copied out into g; the changed copy is written back by
            ' SetValue at the end of the loop.
            Dim g As Struct_自定义格式 = o
            g.Boolean_是否处理 = True
            g.Boolean_段落添加制表位 = True
            g.Color_颜色 = Color.FromArgb(255, i, 100, 200)
            g.Font_中文字体 = New Font("DejaVu Serif", 10 + i Mod 7, If(i Mod 2 = 0, FontStyle.Bold, FontStyle.Italic))
            g.Font_序号中文字体 = New Font("DejaVu Sans Mono", 9 + i Mod 5, FontStyle.Underline)
            g.Str_Font_西文字体 = "DejaVu Sans"
            g.Str_Font_序号西文字体 = "DejaVu Sans Mono"
            g.Word_Font = New Word.Font With {.Name = "DejaVu Serif", .Size = 10 + i Mod 7, .Bold = If(i Mod 2 = 0, -1, 0), .Color = RGB(i, 100, 200)}
            g.Word_序号Font = New Word.Font With {.Name = "DejaVu Sans Mono", .Size = 9 + i Mod 5}
            ' 中文_表标题 gets "表", and every other preset gets "特" followed by its number.
            g.Str_特征字符串 = If(g.Name = "中文_表标题", "表", "特" & i)
            g.Str_序号后空格 = "、"
            g.Str_段尾标点 = "。" & i
            g.Len_判断长度 = 20 + i
            g.Sng_段落小于等于设定字号值 = 8.5
            g.Sng_段落大于等于设定字号值 = 22 + i
            g.Style_段落超过长度时处理格式 = E_StyleIndex.忽略处理
            g.Style_段尾有标点时处理格式 = E_StyleIndex.忽略处理
            g.Style_序号连续出现时处理格式 = E_StyleIndex.忽略处理
            g.Style_段落包含域时处理格式 = E_StyleIndex.正文处理
            g.Str_段落制表位位置 = "1.5,4," & (5 + i Mod 3)
            g.Str_段落制表位对齐 = 对齐(i Mod 5)
            g.Sng_段落制表位最大值 = 5 + i Mod 3
            ' Word flags use -1 for True and 0 for False; the spacing rule alternates between 3
            ' and 5 with i's parity.
            g.Word_Paragraphs = New Word.ParagraphFormat With {.Alignment = i Mod 4, .OutlineLevel = i Mod 10 + 1, .BaseLineAlignment = i Mod 4,
                .LeftIndent = i, .RightIndent = i / 4, .CharacterUnitLeftIndent = 1, .CharacterUnitRightIndent = 0.5, .FirstLineIndent = 21,
                .CharacterUnitFirstLineIndent = 2, .SpaceBefore = i Mod 12, .LineUnitBefore = 0.5, .SpaceAfterAuto = -1,
                .LineSpacingRule = If(i Mod 2 = 0, 3, 5), .LineSpacing = If(i Mod 2 = 0, 16 + i Mod 4, 18),
                .AutoAdjustRightIndent = 0, .DisableLineHeightGrid = -1, .WidowControl = -1, .KeepWithNext = -1, .KeepTogether = -1,
                .PageBreakBefore = -1, .NoLineNumber = -1, .Hyphenation = 0, .FarEastLineBreakControl = 0, .WordWrap = -1,
                .HangingPunctuation = 0, .HalfWidthPunctuationOnTopOfLine = -1, .AddSpaceBetweenFarEastAndAlpha = 0, .AddSpaceBetweenFarEastAndDigit = 0}
            For Each 位置 In {1.5F, 4.0F, 5.0F + i Mod 3}
                ' The three stops match the positions text "1.5,4,n", with n = 5 + i Mod 3,
                ' converted from centimetres to points.
                g.Word_Paragraphs.TabStops.Add(g.Word_Paragraphs.Application.CentimetersToPoints(位置), 制表位(i Mod 5))
            Next
            f.SetValue(WFS, g)
        Next
        Return WFS
    End Function

    ''' <summary>The presets the Style table holds: every loaded one but 正文处理不加粗 and the dialog's copy.</summary>
    Private Shared Function 已改预设(ByVal WFS As ClsSet) As IEnumerable(Of FieldInfo)
        ' Presets whose Word_Paragraphs is Nothing are left out as well, so only presets loaded
        ' from the table take part.
        Return 预设字段.Where(Function(f) f.Name <> "正文处理不加粗" AndAlso f.Name <> "Public_当前使用的格式" AndAlso CType(f.GetValue(WFS), Struct_自定义格式).Word_Paragraphs IsNot Nothing)
    End Function

    ''' <summary>Every field of every preset as text, the Word objects by their properties.</summary>
    Private Shared Function 摘要(ByVal WFS As ClsSet) As String
        Dim 项 As New List(Of String)
        For Each f In 已改预设(WFS)
            Dim g As Struct_自定义格式 = f.GetValue(WFS)
            For Each x In GetType(Struct_自定义格式).GetFields()
                Dim v As Object = x.GetValue(g)
                ' Each value becomes text that compares by content: fonts as invariant strings,
                ' colours as ARGB, and Word fonts as name/size/bold, with the colour added for
                ' Word_Font only.
                If TypeOf v Is Font Then v = New FontConverter().ConvertToInvariantString(v)
                If TypeOf v Is Color Then v = CType(v, Color).ToArgb()
                If TypeOf v Is Word.Font Then v = v.Name & "/" & v.Size & "/" & v.Bold & If(x.Name = "Word_Font", "/" & v.Color, "")
                ' A paragraph format lists every property except Application and TabStops, then
                ' each tab stop as position/alignment.
                If TypeOf v Is Word.ParagraphFormat Then v = String.Join(",", GetType(Word.ParagraphFormat).GetProperties().Where(Function(p) p.Name <> "Application" AndAlso p.Name <> "TabStops").Select(Function(p) p.Name & "=" & CStr(p.GetValue(v)))) &
                    String.Join("", CType(v.TabStops, Word.TabStops).Select(Function(t) "|" & t.Position & "/" & t.Alignment))
                项.Add(f.Name & "." & x.Name & "=" & CStr(v))
            Next
        Next
        Return String.Join(vbLf, 项)
    End Function

    Private Shared Function 读表(ByVal 文件 As String) As DataTable
        Dim 表 As New DataTable
        Using conn As New System.Data.SQLite.SQLiteConnection("Data Source=" & 文件)
            ' The adapter opens the connection for the fill and closes it again.
            Call New System.Data.SQLite.SQLiteDataAdapter("SELECT * FROM Style", conn).Fill(表)
        End Using
        Return 表
    End Function

    <Fact>
    Public Sub DB3所有字体段落格式保存_writes_one_row_per_preset()
        Dim 源 As ClsSet = 改过的设置()
        Dim 文件 As String = 临时文件("style.db3")
        源.DB3所有字体段落格式保存(文件)
        Dim 预期 = 已改预设(源).Select(Function(f) CType(f.GetValue(源), Struct_自定义格式)).Select(Function(g) String.Join("|", g.Name, g.Str_特征字符串, g.Color_颜色.ToArgb(), g.Str_段落制表位对齐, g.Len_判断长度))
        Dim 实际 = 读表(文件).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("名称"), r("Str_特征字符串"), r("Color_颜色"), r("Str_段落制表位对齐"), r("Len_判断长度")))
        ' One row per preset: 160 in all.
        Assert.Equal(160, 实际.Count())
        ' Both sides are sorted, so only the rows' content is compared, not their order.
        Assert.Equal(预期.OrderBy(Function(x) x), 实际.OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub 普通DB3所有字体段落格式加载_brings_every_preset_back()
        Dim 源 As ClsSet = 改过的设置()
        Dim 文件 As String = 临时文件("style.db3")
        源.DB3所有字体段落格式保存(文件)
        Dim 载入 As ClsSet = 新设置()
        载入.普通DB3所有字体段落格式加载(文件)
        Assert.Equal(摘要(源), 摘要(载入))
        ' 正文处理不加粗 is not among the compared presets, yet every load must leave it not bold.
        Assert.Equal(0, 载入.正文处理不加粗.Word_Font.Bold)
    End Sub

    <Fact>
    Public Sub 最快DB3所有字体段落格式加载_brings_every_preset_back()
        Dim 源 As ClsSet = 改过的设置()
        Dim 文件 As String = 临时文件("style.db3")
        源.DB3所有字体段落格式保存(文件)
        Dim 载入 As ClsSet = 新设置()
        载入.最快DB3所有字体段落格式加载(文件)
        Assert.Equal(摘要(源), 摘要(载入))
        Assert.Equal(0, 载入.正文处理不加粗.Word_Font.Bold)
    End Sub

    ''' <summary>
    ''' A table that lacks columns takes 最快's other reader; the tab columns after the missing ones,
    ''' with the dialog's alignment texts, still load. Without its spacing columns a preset has no
    ''' space before or after and, under a multiple rule, single spacing (12 pt); an empty custom
    ''' marker becomes 无.
    ''' </summary>
    <Fact>
    Public Sub 最快DB3所有字体段落格式加载_reads_a_table_without_some_columns_as_普通_does()
        Dim 文件 As String = 临时文件("style.db3")
        Dim 源 As ClsSet = 改过的设置()
        源.DB3所有字体段落格式保存(文件)
        ' Two flags and the three spacing columns are dropped, so the columns after them sit at
        ' other positions.
        For Each 列 In {"Boolean_英文标题", "Boolean_向上检测1个段落", "段前间距磅", "段后间距磅", "行距"}
            执行SQL(文件, "ALTER TABLE Style DROP COLUMN " & 列)
        Next
        执行SQL(文件, "UPDATE Style SET Str_特征字符串 = '' WHERE 名称 = ?", "自定义1")
        Dim 普通 As ClsSet = 新设置(), 最快 As ClsSet = 新设置()
        普通.普通DB3所有字体段落格式加载(文件)
        最快.最快DB3所有字体段落格式加载(文件)
        ' Both loaders must give the same result on the reduced table, and the tab positions and
        ' alignment texts still load.
        Assert.Equal(摘要(普通), 摘要(最快))
        Assert.Equal(源.中文_第X章.Str_段落制表位位置, 最快.中文_第X章.Str_段落制表位位置)
        Assert.Equal(False, 最快.中文_第X章.Boolean_英文标题)
        Dim 段落 = 已改预设(最快).Select(Function(f) CType(f.GetValue(最快), Struct_自定义格式).Word_Paragraphs)
        Assert.All(段落, Sub(p) Assert.Equal(0, p.SpaceBefore + p.SpaceAfter))
        Assert.All(段落.Where(Function(p) p.LineSpacingRule = Word.WdLineSpacing.wdLineSpaceMultiple), Sub(p) Assert.Equal(12, p.LineSpacing))
        Assert.Equal("无", 最快.自定义1.Str_特征字符串)
        ' Str_全部自定义特征字符串首字 begins with 无 and then 特, so the replaced text counts there too.
        Assert.Equal("无特", 最快.Str_全部自定义特征字符串首字.Substring(0, 2))
    End Sub

    <Fact>
    Public Sub DB3通过Public_当前使用的格式保存_replaces_the_row_and_updates_the_slot()
        Dim 源 As ClsSet = 改过的设置()
        Dim 文件 As String = 临时文件("style.db3")
        源.DB3所有字体段落格式保存(文件)
        源.Public_当前使用的格式 = 源.中文_第X章
        源.Public_当前使用的格式.Str_特征字符串 = "第章"
        源.Public_当前使用的格式.Len_判断长度 = 99
        源.Public_当前使用的格式.Style_段落超过长度时处理格式 = E_StyleIndex.正文处理
        源.DB3通过Public_当前使用的格式保存(文件, 源.Public_当前使用的格式)
        Dim 表 As DataTable = 读表(文件)
        ' The count is still 160, so the save replaced the 中文_第X章 row instead of adding one.
        Assert.Equal(160, 表.Rows.Count)
        Assert.Equal("第章", Assert.Single(表.Select("名称 = '中文_第X章'"))("Str_特征字符串"))
        ' The slot in memory takes the change as well, so a reload's summary must match the
        ' source's.
        Assert.Equal("第章", 源.中文_第X章.Str_特征字符串)
        Dim 载入 As ClsSet = 新设置()
        载入.普通DB3所有字体段落格式加载(文件)
        Assert.Equal(摘要(源), 摘要(载入))
    End Sub

    <Fact>
    Public Sub Loaders_on_a_file_without_a_Style_table_leave_the_presets_as_they_were()
        Dim 源 As ClsSet = 改过的设置()
        Dim 前 As String = 摘要(源)
        Dim 文件 As String = 临时文件("other.db3")
        执行SQL(文件, "CREATE TABLE Com(ID INTEGER PRIMARY KEY)")
        源.普通DB3所有字体段落格式加载(文件)
        Assert.Equal(前, 摘要(源))
        源.最快DB3所有字体段落格式加载(文件)
        Assert.Equal(前, 摘要(源))
    End Sub
End Class
