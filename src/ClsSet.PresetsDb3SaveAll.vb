Imports System.Data.SQLite
Imports Microsoft.Office.Interop
Partial Public Class ClsSet
    Private Function get_style索引(ByVal mytable As DataTable) As Boolean
        ' aa starts True and can only be cleared, never set back. There is no early exit, so all
        ' 80 lookups always run and every slot is overwritten even after the first failed check. A
        ' False result therefore comes with a mix of passing and failing values already stored in
        ' Style_字段索引.
        Dim aa As Boolean = True
        ' Fills Style_字段索引 slots 0 to 79 with the value get_db3value returns for each column name
        ' of mytable. The slots follow the same order as the columns of the CREATE TABLE in
        ' DB3所有字体段落格式保存. The method returns True only when every one of the 80 values passes its
        ' threshold. The 名称 slot uses a looser test than the rest: a value of 1 passes here, while
        ' slots 1 to 79 need at least 2. For example, a result of 1 for 名称 keeps aa True, but the
        ' same result for 对齐方式 clears it.
        Style_字段索引(0) = Me.get_db3value(mytable, "名称")
        If Style_字段索引(0) < 1 Then aa = False
        Style_字段索引(1) = Me.get_db3value(mytable, "对齐方式")
        If Style_字段索引(1) <= 1 Then aa = False
        Style_字段索引(2) = Me.get_db3value(mytable, "大纲级别")
        If Style_字段索引(2) <= 1 Then aa = False
        Style_字段索引(3) = Me.get_db3value(mytable, "文本对齐方式")
        If Style_字段索引(3) <= 1 Then aa = False
        Style_字段索引(4) = Me.get_db3value(mytable, "左缩进磅")
        If Style_字段索引(4) <= 1 Then aa = False
        Style_字段索引(5) = Me.get_db3value(mytable, "右缩进磅")
        If Style_字段索引(5) <= 1 Then aa = False
        Style_字段索引(6) = Me.get_db3value(mytable, "字符左缩进")
        If Style_字段索引(6) <= 1 Then aa = False
        Style_字段索引(7) = Me.get_db3value(mytable, "字符右缩进")
        If Style_字段索引(7) <= 1 Then aa = False
        Style_字段索引(8) = Me.get_db3value(mytable, "首行缩进磅")
        If Style_字段索引(8) <= 1 Then aa = False
        Style_字段索引(9) = Me.get_db3value(mytable, "字符首行缩进")
        If Style_字段索引(9) <= 1 Then aa = False
        Style_字段索引(10) = Me.get_db3value(mytable, "段前间距磅")
        If Style_字段索引(10) <= 1 Then aa = False
        Style_字段索引(11) = Me.get_db3value(mytable, "段后间距磅")
        If Style_字段索引(11) <= 1 Then aa = False
        Style_字段索引(12) = Me.get_db3value(mytable, "段前间距")
        If Style_字段索引(12) <= 1 Then aa = False
        Style_字段索引(13) = Me.get_db3value(mytable, "段后间距")
        If Style_字段索引(13) <= 1 Then aa = False
        Style_字段索引(14) = Me.get_db3value(mytable, "行距规则")
        If Style_字段索引(14) <= 1 Then aa = False
        Style_字段索引(15) = Me.get_db3value(mytable, "行距")
        If Style_字段索引(15) <= 1 Then aa = False
        Style_字段索引(16) = Me.get_db3value(mytable, "自动调整右缩进")
        If Style_字段索引(16) <= 1 Then aa = False
        Style_字段索引(17) = Me.get_db3value(mytable, "不对齐文档网格")
        If Style_字段索引(17) <= 1 Then aa = False
        Style_字段索引(18) = Me.get_db3value(mytable, "孤行控制")
        If Style_字段索引(18) <= 1 Then aa = False
        Style_字段索引(19) = Me.get_db3value(mytable, "与下段同页")
        If Style_字段索引(19) <= 1 Then aa = False
        Style_字段索引(20) = Me.get_db3value(mytable, "段中不分页")
        If Style_字段索引(20) <= 1 Then aa = False
        Style_字段索引(21) = Me.get_db3value(mytable, "段前分页")
        If Style_字段索引(21) <= 1 Then aa = False
        Style_字段索引(22) = Me.get_db3value(mytable, "取消行号")
        If Style_字段索引(22) <= 1 Then aa = False
        Style_字段索引(23) = Me.get_db3value(mytable, "取消断字")
        If Style_字段索引(23) <= 1 Then aa = False
        Style_字段索引(24) = Me.get_db3value(mytable, "按中文习惯控制首尾字符")
        If Style_字段索引(24) <= 1 Then aa = False
        Style_字段索引(25) = Me.get_db3value(mytable, "允许西文在单词中间换行")
        If Style_字段索引(25) <= 1 Then aa = False
        Style_字段索引(26) = Me.get_db3value(mytable, "允许标点将溢出边界")
        If Style_字段索引(26) <= 1 Then aa = False
        Style_字段索引(27) = Me.get_db3value(mytable, "允许行首标点压缩")
        If Style_字段索引(27) <= 1 Then aa = False
        Style_字段索引(28) = Me.get_db3value(mytable, "自动调整中文与西文的间距")
        If Style_字段索引(28) <= 1 Then aa = False
        Style_字段索引(29) = Me.get_db3value(mytable, "自动调整中文与数字的间距")
        If Style_字段索引(29) <= 1 Then aa = False
        ' The remaining names carry prefixes such as Color_, Str_, Sng_, Boolean_ and Style_, but
        ' the test stays the same numeric threshold whatever the prefix. The declared type of the
        ' column is not checked.
        Style_字段索引(30) = Me.get_db3value(mytable, "Color_颜色")
        If Style_字段索引(30) <= 1 Then aa = False
        Style_字段索引(31) = Me.get_db3value(mytable, "Str_Font_西文字体")
        If Style_字段索引(31) <= 1 Then aa = False
        Style_字段索引(32) = Me.get_db3value(mytable, "Str_Font_序号西文字体")
        If Style_字段索引(32) <= 1 Then aa = False
        Style_字段索引(33) = Me.get_db3value(mytable, "Font_中文字体")
        If Style_字段索引(33) <= 1 Then aa = False
        Style_字段索引(34) = Me.get_db3value(mytable, "Font_序号中文字体")
        If Style_字段索引(34) <= 1 Then aa = False
        Style_字段索引(35) = Me.get_db3value(mytable, "Boolean_是否显示")
        If Style_字段索引(35) <= 1 Then aa = False
        Style_字段索引(36) = Me.get_db3value(mytable, "Boolean_是否处理")
        If Style_字段索引(36) <= 1 Then aa = False
        Style_字段索引(37) = Me.get_db3value(mytable, "Boolean_忽略处理")
        If Style_字段索引(37) <= 1 Then aa = False
        Style_字段索引(38) = Me.get_db3value(mytable, "Boolean_模糊处理")
        If Style_字段索引(38) <= 1 Then aa = False
        Style_字段索引(39) = Me.get_db3value(mytable, "Boolean_序号单独处理")
        If Style_字段索引(39) <= 1 Then aa = False
        Style_字段索引(40) = Me.get_db3value(mytable, "Len_判断长度")
        If Style_字段索引(40) <= 1 Then aa = False
        Style_字段索引(41) = Me.get_db3value(mytable, "Boolean_是否分节")
        If Style_字段索引(41) <= 1 Then aa = False
        Style_字段索引(42) = Me.get_db3value(mytable, "Boolean_段落包含域时处理格式")
        If Style_字段索引(42) <= 1 Then aa = False
        Style_字段索引(43) = Me.get_db3value(mytable, "Boolean_与样式关联")
        If Style_字段索引(43) <= 1 Then aa = False
        Style_字段索引(44) = Me.get_db3value(mytable, "Str_特征字符串")
        If Style_字段索引(44) <= 1 Then aa = False
        Style_字段索引(45) = Me.get_db3value(mytable, "Boolean_自动修正序号后空格")
        If Style_字段索引(45) <= 1 Then aa = False
        Style_字段索引(46) = Me.get_db3value(mytable, "Str_序号后空格")
        If Style_字段索引(46) <= 1 Then aa = False
        Style_字段索引(47) = Me.get_db3value(mytable, "Boolean_修正序号要求分隔符")
        If Style_字段索引(47) <= 1 Then aa = False
        Style_字段索引(48) = Me.get_db3value(mytable, "Boolean_序号连续出现时处理格式")
        If Style_字段索引(48) <= 1 Then aa = False
        Style_字段索引(49) = Me.get_db3value(mytable, "Boolean_段尾有标点时处理格式")
        If Style_字段索引(49) <= 1 Then aa = False
        Style_字段索引(50) = Me.get_db3value(mytable, "Str_段尾标点")
        If Style_字段索引(50) <= 1 Then aa = False
        Style_字段索引(51) = Me.get_db3value(mytable, "Boolean_保留上标")
        If Style_字段索引(51) <= 1 Then aa = False
        Style_字段索引(52) = Me.get_db3value(mytable, "Boolean_保留下标")
        If Style_字段索引(52) <= 1 Then aa = False
        Style_字段索引(53) = Me.get_db3value(mytable, "Boolean_保留斜体")
        If Style_字段索引(53) <= 1 Then aa = False
        Style_字段索引(54) = Me.get_db3value(mytable, "Boolean_保留下划线")
        If Style_字段索引(54) <= 1 Then aa = False
        Style_字段索引(55) = Me.get_db3value(mytable, "Boolean_保留加粗")
        If Style_字段索引(55) <= 1 Then aa = False
        Style_字段索引(56) = Me.get_db3value(mytable, "Boolean_保留删除线")
        If Style_字段索引(56) <= 1 Then aa = False
        Style_字段索引(57) = Me.get_db3value(mytable, "Boolean_首个编号分节")
        If Style_字段索引(57) <= 1 Then aa = False
        Style_字段索引(58) = Me.get_db3value(mytable, "Boolean_向下检测1个段落")
        If Style_字段索引(58) <= 1 Then aa = False
        Style_字段索引(59) = Me.get_db3value(mytable, "Boolean_向上检测1个段落")
        If Style_字段索引(59) <= 1 Then aa = False
        Style_字段索引(60) = Me.get_db3value(mytable, "Boolean_英文标题")
        If Style_字段索引(60) <= 1 Then aa = False
        Style_字段索引(61) = Me.get_db3value(mytable, "Boolean_段落右对齐不处理")
        If Style_字段索引(61) <= 1 Then aa = False
        Style_字段索引(62) = Me.get_db3value(mytable, "Boolean_段落居中对齐不处理")
        If Style_字段索引(62) <= 1 Then aa = False
        Style_字段索引(63) = Me.get_db3value(mytable, "Boolean_段落小于等于设定字号不处理")
        If Style_字段索引(63) <= 1 Then aa = False
        Style_字段索引(64) = Me.get_db3value(mytable, "Boolean_段落大于等于设定字号不处理")
        If Style_字段索引(64) <= 1 Then aa = False
        ' The two Sng_ columns are declared float in the Style table, while the neighbouring
        ' Boolean_ flags are int. Both kinds get the same threshold test here.
        Style_字段索引(65) = Me.get_db3value(mytable, "Sng_段落小于等于设定字号值")
        If Style_字段索引(65) <= 1 Then aa = False
        Style_字段索引(66) = Me.get_db3value(mytable, "Sng_段落大于等于设定字号值")
        If Style_字段索引(66) <= 1 Then aa = False
        Style_字段索引(67) = Me.get_db3value(mytable, "Boolean_段落包含1至2级大纲不处理")
        If Style_字段索引(67) <= 1 Then aa = False
        Style_字段索引(68) = Me.get_db3value(mytable, "Style_段落超过长度时处理格式")
        If Style_字段索引(68) <= 1 Then aa = False
        Style_字段索引(69) = Me.get_db3value(mytable, "Style_段尾有标点时处理格式")
        If Style_字段索引(69) <= 1 Then aa = False
        Style_字段索引(70) = Me.get_db3value(mytable, "Style_序号连续出现时处理格式")
        If Style_字段索引(70) <= 1 Then aa = False
        Style_字段索引(71) = Me.get_db3value(mytable, "Style_段落包含域时处理格式")
        If Style_字段索引(71) <= 1 Then aa = False

        ' Slots 72 to 79 match the last eight columns of the CREATE TABLE, from Str_段落制表位位置 to
        ' Boolean_选择题强制为一列排列. A table holding only the first 72 columns makes the method return
        ' False, even when slots 0 to 71 all pass.
        Style_字段索引(72) = Me.get_db3value(mytable, "Str_段落制表位位置")
        If Style_字段索引(72) <= 1 Then aa = False
        Style_字段索引(73) = Me.get_db3value(mytable, "Str_段落制表位对齐")
        If Style_字段索引(73) <= 1 Then aa = False
        Style_字段索引(74) = Me.get_db3value(mytable, "Boolean_段落添加制表位")
        If Style_字段索引(74) <= 1 Then aa = False
        Style_字段索引(75) = Me.get_db3value(mytable, "Boolean_段落为选择题类型")
        If Style_字段索引(75) <= 1 Then aa = False
        Style_字段索引(76) = Me.get_db3value(mytable, "Boolean_序号前修正制表位")
        If Style_字段索引(76) <= 1 Then aa = False
        Style_字段索引(77) = Me.get_db3value(mytable, "Boolean_选择题按长度自动排列")
        If Style_字段索引(77) <= 1 Then aa = False
        Style_字段索引(78) = Me.get_db3value(mytable, "Boolean_选择题强制为一行排列")
        If Style_字段索引(78) <= 1 Then aa = False
        Style_字段索引(79) = Me.get_db3value(mytable, "Boolean_选择题强制为一列排列")
        If Style_字段索引(79) <= 1 Then aa = False
        ' A single Boolean covers all 80 checks. Callers learn that some column failed but not
        ' which one; to find it they must inspect the values left in Style_字段索引.
        Return aa
    End Function
    ''' <summary>
    ''' Rebuilds the Style table in the SQLite file at path dir, in this order: create the file if
    ''' needed, open a connection, drop and recreate the table, set the INSERT text on cmd, begin a
    ''' transaction, hand cmd to 所有结构保存 to write the rows, commit, close. Tables other than Style in
    ''' the same file are not touched.
    ''' </summary>
    Public Sub DB3所有字体段落格式保存(ByVal dir As String)
        Try
            ' SQLiteConnection.CreateFile would replace an existing file with an empty database,
            ' so it is called only when dir does not exist. An existing file keeps its other
            ' contents, and only Style is rebuilt below.
            If System.IO.File.Exists(dir) = False Then SQLiteConnection.CreateFile(dir)
            Using db3conn As New SQLiteConnection("Data Source=" & dir)
            If db3conn.State <> ConnectionState.Open Then db3conn.Open()
            Using cmd As New SQLiteCommand
            cmd.Connection = db3conn
            ' Dropping first means every save discards all rows stored before, so the table ends
            ' up holding only rows written in this run. It also lets the CREATE below succeed
            ' whether or not a Style table already existed.
            cmd.CommandText = "drop table if exists Style"
            cmd.ExecuteNonQuery()
            ' ID is declared INTEGER PRIMARY KEY, so SQLite uses it as the rowid and fills it
            ' itself, because the INSERT leaves it out. On this freshly created table the first
            ' inserted row gets ID 1, the second 2, and so on. The 80 data columns appear in the
            ' same order as the slots in get_style索引, with slot 0 being 名称 and slot 79
            ' Boolean_选择题强制为一列排列.
            cmd.CommandText = "CREATE TABLE Style(ID INTEGER PRIMARY KEY,名称 VARCHAR(100),对齐方式 int,大纲级别 int, 文本对齐方式 int,  左缩进磅 float, 右缩进磅 float,字符左缩进 float,字符右缩进 float,首行缩进磅 float,字符首行缩进 float,段前间距磅 float,段后间距磅 float,段前间距 float,段后间距 float,行距规则 int, 行距 float,自动调整右缩进 int,不对齐文档网格 int,孤行控制 int,与下段同页 int,段中不分页 int,段前分页 int,  取消行号 int,取消断字 int, 按中文习惯控制首尾字符 int, 允许西文在单词中间换行 int, 允许标点将溢出边界 int, 允许行首标点压缩 int, 自动调整中文与西文的间距 int, 自动调整中文与数字的间距 int ,Color_颜色 int,Str_Font_西文字体 VARCHAR(1000),Str_Font_序号西文字体 VARCHAR(1000),Font_中文字体 VARCHAR(1000), Font_序号中文字体 VARCHAR(1000), Boolean_是否显示 int,Boolean_是否处理 int,Boolean_忽略处理 int,Boolean_模糊处理 int,Boolean_序号单独处理 int,Len_判断长度 int,Boolean_是否分节 int,Boolean_段落包含域时处理格式 int, Boolean_与样式关联 int,Str_特征字符串 VARCHAR(1000), Boolean_自动修正序号后空格 int,Str_序号后空格 VARCHAR(1000), Boolean_修正序号要求分隔符 int,Boolean_序号连续出现时处理格式 int,Boolean_段尾有标点时处理格式 int, Str_段尾标点 VARCHAR(1000),Boolean_保留上标 int, Boolean_保留下标 int,Boolean_保留斜体 int,Boolean_保留下划线 int, Boolean_保留加粗 int,Boolean_保留删除线 int,Boolean_首个编号分节 int,Boolean_向下检测1个段落 int,Boolean_向上检测1个段落 int,Boolean_英文标题 int,Boolean_段落右对齐不处理 int,Boolean_段落居中对齐不处理 int,Boolean_段落小于等于设定字号不处理 int,Boolean_段落大于等于设定字号不处理 int,Sng_段落小于等于设定字号值 float, Sng_段落大于等于设定字号值 float, Boolean_段落包含1至2级大纲不处理 int,Style_段落超过长度时处理格式 int,Style_段尾有标点时处理格式 int,Style_序号连续出现时处理格式 int,Style_段落包含域时处理格式 int,Str_段落制表位位置 VARCHAR(100),Str_段落制表位对齐 VARCHAR(100),Boolean_段落添加制表位 int,Boolean_段落为选择题类型 int,Boolean_序号前修正制表位 int,Boolean_选择题按长度自动排列 int,Boolean_选择题强制为一行排列 int,Boolean_选择题强制为一列排列 int)"
            cmd.ExecuteNonQuery()
            ' Only the command text is set here. The ? markers are positional, so values must be
            ' supplied in exactly the order of the column list. The same cmd, with this text, is
            ' passed to 所有结构保存 for every style.
            cmd.CommandText = "INSERT INTO  Style(名称,对齐方式,大纲级别,文本对齐方式,左缩进磅,右缩进磅,字符左缩进,字符右缩进,首行缩进磅,字符首行缩进,段前间距磅,段后间距磅,段前间距,段后间距,行距规则, 行距,自动调整右缩进,不对齐文档网格,孤行控制,与下段同页,段中不分页,段前分页,取消行号,取消断字, 按中文习惯控制首尾字符, 允许西文在单词中间换行, 允许标点将溢出边界,允许行首标点压缩,自动调整中文与西文的间距,自动调整中文与数字的间距,Color_颜色,Str_Font_西文字体,Str_Font_序号西文字体,Font_中文字体,Font_序号中文字体,Boolean_是否显示,Boolean_是否处理,Boolean_忽略处理,Boolean_模糊处理,Boolean_序号单独处理,Len_判断长度,Boolean_是否分节,Boolean_段落包含域时处理格式, Boolean_与样式关联,Str_特征字符串,Boolean_自动修正序号后空格,Str_序号后空格, Boolean_修正序号要求分隔符,Boolean_序号连续出现时处理格式,Boolean_段尾有标点时处理格式, Str_段尾标点,Boolean_保留上标, Boolean_保留下标,Boolean_保留斜体,Boolean_保留下划线, Boolean_保留加粗,Boolean_保留删除线,Boolean_首个编号分节,Boolean_向下检测1个段落,Boolean_向上检测1个段落,Boolean_英文标题,Boolean_段落右对齐不处理,Boolean_段落居中对齐不处理,Boolean_段落小于等于设定字号不处理,Boolean_段落大于等于设定字号不处理,Sng_段落小于等于设定字号值,Sng_段落大于等于设定字号值,Boolean_段落包含1至2级大纲不处理,Style_段落超过长度时处理格式,Style_段尾有标点时处理格式,Style_序号连续出现时处理格式,Style_段落包含域时处理格式,Str_段落制表位位置,Str_段落制表位对齐,Boolean_段落添加制表位,Boolean_段落为选择题类型,Boolean_序号前修正制表位,Boolean_选择题按长度自动排列,Boolean_选择题强制为一行排列,Boolean_选择题强制为一列排列)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' The transaction begins after the DROP and CREATE have already run on their own, so
            ' those two steps take effect even if the inserts later fail. Statements that 所有结构保存
            ' runs on this connection fall inside the transaction and become permanent at Commit.
            Dim cmd_transaction = db3conn.BeginTransaction()
            所有结构保存(cmd)
            ' 所有结构保存 catches its own exceptions, so a failure partway through the style list still
            ' reaches this Commit. The rows inserted before the failing call are kept.
            cmd_transaction.Commit()
            cmd.Dispose()
            If db3conn.State = ConnectionState.Open Then db3conn.Close()
            End Using
            End Using
        Catch ex As Exception
            ' This handler covers file creation, opening, DROP, CREATE, BeginTransaction and
            ' Commit. The error text is shown in a system-modal box and the method returns
            ' normally, so the caller cannot tell a failed save from a successful one.
            MsgBox("DB3所有字体段落格式保存失败，" & vbCrLf & ex.Message, MsgBoxStyle.SystemModal)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the whole style set through cmd, with one DB3单个字体段落样式保存 call per style object held by
    ''' the class, in a fixed order. It relies on cmd already carrying the INSERT text and on the
    ''' open transaction from DB3所有字体段落格式保存. It opens, commits and closes nothing itself.
    ''' </summary>
    Private Sub 所有结构保存(ByVal cmd As SQLiteCommand)
        Try
            ' Rows receive their IDs in insertion order, so this call sequence decides which ID
            ' each style's rows get. Moving a call, or adding one in the middle, shifts the IDs of
            ' every row written after it. An exception from any call skips all later calls in the
            ' list.
            DB3单个字体段落样式保存(cmd, 数字_5Ji)
            DB3单个字体段落样式保存(cmd, 中文_段落)
            DB3单个字体段落样式保存(cmd, 正文处理)
            DB3单个字体段落样式保存(cmd, 中文_第X篇)
            DB3单个字体段落样式保存(cmd, 中文_第X章)
            DB3单个字体段落样式保存(cmd, 中文_第X节)

            ' The numbering styles come in fixed groups: 数字_2Ji to 数字_4AJi, then the 中文_, 数字_ and
            ' 英文_ bracket variants, each group kept contiguous.
            DB3单个字体段落样式保存(cmd, 数字_2Ji)
            DB3单个字体段落样式保存(cmd, 数字_3Ji)
            DB3单个字体段落样式保存(cmd, 数字_4Ji)
            DB3单个字体段落样式保存(cmd, 数字_2AJi)
            DB3单个字体段落样式保存(cmd, 数字_3AJi)
            DB3单个字体段落样式保存(cmd, 数字_4AJi)

            DB3单个字体段落样式保存(cmd, 中文_一二三)
            DB3单个字体段落样式保存(cmd, 中文_单圆括号一二三)
            DB3单个字体段落样式保存(cmd, 中文_双圆括号一二三)
            DB3单个字体段落样式保存(cmd, 中文_双方括号一二三)

            DB3单个字体段落样式保存(cmd, 数字_123)
            DB3单个字体段落样式保存(cmd, 数字_单圆括号123)
            DB3单个字体段落样式保存(cmd, 数字_双圆括号123)
            DB3单个字体段落样式保存(cmd, 数字_双方括号123)

            DB3单个字体段落样式保存(cmd, 英文_ABC)
            DB3单个字体段落样式保存(cmd, 英文_单圆括号ABC)
            DB3单个字体段落样式保存(cmd, 英文_双圆括号ABC)
            DB3单个字体段落样式保存(cmd, 英文_双方括号ABC)

            DB3单个字体段落样式保存(cmd, 特殊字符_圈123)
            DB3单个字体段落样式保存(cmd, 特殊字符_罗马123)

            ' 中文_关键字 through 英文_Fig form one unbroken run of 27 calls. Adding a style inside this
            ' run shifts the IDs of all the graphic, table and later styles below.
            DB3单个字体段落样式保存(cmd, 中文_关键字)
            DB3单个字体段落样式保存(cmd, 英文_KeyWords)
            DB3单个字体段落样式保存(cmd, 中文_前言序言引言)
            DB3单个字体段落样式保存(cmd, 中文_附件)
            DB3单个字体段落样式保存(cmd, 英文_Chapter)
            DB3单个字体段落样式保存(cmd, 英文_References)
            DB3单个字体段落样式保存(cmd, 英文_Appendix)
            DB3单个字体段落样式保存(cmd, 中文_附录)
            DB3单个字体段落样式保存(cmd, 中文_摘要)
            DB3单个字体段落样式保存(cmd, 英文_Abstract)
            DB3单个字体段落样式保存(cmd, 中文_目录)
            DB3单个字体段落样式保存(cmd, 目录_图表标题)
            DB3单个字体段落样式保存(cmd, 英文_Contents)
            DB3单个字体段落样式保存(cmd, 目录_主目录1级)
            DB3单个字体段落样式保存(cmd, 目录_主目录2级)
            DB3单个字体段落样式保存(cmd, 目录_主目录3级)
            DB3单个字体段落样式保存(cmd, 目录_图表目录1级)
            DB3单个字体段落样式保存(cmd, 目录_英文1级)
            DB3单个字体段落样式保存(cmd, 目录_英文2级)
            DB3单个字体段落样式保存(cmd, 目录_英文3级)
            DB3单个字体段落样式保存(cmd, 中文_注注释)
            DB3单个字体段落样式保存(cmd, 中文_例示例)
            DB3单个字体段落样式保存(cmd, 中文_日期)
            DB3单个字体段落样式保存(cmd, 中文_图标题)
            DB3单个字体段落样式保存(cmd, 中文_表标题)
            DB3单个字体段落样式保存(cmd, 英文_Tab)
            DB3单个字体段落样式保存(cmd, 英文_Fig)

            ' Graphic and table styles follow the caption styles directly. 表格_副标题栏2 is saved
            ' before 表格_副标题栏1, so its row gets the lower ID of the two.
            DB3单个字体段落样式保存(cmd, 浮动式图形)
            DB3单个字体段落样式保存(cmd, 嵌入式图形)
            DB3单个字体段落样式保存(cmd, 表格_首行)
            DB3单个字体段落样式保存(cmd, 表格_内容)
            DB3单个字体段落样式保存(cmd, 表格_副标题栏2)
            DB3单个字体段落样式保存(cmd, 表格_副标题栏1)
            DB3单个字体段落样式保存(cmd, 表格_单位)
            DB3单个字体段落样式保存(cmd, 表格_制表栏)
            DB3单个字体段落样式保存(cmd, 表格_续上表)

            DB3单个字体段落样式保存(cmd, 中文_公式)
            DB3单个字体段落样式保存(cmd, 中文_参考文献)
            DB3单个字体段落样式保存(cmd, 中文_作者)
            DB3单个字体段落样式保存(cmd, 中文_资料数据)
            DB3单个字体段落样式保存(cmd, 中文_无编号中文短段落)

            DB3单个字体段落样式保存(cmd, 中文_页眉)
            DB3单个字体段落样式保存(cmd, 中文_页脚)
            DB3单个字体段落样式保存(cmd, 中文_脚注)
            DB3单个字体段落样式保存(cmd, 中文_尾注)

            ' The numbered custom groups run in ascending order: 自定义1 to 自定义15, 自定义扩展1 to 自定义扩展30,
            ' 项目符号1 to 项目符号12 and 歧义编号低级别1 to 歧义编号低级别9. No numbers are skipped or repeated within
            ' any group.
            DB3单个字体段落样式保存(cmd, 自定义1)
            DB3单个字体段落样式保存(cmd, 自定义2)
            DB3单个字体段落样式保存(cmd, 自定义3)
            DB3单个字体段落样式保存(cmd, 自定义4)
            DB3单个字体段落样式保存(cmd, 自定义5)
            DB3单个字体段落样式保存(cmd, 自定义6)
            DB3单个字体段落样式保存(cmd, 自定义7)
            DB3单个字体段落样式保存(cmd, 自定义8)
            DB3单个字体段落样式保存(cmd, 自定义9)
            DB3单个字体段落样式保存(cmd, 自定义10)
            DB3单个字体段落样式保存(cmd, 自定义11)
            DB3单个字体段落样式保存(cmd, 自定义12)
            DB3单个字体段落样式保存(cmd, 自定义13)
            DB3单个字体段落样式保存(cmd, 自定义14)
            DB3单个字体段落样式保存(cmd, 自定义15)

            DB3单个字体段落样式保存(cmd, 自定义扩展1)
            DB3单个字体段落样式保存(cmd, 自定义扩展2)
            DB3单个字体段落样式保存(cmd, 自定义扩展3)
            DB3单个字体段落样式保存(cmd, 自定义扩展4)
            DB3单个字体段落样式保存(cmd, 自定义扩展5)
            DB3单个字体段落样式保存(cmd, 自定义扩展6)
            DB3单个字体段落样式保存(cmd, 自定义扩展7)
            DB3单个字体段落样式保存(cmd, 自定义扩展8)
            DB3单个字体段落样式保存(cmd, 自定义扩展9)
            DB3单个字体段落样式保存(cmd, 自定义扩展10)
            DB3单个字体段落样式保存(cmd, 自定义扩展11)
            DB3单个字体段落样式保存(cmd, 自定义扩展12)
            DB3单个字体段落样式保存(cmd, 自定义扩展13)
            DB3单个字体段落样式保存(cmd, 自定义扩展14)
            DB3单个字体段落样式保存(cmd, 自定义扩展15)
            DB3单个字体段落样式保存(cmd, 自定义扩展16)
            DB3单个字体段落样式保存(cmd, 自定义扩展17)
            DB3单个字体段落样式保存(cmd, 自定义扩展18)
            DB3单个字体段落样式保存(cmd, 自定义扩展19)
            DB3单个字体段落样式保存(cmd, 自定义扩展20)
            DB3单个字体段落样式保存(cmd, 自定义扩展21)
            DB3单个字体段落样式保存(cmd, 自定义扩展22)
            DB3单个字体段落样式保存(cmd, 自定义扩展23)
            DB3单个字体段落样式保存(cmd, 自定义扩展24)
            DB3单个字体段落样式保存(cmd, 自定义扩展25)
            DB3单个字体段落样式保存(cmd, 自定义扩展26)
            DB3单个字体段落样式保存(cmd, 自定义扩展27)
            DB3单个字体段落样式保存(cmd, 自定义扩展28)
            DB3单个字体段落样式保存(cmd, 自定义扩展29)
            DB3单个字体段落样式保存(cmd, 自定义扩展30)

            DB3单个字体段落样式保存(cmd, 项目符号1)
            DB3单个字体段落样式保存(cmd, 项目符号2)
            DB3单个字体段落样式保存(cmd, 项目符号3)
            DB3单个字体段落样式保存(cmd, 项目符号4)
            DB3单个字体段落样式保存(cmd, 项目符号5)
            DB3单个字体段落样式保存(cmd, 项目符号6)
            DB3单个字体段落样式保存(cmd, 项目符号7)
            DB3单个字体段落样式保存(cmd, 项目符号8)
            DB3单个字体段落样式保存(cmd, 项目符号9)
            DB3单个字体段落样式保存(cmd, 项目符号10)
            DB3单个字体段落样式保存(cmd, 项目符号11)
            DB3单个字体段落样式保存(cmd, 项目符号12)

            DB3单个字体段落样式保存(cmd, 歧义编号低级别1)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别2)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别3)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别4)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别5)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别6)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别7)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别8)
            DB3单个字体段落样式保存(cmd, 歧义编号低级别9)

            ' The 公文_ group is saved last, so its rows take the highest IDs. A new style appended
            ' after 公文_图标题 leaves every existing ID unchanged, while one inserted earlier in the
            ' list shifts all that follow.
            DB3单个字体段落样式保存(cmd, 公文_正文文本)
            DB3单个字体段落样式保存(cmd, 公文_密级)
            DB3单个字体段落样式保存(cmd, 公文_发文机关)
            DB3单个字体段落样式保存(cmd, 公文_发文号)
            DB3单个字体段落样式保存(cmd, 公文_文件标题)
            DB3单个字体段落样式保存(cmd, 公文_主送单位)
            DB3单个字体段落样式保存(cmd, 公文_摘要)
            DB3单个字体段落样式保存(cmd, 公文_目录)
            DB3单个字体段落样式保存(cmd, 公文_附件目录)
            DB3单个字体段落样式保存(cmd, 公文_附件标题)
            DB3单个字体段落样式保存(cmd, 公文_附件)
            DB3单个字体段落样式保存(cmd, 公文_发文日期)
            DB3单个字体段落样式保存(cmd, 公文_主题词)
            DB3单个字体段落样式保存(cmd, 公文_抄送及发文机关)
            DB3单个字体段落样式保存(cmd, 公文_中文一二三)
            DB3单个字体段落样式保存(cmd, 公文_中文括号一二三)
            DB3单个字体段落样式保存(cmd, 公文_数字123)
            DB3单个字体段落样式保存(cmd, 公文_数字括号123)
            DB3单个字体段落样式保存(cmd, 公文_表首行)
            DB3单个字体段落样式保存(cmd, 公文_表内容)
            DB3单个字体段落样式保存(cmd, 公文_备注)
            DB3单个字体段落样式保存(cmd, 公文_表标题)
            DB3单个字体段落样式保存(cmd, 公文_图标题)

        Catch ex As Exception
            ' Shows the exception text plus a fixed note in a system-modal box and returns
            ' normally instead of rethrowing. As a result, the caller's Commit still runs with the
            ' rows already inserted, and the styles after the failing call are left unsaved.
            MsgBox(ex.Message & vbLf & "所有结构保存出错，软件已经升级，请另存参数再启动程序，WWW.docstyle.example！", MsgBoxStyle.SystemModal, Nothing)
        End Try

    End Sub

End Class
