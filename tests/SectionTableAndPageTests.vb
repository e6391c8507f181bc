' Round-trips the chapter-and-section, table-and-figure and page settings through a SQLite file,
' and checks reads with missing columns or a missing table. 改变每个字段 moves every field off its value
' so that a dropped or swapped column shows, and 逐字段相等 compares field by field. A table holding
' only its ID column yields the defaults that the round trips start from.
Imports WdFlySet
Imports Word = Microsoft.Office.Interop.Word

Public Class SectionTableAndPageTests
    ''' <summary>A copy with every field moved off its value, the n-th field by its own step so that no
    ''' two fields end alike: Booleans negated, numbers up by n (Single by n + 0.5), characters one up,
    ''' text extended by 改 and n, colours n ARGB steps on, enums to their next member.</summary>
    Private Shared Function 改变每个字段(Of T As Structure)(ByVal 结构 As T) As T
        ' Boxes the copy once so that SetValue changes this box. SetValue on a structure variable
        ' would change a temporary box and lose the edit.
        Dim 副本 As ValueType = 结构
        Dim n As Integer = 0
        ' n counts fields in GetFields order. For example, an Integer third field of 5 becomes 8.
        For Each 字段 In GetType(T).GetFields()
            Dim 值 As Object = 字段.GetValue(副本)
            n += 1
            If TypeOf 值 Is Boolean Then
                值 = Not CBool(值)
            ElseIf TypeOf 值 Is Integer Then
                值 = CInt(值) + n
            ElseIf TypeOf 值 Is Single Then
                值 = CSng(值) + n + 0.5F
            ElseIf TypeOf 值 Is Char Then
                值 = ChrW(AscW(CChar(值)) + 1)
            ElseIf TypeOf 值 Is Color Then
                值 = Color.FromArgb(DirectCast(值, Color).ToArgb() + n)
            ElseIf 字段.FieldType.IsEnum Then
                ' After the last member, Mod wraps back to the first.
                Dim 成员 As Array = [Enum].GetValues(字段.FieldType)
                值 = 成员((Array.IndexOf(成员, 值) + 1) Mod 成员.Length)
            Else
                值 = CStr(值) & "改" & n
            End If
            字段.SetValue(副本, 值)
        Next
        Return DirectCast(副本, T)
    End Function

    Private Shared Sub 逐字段相等(Of T)(ByVal 期望 As T, ByVal 实际 As T)
        For Each 字段 In GetType(T).GetFields()
            ' Shared Equals accepts Nothing on either side, and the message gives both values.
            Assert.True(Equals(字段.GetValue(期望), 字段.GetValue(实际)),
                        String.Format("{0}: expected {1}, got {2}", 字段.Name, 字段.GetValue(期望), 字段.GetValue(实际)))
        Next
    End Sub

    <Fact>
    Public Sub 章与节_round_trip_keeps_every_column_and_derives_codes_widths_and_feature_strings()
        Dim 文件 = 临时文件("set.db3")
        执行SQL(文件, "CREATE TABLE Section(ID INTEGER PRIMARY KEY)")
        Dim WFS = 新设置()
        ' The Section table has no setting columns, so this read gives the defaults.
        WFS.DB3读取参数_章与节(文件, WFS)
        Assert.Equal(".．", WFS.C_章与节.分隔符1 & WFS.C_章与节.分隔符2)
        WFS.C_章与节 = 改变每个字段(WFS.C_章与节)
        WFS.C_歧义编号 = 改变每个字段(WFS.C_歧义编号)
        WFS.DB3保存参数_章与节(文件)

        Dim WFS2 = 新设置()
        WFS2.DB3读取参数_章与节(文件, WFS2)
        逐字段相等(WFS.C_章与节, WFS2.C_章与节)
        逐字段相等(WFS.C_歧义编号, WFS2.C_歧义编号)
        ' The codes are rebuilt from the shifted separators: . one up is /, and ． one up is ／.
        Assert.Equal(Asc("/"c), WFS2.C_章与节.ASC_分隔符1)
        Assert.Equal(Asc("／"c), WFS2.C_章与节.ASC_分隔符2)
        With WFS2.C_章与节
            ' Each deeper level widens by the base gap plus one. A gap of 3 gives 8, 12 and 16.
            Dim 宽 As Integer = .分隔符间隔长度 + 1
            Assert.Equal({宽 * 2, 宽 * 3, 宽 * 4}, {.分隔符间隔长度_2j, .分隔符间隔长度_3j, .分隔符间隔长度_4j})
            ' The read also rebuilds the 篇, 章 and 节 presets' feature strings.
            Assert.Equal(.篇识别首字 & "×" & .篇识别次字, WFS2.中文_第X篇.Str_特征字符串)
            Assert.Equal(.章识别首字 & "×" & .章识别次字, WFS2.中文_第X章.Str_特征字符串)
            Assert.Equal(.节识别首字 & "×" & .节识别次字, WFS2.中文_第X节.Str_特征字符串)
        End With
    End Sub

    <Fact>
    Public Sub 章与节_loads_the_measure_words_only_while_KeyWords_holds_the_built_in_list()
        Dim 文件 = 临时文件("set.db3")
        Dim WFS = 新设置()
        WFS.C_章与节.中文_需要排除的全部量词 = "个只"
        WFS.DB3保存参数_章与节(文件)
        WFS.C_章与节.中文_需要排除的全部量词 = "旧"
        ' Extending the built-in measure-word list makes the read skip the stored 个只.
        WFS.KeyWords.Str_全部中文量词 &= "个"
        WFS.DB3读取参数_章与节(文件, WFS)
        Assert.Equal("旧", WFS.C_章与节.中文_需要排除的全部量词)
    End Sub

    <Fact>
    Public Sub 表格与图形_round_trip_keeps_every_column_and_maps_widths_and_line_styles()
        Dim 文件 = 临时文件("set.db3")
        执行SQL(文件, "CREATE TABLE TandF(ID INTEGER PRIMARY KEY)")
        Dim WFS = 新设置()
        WFS.DB3读取参数_表格与图形(文件)
        Assert.Equal({Word.WdLineWidth.wdLineWidth100pt, Word.WdLineWidth.wdLineWidth050pt}, {WFS.C_表格与图形处理.Word_表格外边框粗细, WFS.C_表格与图形处理.Word_表格内边框粗细})
        WFS.C_表格与图形处理 = 改变每个字段(WFS.C_表格与图形处理)
        With WFS.C_表格与图形处理
            ' Shifted text would name no width or style, so each text is set with its matching
            ' Word value.
            .表格外边框粗细 = "2.25" : .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth225pt
            .表格内边框粗细 = "0.25" : .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth025pt
            .表格外边框线型 = "双线" : .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleDouble
            .表格内边框线型 = "虚线" : .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleDashDotDot
        End With
        WFS.DB3保存参数_表格与图形(文件)

        Dim WFS2 = 新设置()
        WFS2.DB3读取参数_表格与图形(文件)
        逐字段相等(WFS.C_表格与图形处理, WFS2.C_表格与图形处理)
    End Sub

    <Fact>
    Public Sub 页面设置_takes_present_columns_and_defaults_for_absent_ones()
        Dim 文件 = 临时文件("set.db3")
        执行SQL(文件, "CREATE TABLE Page(ID INTEGER PRIMARY KEY, A3竖向_纸张宽度 REAL, A4竖向_文档行网格 int, A4横向_使用页面设置 int, A3横向_使用文档行网格 int)")
        执行SQL(文件, "INSERT INTO Page(A3竖向_纸张宽度, A4竖向_文档行网格, A4横向_使用页面设置, A3横向_使用文档行网格) VALUES (?, ?, ?, ?)", 296.5, 30, 1, 0)
        Dim WFS = 新设置()
        ' The four present columns are taken, with 1 and 0 read as True and False. Every other
        ' field keeps its default, such as 297 by 210 for A4 portrait.
        WFS.DB3读取参数_页面设置(文件)
        With WFS.C_页面设置
            Assert.Equal(296.5F, .A3竖向_纸张宽度)
            Assert.Equal(30, .A4竖向_文档行网格)
            Assert.True(.A4横向_使用页面设置)
            Assert.False(.A3横向_使用文档行网格)
            Assert.Equal({297.0F, 210.0F, 420.0F, 297.0F, 420.0F}, {.A4竖向_纸张高度, .A4竖向_纸张宽度, .A3竖向_纸张高度, .A3横向_纸张高度, .A3横向_纸张宽度})
            Assert.Equal(17.5F, .A4横向_页脚边距)
            Assert.True(.A4竖向_使用页面设置)
        End With
    End Sub

    <Fact>
    Public Sub 读取_from_a_file_without_the_table_leaves_the_settings_as_they_were()
        Dim 文件 = 临时文件("set.db3")
        执行SQL(文件, "CREATE TABLE Other(ID INTEGER PRIMARY KEY)")
        Dim WFS = 新设置()
        WFS.C_章与节 = 改变每个字段(WFS.C_章与节)
        WFS.C_歧义编号 = 改变每个字段(WFS.C_歧义编号)
        WFS.中文_第X章.Str_特征字符串 = "旧"
        WFS.C_表格与图形处理 = 改变每个字段(WFS.C_表格与图形处理)
        WFS.C_页面设置 = 改变每个字段(WFS.C_页面设置)
        ' These are value copies taken before the reads, kept for the comparisons afterwards.
        Dim 章与节 = WFS.C_章与节, 歧义编号 = WFS.C_歧义编号, 表格与图形 = WFS.C_表格与图形处理, 页面 = WFS.C_页面设置

        ' No read finds its table, so each must leave the current values as they are, including
        ' the 章 feature string that the 章与节 read otherwise rebuilds.
        WFS.DB3读取参数_章与节(文件, WFS)
        WFS.DB3读取参数_表格与图形(文件)
        WFS.DB3读取参数_页面设置(文件)
        逐字段相等(章与节, WFS.C_章与节)
        逐字段相等(歧义编号, WFS.C_歧义编号)
        Assert.Equal("旧", WFS.中文_第X章.Str_特征字符串)
        逐字段相等(表格与图形, WFS.C_表格与图形处理)
        逐字段相等(页面, WFS.C_页面设置)
    End Sub
End Class
