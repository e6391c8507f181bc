Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports System.Data.SQLite
Imports System.Windows.Forms

Partial Public Class ClsSet
    ''' <summary>
    ''' Loads saved font and paragraph presets from the Style table of a SQLite file into the public
    ''' Struct_自定义格式 fields below, one field per kind of document part. The loader reports progress
    ''' through mController, opens or creates the file, and returns early if no Style table exists.
    ''' It then keys the rows by the 名称 column and calls 段落样式加载前_统一读取样式名称. After that, each field is
    ''' passed with the table to DB3单个字体段落样式读取 and replaced by its return value. A few presets are
    ''' then adjusted before 段落样式加载后_统一修正处理特征 runs last, and any exception along the way ends in one
    ''' message box.
    ''' </summary>
    Public mController As Background.IController

    '*****党政******

    Public 数字_5Ji As Struct_自定义格式
    ''' <summary>
    ''' Filled by the loader like every other preset field here; no shown code gives it a value of
    ''' its own.
    ''' </summary>
    Public 中文_段落 As Struct_自定义格式
    ''' <summary>
    ''' Read from the table and then used as the source for 正文处理不加粗, so that field takes its values
    ''' from whatever this one holds once loading finishes.
    ''' </summary>
    Public 正文处理 As Struct_自定义格式


    '*****正文******
    Public 正文处理不加粗 As Struct_自定义格式
    Public 数字_2Ji As Struct_自定义格式, 数字_3Ji As Struct_自定义格式, 数字_4Ji As Struct_自定义格式
    Public 数字_2AJi As Struct_自定义格式, 数字_3AJi As Struct_自定义格式, 数字_4AJi As Struct_自定义格式
    ''' <summary>
    ''' Presets for list numbering styles in Chinese, Arabic and Latin forms, each with
    ''' single-paren, double-paren and square-bracket variants, plus circled and Roman numerals.
    ''' </summary>
    Public 中文_一二三 As Struct_自定义格式
    Public 中文_单圆括号一二三 As Struct_自定义格式, 中文_双圆括号一二三 As Struct_自定义格式, 中文_双方括号一二三 As Struct_自定义格式
    Public 数字_123 As Struct_自定义格式
    Public 数字_单圆括号123 As Struct_自定义格式, 数字_双圆括号123 As Struct_自定义格式, 数字_双方括号123 As Struct_自定义格式
    Public 英文_ABC As Struct_自定义格式
    Public 英文_单圆括号ABC As Struct_自定义格式, 英文_双圆括号ABC As Struct_自定义格式, 英文_双方括号ABC As Struct_自定义格式
    Public 特殊字符_圈123 As Struct_自定义格式, 特殊字符_罗马123 As Struct_自定义格式

    '*****特殊******
    Public 中文_前言序言引言 As Struct_自定义格式, 中文_摘要 As Struct_自定义格式, 英文_Abstract As Struct_自定义格式, 中文_关键字 As Struct_自定义格式, 英文_KeyWords As Struct_自定义格式, 英文_Chapter As Struct_自定义格式, 中文_参考文献 As Struct_自定义格式, 英文_References As Struct_自定义格式
    ''' <summary>
    ''' Front-matter, back-matter and annotation presets; the loader does not read them in the order
    ''' they are declared, so keep that in mind when adding a new one to both places.
    ''' </summary>
    Public 中文_附录 As Struct_自定义格式, 中文_附件 As Struct_自定义格式, 英文_Appendix As Struct_自定义格式
    Public 中文_注注释 As Struct_自定义格式, 中文_例示例 As Struct_自定义格式, 中文_日期 As Struct_自定义格式, 中文_资料数据 As Struct_自定义格式
    Public 中文_作者 As Struct_自定义格式, 中文_无编号中文短段落 As Struct_自定义格式
    ''' <summary>
    ''' 中文_公式 and 嵌入式图形 are the only presets whose line spacing the loader rewrites after reading.
    ''' </summary>
    Public 浮动式图形 As Struct_自定义格式, 嵌入式图形 As Struct_自定义格式, 中文_公式 As Struct_自定义格式
    Public 中文_图标题 As Struct_自定义格式, 英文_Fig As Struct_自定义格式
    Public 中文_表标题 As Struct_自定义格式, 英文_Tab As Struct_自定义格式
    ''' <summary>
    ''' Table part presets, each read from the same Style table as the body presets.
    ''' </summary>
    Public 表格_首行 As Struct_自定义格式, 表格_内容 As Struct_自定义格式, 表格_副标题栏2 As Struct_自定义格式, 表格_副标题栏1 As Struct_自定义格式, 表格_单位 As Struct_自定义格式, 表格_制表栏 As Struct_自定义格式, 表格_续上表 As Struct_自定义格式
    Public 中文_页眉 As Struct_自定义格式, 中文_页脚 As Struct_自定义格式, 中文_脚注 As Struct_自定义格式, 中文_尾注 As Struct_自定义格式, 中文_目录 As Struct_自定义格式, 英文_Contents As Struct_自定义格式
    Public 目录_图表标题 As Struct_自定义格式
    ''' <summary>
    ''' Contents-level presets for main, figure/table and English contents, three levels each except
    ''' the figure/table list.
    ''' </summary>
    Public 目录_主目录1级 As Struct_自定义格式, 目录_主目录2级 As Struct_自定义格式, 目录_主目录3级 As Struct_自定义格式, 目录_图表目录1级 As Struct_自定义格式, 目录_英文1级 As Struct_自定义格式, 目录_英文2级 As Struct_自定义格式, 目录_英文3级 As Struct_自定义格式
    ''' <summary>
    ''' Fifteen numbered user slots; every one is read through the same single-preset reader as the
    ''' named presets.
    ''' </summary>
    Public 自定义1 As Struct_自定义格式, 自定义2 As Struct_自定义格式, 自定义3 As Struct_自定义格式, 自定义4 As Struct_自定义格式, 自定义5 As Struct_自定义格式, 自定义6 As Struct_自定义格式, 自定义7 As Struct_自定义格式, 自定义8 As Struct_自定义格式, 自定义9 As Struct_自定义格式, 自定义10 As Struct_自定义格式, 自定义11 As Struct_自定义格式, 自定义12 As Struct_自定义格式, 自定义13 As Struct_自定义格式, 自定义14 As Struct_自定义格式, 自定义15 As Struct_自定义格式
    ''' <summary>
    ''' Thirty extension slots, loaded one by one after the fifteen user slots.
    ''' </summary>
    Public 自定义扩展1 As Struct_自定义格式, 自定义扩展2 As Struct_自定义格式, 自定义扩展3 As Struct_自定义格式, 自定义扩展4 As Struct_自定义格式, 自定义扩展5 As Struct_自定义格式, 自定义扩展6 As Struct_自定义格式, 自定义扩展7 As Struct_自定义格式, 自定义扩展8 As Struct_自定义格式, 自定义扩展9 As Struct_自定义格式, 自定义扩展10 As Struct_自定义格式, 自定义扩展11 As Struct_自定义格式, 自定义扩展12 As Struct_自定义格式, 自定义扩展13 As Struct_自定义格式, 自定义扩展14 As Struct_自定义格式, 自定义扩展15 As Struct_自定义格式, 自定义扩展16 As Struct_自定义格式, 自定义扩展17 As Struct_自定义格式, 自定义扩展18 As Struct_自定义格式, 自定义扩展19 As Struct_自定义格式, 自定义扩展20 As Struct_自定义格式, 自定义扩展21 As Struct_自定义格式, 自定义扩展22 As Struct_自定义格式, 自定义扩展23 As Struct_自定义格式, 自定义扩展24 As Struct_自定义格式, 自定义扩展25 As Struct_自定义格式, 自定义扩展26 As Struct_自定义格式, 自定义扩展27 As Struct_自定义格式, 自定义扩展28 As Struct_自定义格式, 自定义扩展29 As Struct_自定义格式, 自定义扩展30 As Struct_自定义格式
    ''' <summary>
    ''' Twelve bullet presets, read in numeric order.
    ''' </summary>
    Public 项目符号1 As Struct_自定义格式, 项目符号2 As Struct_自定义格式, 项目符号3 As Struct_自定义格式, 项目符号4 As Struct_自定义格式, 项目符号5 As Struct_自定义格式, 项目符号6 As Struct_自定义格式, 项目符号7 As Struct_自定义格式, 项目符号8 As Struct_自定义格式, 项目符号9 As Struct_自定义格式, 项目符号10 As Struct_自定义格式, 项目符号11 As Struct_自定义格式, 项目符号12 As Struct_自定义格式
    ''' <summary>
    ''' Nine low-level ambiguous-numbering presets, read in numeric order after the bullets.
    ''' </summary>
    Public 歧义编号低级别1 As Struct_自定义格式, 歧义编号低级别2 As Struct_自定义格式, 歧义编号低级别3 As Struct_自定义格式, 歧义编号低级别4 As Struct_自定义格式, 歧义编号低级别5 As Struct_自定义格式, 歧义编号低级别6 As Struct_自定义格式, 歧义编号低级别7 As Struct_自定义格式, 歧义编号低级别8 As Struct_自定义格式, 歧义编号低级别9 As Struct_自定义格式

    '*****公文******
    Public 公文_正文文本 As Struct_自定义格式
    ''' <summary>
    ''' Official-document presets, loaded as the last group before the derived and adjusted values
    ''' are set.
    ''' </summary>
    Public 公文_密级 As Struct_自定义格式, 公文_发文机关 As Struct_自定义格式, 公文_发文号 As Struct_自定义格式, 公文_文件标题 As Struct_自定义格式, 公文_主送单位 As Struct_自定义格式, 公文_摘要 As Struct_自定义格式, 公文_目录 As Struct_自定义格式, 公文_附件目录 As Struct_自定义格式, 公文_附件标题 As Struct_自定义格式, 公文_附件 As Struct_自定义格式, 公文_发文日期 As Struct_自定义格式, 公文_主题词 As Struct_自定义格式, 公文_抄送及发文机关 As Struct_自定义格式
    Public 公文_中文一二三 As Struct_自定义格式, 公文_中文括号一二三 As Struct_自定义格式, 公文_数字123 As Struct_自定义格式, 公文_数字括号123 As Struct_自定义格式
    Public 公文_表标题 As Struct_自定义格式, 公文_图标题 As Struct_自定义格式, 公文_表首行 As Struct_自定义格式, 公文_表内容 As Struct_自定义格式
    Public 公文_备注 As Struct_自定义格式

    ''' <summary>
    ''' dir is the path of the database file, and the method changes only this object's fields. If
    ''' the file does not exist, an empty one is created. That file has no Style table, so the early
    ''' exit runs, and neither the name pre-step nor the post-fix step is called; the fields keep
    ''' their current values. After all reads, 正文处理不加粗 is set from 正文处理 with bold turned off, and it
    ''' is the only preset not read from the table.
    ''' </summary>
    Public Sub 普通DB3所有字体段落格式加载(ByVal dir As String)
        Dim dbcommand As SQLiteCommand
        Dim dbconnection As SQLiteConnection
        Dim sHaveTable As String
        Dim ds As DataSet
        Dim SetTable As DataTable
        Dim dp As SQLiteDataAdapter
        Try
            ' The progress call is inside the Try. If mController has not been set, the resulting
            ' exception goes to the failure message instead of escaping.
            mController.设置总完成量("锁定文档，请稍等...")
            ' Creating the file here means that a path to a missing file leads to the early exit
            ' below rather than to an open error.
            If Not System.IO.File.Exists(dir) Then
                SQLiteConnection.CreateFile(dir)
            End If
            ' The path is joined straight into the connection string, so a path containing a
            ' semicolon would be split into separate connection settings.
            dbconnection = New SQLiteConnection("Data Source=" & dir)
            Using dbconnection
            If dbconnection.State <> ConnectionState.Open Then
                dbconnection.Open()
            End If
            dbcommand = New SQLiteCommand
            Using dbcommand
            dbcommand.Connection = dbconnection
            ' sqlite_master lists tables, views, indexes and triggers, so any object named Style
            ' passes this check, not only a table.
            dbcommand.CommandText = "SELECT name FROM sqlite_master WHERE  name='Style'"
            sHaveTable = CStr(dbcommand.ExecuteScalar)
            ' ExecuteScalar yields Nothing when no row matches. In Visual Basic, comparing a
            ' String with = Nothing is true both for Nothing and for an empty string, so either
            ' case exits.
            If sHaveTable = Nothing Then
                Exit Sub
            End If
            dbcommand.CommandText = "SELECT *  FROM    Style"
            ' All rows and columns of Style are loaded into memory at once, so every preset read
            ' below works on this one snapshot rather than querying the file again.
            dp = New SQLiteDataAdapter("select * from  Style", dbconnection)
            Using dp
            ds = New DataSet
            dp.Fill(ds, "Style")
            SetTable = ds.Tables("Style")
            Try
                ' Setting the key fails if the 名称 column is absent or if its values are duplicated
                ' or null. The empty Catch lets loading go on with no primary key on the table.
                SetTable.PrimaryKey = New DataColumn() {SetTable.Columns("名称")}
            Catch ex1 As Exception

            End Try
            段落样式加载前_统一读取样式名称()
            数字_5Ji = DB3单个字体段落样式读取(SetTable, 数字_5Ji)
            中文_段落 = DB3单个字体段落样式读取(SetTable, 中文_段落)
            正文处理 = DB3单个字体段落样式读取(SetTable, 正文处理)
            '*****正文******
            中文_第X篇 = DB3单个字体段落样式读取(SetTable, 中文_第X篇)
            中文_第X章 = DB3单个字体段落样式读取(SetTable, 中文_第X章)
            中文_第X节 = DB3单个字体段落样式读取(SetTable, 中文_第X节)
            数字_2Ji = DB3单个字体段落样式读取(SetTable, 数字_2Ji)
            数字_3Ji = DB3单个字体段落样式读取(SetTable, 数字_3Ji)
            数字_4Ji = DB3单个字体段落样式读取(SetTable, 数字_4Ji)
            数字_2AJi = DB3单个字体段落样式读取(SetTable, 数字_2AJi)
            数字_3AJi = DB3单个字体段落样式读取(SetTable, 数字_3AJi)
            数字_4AJi = DB3单个字体段落样式读取(SetTable, 数字_4AJi)
            中文_一二三 = DB3单个字体段落样式读取(SetTable, 中文_一二三)
            中文_单圆括号一二三 = DB3单个字体段落样式读取(SetTable, 中文_单圆括号一二三)
            中文_双圆括号一二三 = DB3单个字体段落样式读取(SetTable, 中文_双圆括号一二三)
            中文_双方括号一二三 = DB3单个字体段落样式读取(SetTable, 中文_双方括号一二三)
            数字_123 = DB3单个字体段落样式读取(SetTable, 数字_123)
            数字_单圆括号123 = DB3单个字体段落样式读取(SetTable, 数字_单圆括号123)
            数字_双圆括号123 = DB3单个字体段落样式读取(SetTable, 数字_双圆括号123)
            数字_双方括号123 = DB3单个字体段落样式读取(SetTable, 数字_双方括号123)
            英文_ABC = DB3单个字体段落样式读取(SetTable, 英文_ABC)
            英文_单圆括号ABC = DB3单个字体段落样式读取(SetTable, 英文_单圆括号ABC)
            英文_双圆括号ABC = DB3单个字体段落样式读取(SetTable, 英文_双圆括号ABC)
            英文_双方括号ABC = DB3单个字体段落样式读取(SetTable, 英文_双方括号ABC)

            特殊字符_圈123 = DB3单个字体段落样式读取(SetTable, 特殊字符_圈123)
            特殊字符_罗马123 = DB3单个字体段落样式读取(SetTable, 特殊字符_罗马123)

            '*****特殊******
            中文_关键字 = DB3单个字体段落样式读取(SetTable, 中文_关键字)
            英文_KeyWords = DB3单个字体段落样式读取(SetTable, 英文_KeyWords)
            中文_前言序言引言 = DB3单个字体段落样式读取(SetTable, 中文_前言序言引言)
            英文_Chapter = DB3单个字体段落样式读取(SetTable, 英文_Chapter)
            英文_References = DB3单个字体段落样式读取(SetTable, 英文_References)
            英文_Appendix = DB3单个字体段落样式读取(SetTable, 英文_Appendix)
            中文_附录 = DB3单个字体段落样式读取(SetTable, 中文_附录)
            中文_附件 = DB3单个字体段落样式读取(SetTable, 中文_附件)
            中文_摘要 = DB3单个字体段落样式读取(SetTable, 中文_摘要)
            英文_Abstract = DB3单个字体段落样式读取(SetTable, 英文_Abstract)
            中文_目录 = DB3单个字体段落样式读取(SetTable, 中文_目录)
            目录_图表标题 = DB3单个字体段落样式读取(SetTable, 目录_图表标题)
            英文_Contents = DB3单个字体段落样式读取(SetTable, 英文_Contents)
            目录_主目录1级 = DB3单个字体段落样式读取(SetTable, 目录_主目录1级)
            目录_主目录2级 = DB3单个字体段落样式读取(SetTable, 目录_主目录2级)
            目录_主目录3级 = DB3单个字体段落样式读取(SetTable, 目录_主目录3级)
            目录_图表目录1级 = DB3单个字体段落样式读取(SetTable, 目录_图表目录1级)

            目录_英文1级 = DB3单个字体段落样式读取(SetTable, 目录_英文1级)
            目录_英文2级 = DB3单个字体段落样式读取(SetTable, 目录_英文2级)
            目录_英文3级 = DB3单个字体段落样式读取(SetTable, 目录_英文3级)

            中文_注注释 = DB3单个字体段落样式读取(SetTable, 中文_注注释)
            中文_例示例 = DB3单个字体段落样式读取(SetTable, 中文_例示例)
            中文_日期 = DB3单个字体段落样式读取(SetTable, 中文_日期)

            中文_图标题 = DB3单个字体段落样式读取(SetTable, 中文_图标题)
            中文_表标题 = DB3单个字体段落样式读取(SetTable, 中文_表标题)
            英文_Tab = DB3单个字体段落样式读取(SetTable, 英文_Tab)
            英文_Fig = DB3单个字体段落样式读取(SetTable, 英文_Fig)
            浮动式图形 = DB3单个字体段落样式读取(SetTable, 浮动式图形)
            嵌入式图形 = DB3单个字体段落样式读取(SetTable, 嵌入式图形)
            表格_首行 = DB3单个字体段落样式读取(SetTable, 表格_首行)
            表格_内容 = DB3单个字体段落样式读取(SetTable, 表格_内容)
            表格_副标题栏2 = DB3单个字体段落样式读取(SetTable, 表格_副标题栏2)
            表格_副标题栏1 = DB3单个字体段落样式读取(SetTable, 表格_副标题栏1)
            表格_单位 = DB3单个字体段落样式读取(SetTable, 表格_单位)
            表格_制表栏 = DB3单个字体段落样式读取(SetTable, 表格_制表栏)
            表格_续上表 = DB3单个字体段落样式读取(SetTable, 表格_续上表)
            中文_公式 = DB3单个字体段落样式读取(SetTable, 中文_公式)
            中文_参考文献 = DB3单个字体段落样式读取(SetTable, 中文_参考文献)
            中文_作者 = DB3单个字体段落样式读取(SetTable, 中文_作者)
            中文_资料数据 = DB3单个字体段落样式读取(SetTable, 中文_资料数据)
            中文_无编号中文短段落 = DB3单个字体段落样式读取(SetTable, 中文_无编号中文短段落)
            中文_页眉 = DB3单个字体段落样式读取(SetTable, 中文_页眉)
            中文_页脚 = DB3单个字体段落样式读取(SetTable, 中文_页脚)
            中文_脚注 = DB3单个字体段落样式读取(SetTable, 中文_脚注)
            中文_尾注 = DB3单个字体段落样式读取(SetTable, 中文_尾注)

            自定义1 = DB3单个字体段落样式读取(SetTable, 自定义1)
            自定义2 = DB3单个字体段落样式读取(SetTable, 自定义2)
            自定义3 = DB3单个字体段落样式读取(SetTable, 自定义3)
            自定义4 = DB3单个字体段落样式读取(SetTable, 自定义4)
            自定义5 = DB3单个字体段落样式读取(SetTable, 自定义5)
            自定义6 = DB3单个字体段落样式读取(SetTable, 自定义6)
            自定义7 = DB3单个字体段落样式读取(SetTable, 自定义7)
            自定义8 = DB3单个字体段落样式读取(SetTable, 自定义8)
            自定义9 = DB3单个字体段落样式读取(SetTable, 自定义9)
            自定义10 = DB3单个字体段落样式读取(SetTable, 自定义10)
            自定义11 = DB3单个字体段落样式读取(SetTable, 自定义11)
            自定义12 = DB3单个字体段落样式读取(SetTable, 自定义12)
            自定义13 = DB3单个字体段落样式读取(SetTable, 自定义13)
            自定义14 = DB3单个字体段落样式读取(SetTable, 自定义14)
            自定义15 = DB3单个字体段落样式读取(SetTable, 自定义15)

            自定义扩展1 = DB3单个字体段落样式读取(SetTable, 自定义扩展1)
            自定义扩展2 = DB3单个字体段落样式读取(SetTable, 自定义扩展2)
            自定义扩展3 = DB3单个字体段落样式读取(SetTable, 自定义扩展3)
            自定义扩展4 = DB3单个字体段落样式读取(SetTable, 自定义扩展4)
            自定义扩展5 = DB3单个字体段落样式读取(SetTable, 自定义扩展5)
            自定义扩展6 = DB3单个字体段落样式读取(SetTable, 自定义扩展6)
            自定义扩展7 = DB3单个字体段落样式读取(SetTable, 自定义扩展7)
            自定义扩展8 = DB3单个字体段落样式读取(SetTable, 自定义扩展8)
            自定义扩展9 = DB3单个字体段落样式读取(SetTable, 自定义扩展9)
            自定义扩展10 = DB3单个字体段落样式读取(SetTable, 自定义扩展10)
            自定义扩展11 = DB3单个字体段落样式读取(SetTable, 自定义扩展11)
            自定义扩展12 = DB3单个字体段落样式读取(SetTable, 自定义扩展12)
            自定义扩展13 = DB3单个字体段落样式读取(SetTable, 自定义扩展13)
            自定义扩展14 = DB3单个字体段落样式读取(SetTable, 自定义扩展14)
            自定义扩展15 = DB3单个字体段落样式读取(SetTable, 自定义扩展15)
            自定义扩展16 = DB3单个字体段落样式读取(SetTable, 自定义扩展16)
            自定义扩展17 = DB3单个字体段落样式读取(SetTable, 自定义扩展17)
            自定义扩展18 = DB3单个字体段落样式读取(SetTable, 自定义扩展18)
            自定义扩展19 = DB3单个字体段落样式读取(SetTable, 自定义扩展19)
            自定义扩展20 = DB3单个字体段落样式读取(SetTable, 自定义扩展20)
            自定义扩展21 = DB3单个字体段落样式读取(SetTable, 自定义扩展21)
            自定义扩展22 = DB3单个字体段落样式读取(SetTable, 自定义扩展22)
            自定义扩展23 = DB3单个字体段落样式读取(SetTable, 自定义扩展23)
            自定义扩展24 = DB3单个字体段落样式读取(SetTable, 自定义扩展24)
            自定义扩展25 = DB3单个字体段落样式读取(SetTable, 自定义扩展25)
            自定义扩展26 = DB3单个字体段落样式读取(SetTable, 自定义扩展26)
            自定义扩展27 = DB3单个字体段落样式读取(SetTable, 自定义扩展27)
            自定义扩展28 = DB3单个字体段落样式读取(SetTable, 自定义扩展28)
            自定义扩展29 = DB3单个字体段落样式读取(SetTable, 自定义扩展29)
            自定义扩展30 = DB3单个字体段落样式读取(SetTable, 自定义扩展30)


            项目符号1 = DB3单个字体段落样式读取(SetTable, 项目符号1)
            项目符号2 = DB3单个字体段落样式读取(SetTable, 项目符号2)
            项目符号3 = DB3单个字体段落样式读取(SetTable, 项目符号3)
            项目符号4 = DB3单个字体段落样式读取(SetTable, 项目符号4)
            项目符号5 = DB3单个字体段落样式读取(SetTable, 项目符号5)
            项目符号6 = DB3单个字体段落样式读取(SetTable, 项目符号6)
            项目符号7 = DB3单个字体段落样式读取(SetTable, 项目符号7)
            项目符号8 = DB3单个字体段落样式读取(SetTable, 项目符号8)
            项目符号9 = DB3单个字体段落样式读取(SetTable, 项目符号9)
            项目符号10 = DB3单个字体段落样式读取(SetTable, 项目符号10)
            项目符号11 = DB3单个字体段落样式读取(SetTable, 项目符号11)
            项目符号12 = DB3单个字体段落样式读取(SetTable, 项目符号12)

            歧义编号低级别1 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别1)
            歧义编号低级别2 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别2)
            歧义编号低级别3 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别3)
            歧义编号低级别4 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别4)
            歧义编号低级别5 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别5)
            歧义编号低级别6 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别6)
            歧义编号低级别7 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别7)
            歧义编号低级别8 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别8)
            歧义编号低级别9 = DB3单个字体段落样式读取(SetTable, 歧义编号低级别9)

            '*****公文******
            公文_正文文本 = DB3单个字体段落样式读取(SetTable, 公文_正文文本)
            公文_密级 = DB3单个字体段落样式读取(SetTable, 公文_密级)
            公文_发文机关 = DB3单个字体段落样式读取(SetTable, 公文_发文机关)
            公文_发文号 = DB3单个字体段落样式读取(SetTable, 公文_发文号)
            公文_文件标题 = DB3单个字体段落样式读取(SetTable, 公文_文件标题)
            公文_主送单位 = DB3单个字体段落样式读取(SetTable, 公文_主送单位)
            公文_摘要 = DB3单个字体段落样式读取(SetTable, 公文_摘要)
            公文_目录 = DB3单个字体段落样式读取(SetTable, 公文_目录)
            公文_附件目录 = DB3单个字体段落样式读取(SetTable, 公文_附件目录)
            公文_附件标题 = DB3单个字体段落样式读取(SetTable, 公文_附件标题)
            公文_附件 = DB3单个字体段落样式读取(SetTable, 公文_附件)
            公文_发文日期 = DB3单个字体段落样式读取(SetTable, 公文_发文日期)
            公文_主题词 = DB3单个字体段落样式读取(SetTable, 公文_主题词)
            公文_抄送及发文机关 = DB3单个字体段落样式读取(SetTable, 公文_抄送及发文机关)

            公文_中文一二三 = DB3单个字体段落样式读取(SetTable, 公文_中文一二三)
            公文_中文括号一二三 = DB3单个字体段落样式读取(SetTable, 公文_中文括号一二三)
            公文_数字123 = DB3单个字体段落样式读取(SetTable, 公文_数字123)
            公文_数字括号123 = DB3单个字体段落样式读取(SetTable, 公文_数字括号123)

            公文_表首行 = DB3单个字体段落样式读取(SetTable, 公文_表首行)
            公文_表内容 = DB3单个字体段落样式读取(SetTable, 公文_表内容)
            公文_备注 = DB3单个字体段落样式读取(SetTable, 公文_备注)
            公文_表标题 = DB3单个字体段落样式读取(SetTable, 公文_表标题)
            公文_图标题 = DB3单个字体段落样式读取(SetTable, 公文_图标题)


            正文处理不加粗 = 正文处理
            正文处理不加粗.Word_Font = 读取Word字体格式(正文处理.Font_中文字体, 正文处理.Color_颜色, 正文处理.Str_Font_西文字体, 正文处理)
            正文处理不加粗.Word_Font.Bold = False


            ' Runs after all reads so that it overrides the stored value. In Word, exact spacing
            ' fixes the line height and content taller than it is cut off. Only the exact rule is
            ' switched to one and a half lines; at-least, multiple and other rules are left as
            ' stored, e.g. a preset saved as exactly 20 pt becomes 1.5 lines.
            With 中文_公式.Word_Paragraphs
                If .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceExactly Then
                    .LineSpacingRule = Word.WdLineSpacing.wdLineSpace1pt5
                End If
            End With
            ' Applies the same rule to the inline graphic preset, so an exactly spaced line
            ' holding a picture can grow with it; any other spacing rule stays as read.
            With 嵌入式图形.Word_Paragraphs
                If .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceExactly Then
                    .LineSpacingRule = Word.WdLineSpacing.wdLineSpace1pt5
                End If
            End With
            段落样式加载后_统一修正处理特征()
            End Using
            End Using
            End Using
        Catch ex As Exception

            ' Catches every failure in the method, including a missing mController, database
            ' errors and errors raised inside the per-preset reader, and shows one system-modal
            ' box. The box gives the exception text and asks the user to open the document in
            ' Word, not WPS, and to lock it. Presets read before the failure keep their new
            ' values.
            MsgBox(ex.Message & vbLf & "普通DB3所有字体段落格式加载失败，确保已经用Word打开要处理的文档（不支持WPS打开），并锁定文档，问题持续请联系www.docstyle.example！", MsgBoxStyle.SystemModal)
        End Try
    End Sub

End Class
