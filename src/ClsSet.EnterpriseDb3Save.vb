Imports System.Data.SQLite
Imports Microsoft.Office.Interop
Partial Public Class ClsSet
    ''' <summary>
    ''' Every value written by DB3保存参数_企业化设置 is read from this one structure at save time, so the
    ''' caller must fill it before calling the method. Because it is a Structure, the field holds
    ''' the values themselves rather than a reference to a shared object.
    ''' </summary>
    Public C_企业化设置 As Struct_企业化设置

    ''' <summary>
    ''' dir is the full path of the SQLite file. Each call rebuilds the Com table and leaves it
    ''' holding exactly one row that mirrors C_企业化设置, so the stored settings are only ever a single
    ''' snapshot.
    ''' </summary>
    Public Sub DB3保存参数_企业化设置(ByVal dir As String)
        ' Makes sure the database file exists before connecting. An existing file is left in
        ' place, so any other tables it holds survive. Only the Com table is replaced below.
        If Not IO.File.Exists(dir) Then SQLiteConnection.CreateFile(dir)
        ' The path is inserted verbatim into the connection string, so dir must be a plain file
        ' path and nothing more.
        Using SQLiteConn As New SQLiteConnection("Data Source=" & dir)
        ' A newly constructed connection starts closed, so in practice this check always opens it.
        ' All later commands need an open connection.
        If SQLiteConn.State <> ConnectionState.Open Then SQLiteConn.Open()

        ' One command object is reused for the DROP, the CREATE and the INSERT. Only its
        ' CommandText changes between them, and parameters are added only after the last text is
        ' set.
        Using cmd As New SQLiteCommand()
        cmd.Connection = SQLiteConn

        ' Dropping the table first throws away any previous row and any older column layout. A
        ' saved file therefore always has the schema defined just below, with no migration step,
        ' and reloading sees only this call's values.
        cmd.CommandText = "drop table if exists Com"
        cmd.ExecuteNonQuery()
        ' ID INTEGER PRIMARY KEY makes ID an alias of SQLite's rowid. The INSERT leaves it out, so
        ' SQLite assigns it, and because the table is new it becomes 1. SQLite does not enforce
        ' the VARCHAR lengths here: a 1500-character string in a VARCHAR(1000) column is stored
        ' whole. Columns declared int take the Int32 parameters bound below.
        cmd.CommandText = "CREATE TABLE Com(ID INTEGER PRIMARY KEY," & _
                            "用户信息  VARCHAR(100)," & _
                            "用户标志  VARCHAR(100)," & _
                            "用户名称  VARCHAR(100)," & _
                            "参数名称  VARCHAR(100)," & _
                            "Boolean_是否开启选定区域  int," & _
                            "Boolean_是否开启修改格式  int," & _
                            "Boolean_是否开启增值功能  int," & _
                            "清除空格_段首特殊符号统一 int," & _
                            "清除空格_包括制表符 int," & _
                            "清除空格_包括表格内  int," & _
                            "清除空格_包括段落尾部  int," & _
                            "清除空格_段首全角数字转化为半角数字  int," & _
                            "一键处理_检查隐藏或白色文字 int," & _
                            "一键处理_检查隐藏文字 int," & _
                            "一键处理_检查白色文字 int," & _
                            "一键处理_空段落清除 int," & _
                            "一键处理_空段落保留数量 int," & _
                            "一键处理_空段落判断字符 int," & _
                            "一键处理_浮动式图形转嵌入式图形 int," & _
                            "一键处理_清除批注  int," & _
                            "一键处理_接受修订  int," & _
                            "一键处理_域转文本 int," & _
                            "一键处理_域转文本_表格 int," & _
                            "一键处理_域转文本_非表格 int," & _
                            "一键处理_域转文本_wdField类型 VARCHAR(2000)," & _
                            "一键处理_清除分隔符  int," & _
                            "一键处理_清除段首尾空格 int," & _
                            "一键处理_疑似程序代码时不清除段首空格 int," & _
                            "一键处理_自动排版设置模式 VARCHAR(100)," & _
                            "一键处理_文首标题设置模式 VARCHAR(100)," & _
                            "一键处理_处理前清除所有大纲级别设置 int," & _
                            "一键处理_自动编号转文本编号 int," & _
                            "一键处理_自动编号转文本编号_表格 int," & _
                            "一键处理_自动编号转文本编号_非表格 int," & _
                            "一键处理_修正图文框  int," & _
                            "一键处理_全文处理 int," & _
                            "一键处理_编号开始前不做处理  int," & _
                            "一键处理_从当前位置开始处理 int," & _
                            "一键处理_清除并设置正文格式  int," & _
                            "一键处理_段落排版  int," & _
                            "一键处理_表格排版  int," & _
                            "一键处理_嵌入式图形排版  int," & _
                            "一键处理_浮动式图形排版  int," & _
                            "一键处理_页面设置  int," & _
                            "一键处理_设置脚注  int," & _
                            "一键处理_设置目录  int," & _
                            "一键处理_设置页眉页脚  int," & _
                            "分隔符处理_分节符 int," & _
                            "分隔符处理_分页符 int," & _
                            "分隔符处理_分栏符 int," & _
                            "分隔符处理_换行符 int," & _
                            "分隔符处理_包括表格内 int," & _
                            "分隔符处理_不清除标题前合理的分隔符 int," & _
                            "分隔符处理_不清除断开续前节的分隔符 int," & _
                            "插入目录_主目录  int," & _
                            "插入目录_图目录  int," & _
                            "插入目录_表目录  int," & _
                            "插入目录_目录格式随标题  int," & _
                            "插入目录_主目录开始于奇数页  int," & _
                            "插入目录_目录包含超级链接  int," & _
                            "插入目录_检测摘要或关键字  int," & _
                            "插入目录_节位置  int," & _
                            "插入目录_直接在当前位置插入目录 int," & _
                            "插入目录_进入主目录的大纲级别 int," & _
                            "插入目录_图目录的大纲级别 int," & _
                            "插入目录_表目录的大纲级别 int," & _
                            "插入目录_使用目次 int," & _
                            "纠错报告_标准数字编号检查  int," & _
                            "纠错报告_标准字母编号检查  int," & _
                            "纠错报告_图表编号检查  int," & _
                            "纠错报告_中文编号检查  int," & _
                            "纠错报告_一般数字编号检查  int," & _
                            "纠错报告_一般字母编号检查  int," & _
                            "纠错报告_重复标点  int," & _
                            "纠错报告_重复标点内容 VARCHAR(1000)," & _
                            "纠错报告_重复段落  int," & _
                            "纠错报告_重复段落包括表格  int," & _
                            "纠错报告_AA型叠字 int," & _
                            "纠错报告_ABAB型叠字 int," & _
                            "纠错报告_AABB型叠字 int," & _
                            "纠错报告_数字间半角统一 int," & _
                            "纠错报告_字母间半角统一 int," & _
                            "纠错报告_汉字前后全角统一 int," & _
                            "纠错报告_段落首部全角统一 int," & _
                            "纠错报告_主要标点符号前后有空格提示 int," & _
                            "纠错报告_段落首尾有疑似错误标点提示 int," & _
                            "纠错报告_半角符号前不是英文字符提示 int," & _
                            "纠错报告_数字间半角统一符号值 VARCHAR(1000)," & _
                            "纠错报告_字母间半角统一符号值 VARCHAR(1000)," & _
                            "纠错报告_汉字前后全角统一符号值 VARCHAR(1000)," & _
                            "纠错报告_段落首部全角统一符号值 VARCHAR(1000)," & _
                            "纠错报告_主要标点符号前后有空格提示符号值 VARCHAR(1000)," & _
                            "纠错报告_段落首尾有疑似错误标点提示符号值 VARCHAR(1000)," & _
                            "纠错报告_半角符号前不是英文字符提示符号值 VARCHAR(1000)," & _
                            "纠错报告_符号修正包括表格区域 int," & _
                            "纠错报告_符号修正包括非表格区域 int," & _
                            "清除设置格式_整体格式设置方式  VARCHAR(100)," & _
                            "清除设置格式_文档基准格式统一为正文格式 int," & _
                            "清除设置格式_重置正文样式 int," & _
                            "清除设置格式_字体_上标 int," & _
                            "清除设置格式_字体_下标 int," & _
                            "清除设置格式_字体_斜体 int," & _
                            "清除设置格式_字体_下划线 int," & _
                            "清除设置格式_字体_加粗 int," & _
                            "清除设置格式_突出显示公式 int" & _
                            ")"

        ' Runs the CREATE TABLE. Like the DROP above, it executes before the transaction begins.
        cmd.ExecuteNonQuery()
        ' The INSERT names its columns explicitly, so this list decides which value goes where,
        ' not the CREATE order. For example, 清除空格_段首特殊符号统一 is the first 清除空格 column in the CREATE
        ' but the fifth one here. There are 105 columns, and the five placeholder lines hold 47,
        ' 7, 13, 29 and 9 "?" marks, one per column in each group.
        cmd.CommandText = "INSERT INTO  Com(" & _
                            "用户信息," & _
                            "用户标志," & _
                            "用户名称," & _
                            "参数名称," & _
                            "Boolean_是否开启选定区域," & _
                            "Boolean_是否开启修改格式," & _
                            "Boolean_是否开启增值功能," & _
                            "清除空格_包括制表符," & _
                            "清除空格_包括表格内, " & _
                            "清除空格_包括段落尾部, " & _
                            "清除空格_段首全角数字转化为半角数字, " & _
                            "清除空格_段首特殊符号统一," & _
                            "一键处理_检查隐藏或白色文字,一键处理_检查隐藏文字,一键处理_检查白色文字,一键处理_空段落清除,一键处理_空段落保留数量,一键处理_空段落判断字符,一键处理_浮动式图形转嵌入式图形,一键处理_清除批注,一键处理_接受修订,一键处理_域转文本,一键处理_域转文本_表格,一键处理_域转文本_非表格,一键处理_域转文本_wdField类型,一键处理_清除分隔符,一键处理_清除段首尾空格,一键处理_疑似程序代码时不清除段首空格,一键处理_自动排版设置模式,一键处理_文首标题设置模式,一键处理_处理前清除所有大纲级别设置,一键处理_自动编号转文本编号,一键处理_自动编号转文本编号_表格,一键处理_自动编号转文本编号_非表格,一键处理_修正图文框,一键处理_全文处理,一键处理_编号开始前不做处理,一键处理_从当前位置开始处理,一键处理_清除并设置正文格式,一键处理_段落排版,一键处理_表格排版,一键处理_嵌入式图形排版,一键处理_浮动式图形排版,一键处理_页面设置,一键处理_设置脚注,一键处理_设置目录,一键处理_设置页眉页脚," & _
                            "分隔符处理_分节符,分隔符处理_分页符,分隔符处理_分栏符,分隔符处理_换行符,分隔符处理_包括表格内,分隔符处理_不清除标题前合理的分隔符,分隔符处理_不清除断开续前节的分隔符," & _
                            "插入目录_主目录,插入目录_图目录,插入目录_表目录,插入目录_目录格式随标题,插入目录_主目录开始于奇数页,插入目录_目录包含超级链接,插入目录_检测摘要或关键字,插入目录_节位置,插入目录_直接在当前位置插入目录,插入目录_进入主目录的大纲级别,插入目录_图目录的大纲级别,插入目录_表目录的大纲级别,插入目录_使用目次," & _
                            "纠错报告_标准数字编号检查,纠错报告_标准字母编号检查,纠错报告_图表编号检查,纠错报告_中文编号检查,纠错报告_一般数字编号检查,纠错报告_一般字母编号检查,纠错报告_重复标点,纠错报告_重复标点内容,纠错报告_重复段落,纠错报告_重复段落包括表格,纠错报告_AA型叠字,纠错报告_ABAB型叠字,纠错报告_AABB型叠字,纠错报告_数字间半角统一,纠错报告_字母间半角统一,纠错报告_汉字前后全角统一,纠错报告_段落首部全角统一,纠错报告_主要标点符号前后有空格提示,纠错报告_段落首尾有疑似错误标点提示,纠错报告_半角符号前不是英文字符提示,纠错报告_数字间半角统一符号值,纠错报告_字母间半角统一符号值,纠错报告_汉字前后全角统一符号值,纠错报告_段落首部全角统一符号值,纠错报告_主要标点符号前后有空格提示符号值,纠错报告_段落首尾有疑似错误标点提示符号值,纠错报告_半角符号前不是英文字符提示符号值,纠错报告_符号修正包括表格区域,纠错报告_符号修正包括非表格区域," & _
                            "清除设置格式_整体格式设置方式,清除设置格式_文档基准格式统一为正文格式,清除设置格式_重置正文样式,清除设置格式_字体_上标,清除设置格式_字体_下标,清除设置格式_字体_斜体,清除设置格式_字体_下划线,清除设置格式_字体_加粗,清除设置格式_突出显示公式" & _
                            ")" & _
                            "values(" & _
                            "?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & _
                            "?,?,?,?,?,?,?," & _
                            "?,?,?,?,?,?,?,?,?,?,?,?,?," & _
                            "?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & _
                            "?,?,?,?,?,?,?,?,?" & _
                            ")"
        ' The transaction starts only after the DROP and CREATE have already committed on their
        ' own. If the INSERT below throws, the old row is already gone and the file is left with
        ' an empty Com table.
        Dim Trans As Common.DbTransaction = SQLiteConn.BeginTransaction()
        ' The SQL uses anonymous "?" placeholders, so values are bound by their position in the
        ' Parameters collection, and the "@" names play no part in matching. Each Add call must
        ' stay in the same position as its column in the INSERT list. Inserting or removing one
        ' call shifts every later value into the wrong column.
        cmd.Parameters.Add("@用户信息", DbType.String).Value = C_企业化设置.用户信息
        cmd.Parameters.Add("@用户标志", DbType.String).Value = C_企业化设置.用户标志
        cmd.Parameters.Add("@用户名称", DbType.String).Value = C_企业化设置.用户名称
        cmd.Parameters.Add("@参数名称", DbType.String).Value = C_企业化设置.参数名称
        ' The Boolean_ flags and the other switch settings are bound as DbType.Int32, matching the
        ' int column type declared for them.
        cmd.Parameters.Add("@Boolean_是否开启选定区域", DbType.Int32).Value = C_企业化设置.Boolean_是否开启选定区域
        cmd.Parameters.Add("@Boolean_是否开启修改格式", DbType.Int32).Value = C_企业化设置.Boolean_是否开启修改格式
        cmd.Parameters.Add("@Boolean_是否开启增值功能", DbType.Int32).Value = C_企业化设置.Boolean_是否开启增值功能
        ' This order, with 包括制表符 first and 段首特殊符号统一 last, follows the INSERT column list rather
        ' than the CREATE list, which keeps positions 8 to 12 aligned.
        cmd.Parameters.Add("@清除空格_包括制表符", DbType.Int32).Value = C_企业化设置.清除空格_包括制表符
        cmd.Parameters.Add("@清除空格_包括表格内", DbType.Int32).Value = C_企业化设置.清除空格_包括表格内
        cmd.Parameters.Add("@清除空格_包括段落尾部", DbType.Int32).Value = C_企业化设置.清除空格_包括段落尾部
        cmd.Parameters.Add("@清除空格_段首全角数字转化为半角数字", DbType.Int32).Value = C_企业化设置.清除空格_段首全角数字转化为半角数字
        cmd.Parameters.Add("@清除空格_段首特殊符号统一", DbType.Int32).Value = C_企业化设置.清除空格_段首特殊符号统一
        cmd.Parameters.Add("@一键处理_检查隐藏或白色文字", DbType.Int32).Value = C_企业化设置.一键处理_检查隐藏或白色文字
        cmd.Parameters.Add("@一键处理_检查隐藏文字", DbType.Int32).Value = C_企业化设置.一键处理_检查隐藏文字
        cmd.Parameters.Add("@一键处理_检查白色文字", DbType.Int32).Value = C_企业化设置.一键处理_检查白色文字
        cmd.Parameters.Add("@一键处理_空段落清除", DbType.Int32).Value = C_企业化设置.一键处理_空段落清除
        ' The setting bound here, like every other int-typed setting in this method, is passed as
        ' Int32 with no range check. Whatever number the structure holds is written as-is.
        cmd.Parameters.Add("@一键处理_空段落保留数量", DbType.Int32).Value = C_企业化设置.一键处理_空段落保留数量
        cmd.Parameters.Add("@一键处理_空段落判断字符", DbType.Int32).Value = C_企业化设置.一键处理_空段落判断字符
        cmd.Parameters.Add("@一键处理_浮动式图形转嵌入式图形", DbType.Int32).Value = C_企业化设置.一键处理_浮动式图形转嵌入式图形
        cmd.Parameters.Add("@一键处理_清除批注", DbType.Int32).Value = C_企业化设置.一键处理_清除批注
        cmd.Parameters.Add("@一键处理_接受修订", DbType.Int32).Value = C_企业化设置.一键处理_接受修订
        cmd.Parameters.Add("@一键处理_域转文本", DbType.Int32).Value = C_企业化设置.一键处理_域转文本
        cmd.Parameters.Add("@一键处理_域转文本_表格", DbType.Int32).Value = C_企业化设置.一键处理_域转文本_表格
        cmd.Parameters.Add("@一键处理_域转文本_非表格", DbType.Int32).Value = C_企业化设置.一键处理_域转文本_非表格
        ' This free-text setting goes into a VARCHAR(2000) column. As with the other String
        ' parameters, its length is not checked before the insert.
        cmd.Parameters.Add("@一键处理_域转文本_wdField类型", DbType.String).Value = C_企业化设置.一键处理_域转文本_wdField类型
        cmd.Parameters.Add("@一键处理_清除分隔符", DbType.Int32).Value = C_企业化设置.一键处理_清除分隔符
        cmd.Parameters.Add("@一键处理_清除段首尾空格", DbType.Int32).Value = C_企业化设置.一键处理_清除段首尾空格
        cmd.Parameters.Add("@一键处理_疑似程序代码时不清除段首空格", DbType.Int32).Value = C_企业化设置.一键处理_疑似程序代码时不清除段首空格
        cmd.Parameters.Add("@一键处理_自动排版设置模式", DbType.String).Value = C_企业化设置.一键处理_自动排版设置模式
        cmd.Parameters.Add("@一键处理_文首标题设置模式", DbType.String).Value = C_企业化设置.一键处理_文首标题设置模式
        cmd.Parameters.Add("@一键处理_处理前清除所有大纲级别设置", DbType.Int32).Value = C_企业化设置.一键处理_处理前清除所有大纲级别设置
        cmd.Parameters.Add("@一键处理_自动编号转文本编号", DbType.Int32).Value = C_企业化设置.一键处理_自动编号转文本编号
        cmd.Parameters.Add("@一键处理_自动编号转文本编号_表格", DbType.Int32).Value = C_企业化设置.一键处理_自动编号转文本编号_表格
        cmd.Parameters.Add("@一键处理_自动编号转文本编号_非表格", DbType.Int32).Value = C_企业化设置.一键处理_自动编号转文本编号_非表格
        cmd.Parameters.Add("@一键处理_修正图文框", DbType.Int32).Value = C_企业化设置.一键处理_修正图文框
        cmd.Parameters.Add("@一键处理_全文处理", DbType.Int32).Value = C_企业化设置.一键处理_全文处理
        cmd.Parameters.Add("@一键处理_编号开始前不做处理", DbType.Int32).Value = C_企业化设置.一键处理_编号开始前不做处理
        cmd.Parameters.Add("@一键处理_从当前位置开始处理", DbType.Int32).Value = C_企业化设置.一键处理_从当前位置开始处理
        cmd.Parameters.Add("@一键处理_清除并设置正文格式", DbType.Int32).Value = C_企业化设置.一键处理_清除并设置正文格式
        cmd.Parameters.Add("@一键处理_段落排版", DbType.Int32).Value = C_企业化设置.一键处理_段落排版
        cmd.Parameters.Add("@一键处理_表格排版", DbType.Int32).Value = C_企业化设置.一键处理_表格排版
        cmd.Parameters.Add("@一键处理_嵌入式图形排版", DbType.Int32).Value = C_企业化设置.一键处理_嵌入式图形排版
        cmd.Parameters.Add("@一键处理_浮动式图形排版", DbType.Int32).Value = C_企业化设置.一键处理_浮动式图形排版
        cmd.Parameters.Add("@一键处理_页面设置", DbType.Int32).Value = C_企业化设置.一键处理_页面设置
        cmd.Parameters.Add("@一键处理_设置脚注", DbType.Int32).Value = C_企业化设置.一键处理_设置脚注
        cmd.Parameters.Add("@一键处理_设置目录", DbType.Int32).Value = C_企业化设置.一键处理_设置目录
        cmd.Parameters.Add("@一键处理_设置页眉页脚", DbType.Int32).Value = C_企业化设置.一键处理_设置页眉页脚

        ' The seven 分隔符处理 parameters match the second placeholder line of seven "?" marks.
        cmd.Parameters.Add("@分隔符处理_分节符", DbType.Int32).Value = C_企业化设置.分隔符处理_分节符
        cmd.Parameters.Add("@分隔符处理_分页符", DbType.Int32).Value = C_企业化设置.分隔符处理_分页符
        cmd.Parameters.Add("@分隔符处理_分栏符", DbType.Int32).Value = C_企业化设置.分隔符处理_分栏符
        cmd.Parameters.Add("@分隔符处理_换行符", DbType.Int32).Value = C_企业化设置.分隔符处理_换行符
        cmd.Parameters.Add("@分隔符处理_包括表格内", DbType.Int32).Value = C_企业化设置.分隔符处理_包括表格内
        cmd.Parameters.Add("@分隔符处理_不清除标题前合理的分隔符", DbType.Int32).Value = C_企业化设置.分隔符处理_不清除标题前合理的分隔符
        cmd.Parameters.Add("@分隔符处理_不清除断开续前节的分隔符", DbType.Int32).Value = C_企业化设置.分隔符处理_不清除断开续前节的分隔符

        ' The thirteen 插入目录 parameters match the third placeholder line of thirteen "?" marks.
        cmd.Parameters.Add("@插入目录_主目录", DbType.Int32).Value = C_企业化设置.插入目录_主目录
        cmd.Parameters.Add("@插入目录_图目录", DbType.Int32).Value = C_企业化设置.插入目录_图目录
        cmd.Parameters.Add("@插入目录_表目录", DbType.Int32).Value = C_企业化设置.插入目录_表目录
        ' Binding is positional, so this value, the fourth in the 插入目录 block, is stored in
        ' 插入目录_目录格式随标题, the fourth 插入目录 column of the INSERT list. Its "@" name does not affect
        ' where it lands.
        cmd.Parameters.Add("@插入目录_自定义目录格式", DbType.Int32).Value = C_企业化设置.插入目录_自定义目录格式
        cmd.Parameters.Add("@插入目录_主目录开始于奇数页", DbType.Int32).Value = C_企业化设置.插入目录_主目录开始于奇数页
        cmd.Parameters.Add("@插入目录_目录包含超级链接", DbType.Int32).Value = C_企业化设置.插入目录_目录包含超级链接
        cmd.Parameters.Add("@插入目录_检测摘要或关键字", DbType.Int32).Value = C_企业化设置.插入目录_检测摘要或关键字
        cmd.Parameters.Add("@插入目录_节位置", DbType.Int32).Value = C_企业化设置.插入目录_节位置
        cmd.Parameters.Add("@插入目录_直接在当前位置插入目录", DbType.Int32).Value = C_企业化设置.插入目录_直接在当前位置插入目录
        ' The three outline-level settings bound here and in the next two lines go into plain int
        ' columns as numbers, not as text.
        cmd.Parameters.Add("@插入目录_进入主目录的大纲级别", DbType.Int32).Value = C_企业化设置.插入目录_进入主目录的大纲级别
        cmd.Parameters.Add("@插入目录_图目录的大纲级别", DbType.Int32).Value = C_企业化设置.插入目录_图目录的大纲级别
        cmd.Parameters.Add("@插入目录_表目录的大纲级别", DbType.Int32).Value = C_企业化设置.插入目录_表目录的大纲级别
        cmd.Parameters.Add("@插入目录_使用目次", DbType.Int32).Value = C_企业化设置.插入目录_使用目次

        ' The 29 纠错报告 parameters match the fourth placeholder line. They are grouped as the on/off
        ' checks, then the seven 符号值 strings, then the two region flags, in the same order as the
        ' INSERT list.
        cmd.Parameters.Add("@纠错报告_标准数字编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_标准数字编号检查
        cmd.Parameters.Add("@纠错报告_标准字母编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_标准字母编号检查
        cmd.Parameters.Add("@纠错报告_图表编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_图表编号检查
        cmd.Parameters.Add("@纠错报告_中文编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_中文编号检查
        cmd.Parameters.Add("@纠错报告_一般数字编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_一般数字编号检查
        cmd.Parameters.Add("@纠错报告_一般字母编号检查", DbType.Int32).Value = C_企业化设置.纠错报告_一般字母编号检查
        cmd.Parameters.Add("@纠错报告_重复标点", DbType.Int32).Value = C_企业化设置.纠错报告_重复标点
        cmd.Parameters.Add("@纠错报告_重复标点内容", DbType.String).Value = C_企业化设置.纠错报告_重复标点内容
        cmd.Parameters.Add("@纠错报告_重复段落", DbType.Int32).Value = C_企业化设置.纠错报告_重复段落
        cmd.Parameters.Add("@纠错报告_重复段落包括表格", DbType.Int32).Value = C_企业化设置.纠错报告_重复段落包括表格
        cmd.Parameters.Add("@纠错报告_AA型叠字", DbType.Int32).Value = C_企业化设置.纠错报告_AA型叠字
        cmd.Parameters.Add("@纠错报告_ABAB型叠字", DbType.Int32).Value = C_企业化设置.纠错报告_ABAB型叠字
        cmd.Parameters.Add("@纠错报告_AABB型叠字", DbType.Int32).Value = C_企业化设置.纠错报告_AABB型叠字
        cmd.Parameters.Add("@纠错报告_数字间半角统一", DbType.Int32).Value = C_企业化设置.纠错报告_数字间半角统一
        cmd.Parameters.Add("@纠错报告_字母间半角统一", DbType.Int32).Value = C_企业化设置.纠错报告_字母间半角统一
        cmd.Parameters.Add("@纠错报告_汉字前后全角统一", DbType.Int32).Value = C_企业化设置.纠错报告_汉字前后全角统一
        cmd.Parameters.Add("@纠错报告_段落首部全角统一", DbType.Int32).Value = C_企业化设置.纠错报告_段落首部全角统一
        cmd.Parameters.Add("@纠错报告_主要标点符号前后有空格提示", DbType.Int32).Value = C_企业化设置.纠错报告_主要标点符号前后有空格提示
        cmd.Parameters.Add("@纠错报告_段落首尾有疑似错误标点提示", DbType.Int32).Value = C_企业化设置.纠错报告_段落首尾有疑似错误标点提示
        cmd.Parameters.Add("@纠错报告_半角符号前不是英文字符提示", DbType.Int32).Value = C_企业化设置.纠错报告_半角符号前不是英文字符提示
        ' Each 符号值 string sits seven positions after its matching switch. For example, 数字间半角统一 is
        ' at position 14 of this block and its 符号值 at position 21, mirroring the INSERT list.
        cmd.Parameters.Add("@纠错报告_数字间半角统一符号值", DbType.String).Value = C_企业化设置.纠错报告_数字间半角统一符号值
        cmd.Parameters.Add("@纠错报告_字母间半角统一符号值", DbType.String).Value = C_企业化设置.纠错报告_字母间半角统一符号值
        cmd.Parameters.Add("@纠错报告_汉字前后全角统一符号值", DbType.String).Value = C_企业化设置.纠错报告_汉字前后全角统一符号值
        cmd.Parameters.Add("@纠错报告_段落首部全角统一符号值", DbType.String).Value = C_企业化设置.纠错报告_段落首部全角统一符号值
        cmd.Parameters.Add("@纠错报告_主要标点符号前后有空格提示符号值", DbType.String).Value = C_企业化设置.纠错报告_主要标点符号前后有空格提示符号值
        cmd.Parameters.Add("@纠错报告_段落首尾有疑似错误标点提示符号值", DbType.String).Value = C_企业化设置.纠错报告_段落首尾有疑似错误标点提示符号值
        cmd.Parameters.Add("@纠错报告_半角符号前不是英文字符提示符号值", DbType.String).Value = C_企业化设置.纠错报告_半角符号前不是英文字符提示符号值
        cmd.Parameters.Add("@纠错报告_符号修正包括表格区域", DbType.Int32).Value = C_企业化设置.纠错报告_符号修正包括表格区域
        cmd.Parameters.Add("@纠错报告_符号修正包括非表格区域", DbType.Int32).Value = C_企业化设置.纠错报告_符号修正包括非表格区域

        ' The nine 清除设置格式 parameters close the list and match the last placeholder line of nine
        ' "?" marks. The first of them is a String, and the rest are Int32.
        cmd.Parameters.Add("@清除设置格式_整体格式设置方式", DbType.String).Value = C_企业化设置.清除设置格式_整体格式设置方式
        cmd.Parameters.Add("@清除设置格式_文档基准格式统一为正文格式", DbType.Int32).Value = C_企业化设置.清除设置格式_文档基准格式统一为正文格式
        cmd.Parameters.Add("@清除设置格式_重置正文样式", DbType.Int32).Value = C_企业化设置.清除设置格式_重置正文样式
        cmd.Parameters.Add("@清除设置格式_字体_上标", DbType.Int32).Value = C_企业化设置.清除设置格式_字体_上标
        cmd.Parameters.Add("@清除设置格式_字体_下标", DbType.Int32).Value = C_企业化设置.清除设置格式_字体_下标
        cmd.Parameters.Add("@清除设置格式_字体_斜体", DbType.Int32).Value = C_企业化设置.清除设置格式_字体_斜体
        cmd.Parameters.Add("@清除设置格式_字体_下划线", DbType.Int32).Value = C_企业化设置.清除设置格式_字体_下划线
        cmd.Parameters.Add("@清除设置格式_字体_加粗", DbType.Int32).Value = C_企业化设置.清除设置格式_字体_加粗
        cmd.Parameters.Add("@清除设置格式_突出显示公式", DbType.Int32).Value = C_企业化设置.清除设置格式_突出显示公式

        ' A single execution inserts exactly one row. It fails if the number of parameters differs
        ' from the 105 placeholders.
        cmd.ExecuteNonQuery()
        ' Committing makes the inserted row permanent. Until this line runs, the row is not
        ' committed.
        Trans.Commit()
        End Using
        End Using
    End Sub
End Class
