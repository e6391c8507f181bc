Imports Microsoft.Office.Interop.Word

Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports Microsoft.Office.Interop

Partial Public Class ClsSet

#Region "字体段落样式数据文件加载和相关控件"

    ''' <summary>
    ''' 调用最快_DB3所有字体段落格式加载() 段落排版的新版本加载 的所有字体段落样式
    ''' </summary>
    ''' <param name="dir"># db3文件位置(Application.StartupPath & "\data\ /style.db3)</param>
    ''' <remarks></remarks>
    Sub 最快DB3所有字体段落格式加载(dir As String)
        ' The whole load runs inside one Try: the database check, the read into memory, the
        ' per-style reads chosen by get_style索引, and the adjustments at the end. Any exception
        ' jumps straight to the message box, so every later step is skipped. Style fields assigned
        ' before the failure keep their new values, and the rest keep whatever they held before
        ' the call. Leaving early because the Style table is absent is not an error and shows no
        ' message.
        Try
            ' A missing file is created empty rather than reported. An empty database has no Style
            ' table, so the lookup below finds nothing and the method returns quietly with every
            ' style field unchanged. A wrong path therefore leaves a zero-byte file at that
            ' location and loads nothing.
            If IO.File.Exists(dir) = False Then SQLite.SQLiteConnection.CreateFile(dir)
            ' The path is the only setting in the connection string, so every other
            ' SQLiteConnection option keeps its default. This one connection serves both the
            ' existence query and the data adapter below.
            Using M_DataBase As New SQLiteConnection("Data Source=" & dir) ' 创建数据库链接
            ' A newly constructed connection starts closed, so in this method the check always
            ' leads to Open.
            If M_DataBase.State <> ConnectionState.Open Then M_DataBase.Open()
            Using cmd As New SQLiteCommand ' 创建语句
            ' One command object carries the existence check; only that query is ever executed
            ' through it.
            cmd.Connection = M_DataBase
            ' sqlite_master lists every schema object, so an index or view named Style would also
            ' satisfy this check. A table whose name differs only in letter case would not,
            ' because = on text uses SQLite's default binary collation.
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE  name='Style'"
            ' ExecuteScalar gives Nothing when no row matches. Convert.ToString turns that into an
            ' empty string, so the check below sees either the matched name or an empty string.
            ' In Visual Basic, = between a String and Nothing treats Nothing as an empty string.
            ' The method therefore leaves here exactly when the lookup found no object named
            ' Style, before any style field is touched.
            If Convert.ToString(cmd.ExecuteScalar) = Nothing Then Exit Sub '返回的是第一行第一列！！！

            cmd.CommandText = "SELECT *  FROM    Style"
            ' The adapter runs its own SELECT over the open connection and pulls the entire table
            ' into memory at once. After Fill, nothing else in this method reads the database, so
            ' every style reader works only on these in-memory rows and columns.
            Using ADP As New SQLiteDataAdapter("select * from  Style", M_DataBase)
            ' The DataSet only serves as the container that Fill writes into. The table is taken
            ' back out of it by name just below.
            Dim DS As New DataSet
            ' Fill names the resulting DataTable "Style", and that name must match the one used to
            ' fetch it from DS. If the database table has no rows, Fill still builds the table
            ' with its columns, and the readers receive an empty table rather than Nothing.
            ADP.Fill(DS, "Style")
            Dim B_sheet As DataTable = DS.Tables("Style")

            Try
                ' DataTable.Rows.Find needs a primary key, and a key lets lookups by 名称 use the
                ' table's index instead of walking every row. Setting the key throws if the 名称
                ' column is missing, or if two rows share the same 名称 value or a row has no name.
                ' For example, two rows both named the same make the key invalid. The empty Catch
                ' swallows that exception, so the load continues with an unkeyed table instead of
                ' stopping. 段落样式加载前_统一读取样式名称 then runs before any style is read.
                B_sheet.PrimaryKey = New DataColumn() {B_sheet.Columns("名称")} ''3秒加载速度又很快
            Catch ex As Exception

            End Try
            段落样式加载前_统一读取样式名称()

            ' get_style索引 receives the loaded table and decides which reader handles every style:
            ' 最快DB3单个字体段落样式读取 when it returns True, 加快DB3单个字体段落样式读取 otherwise. Each call passes a
            ' field's current value and stores the returned value back into the same field. The
            ' two branches assign the same fields in the same order. A style added to one list
            ' must also be added to the other, or it loads on only one path and keeps its previous
            ' value on the other. Only the second branch raises Event_参数加载.
            If get_style索引(B_sheet) = True Then


                '方法1：极速加载第一
                数字_5Ji = 最快DB3单个字体段落样式读取(B_sheet, 数字_5Ji)
                中文_段落 = 最快DB3单个字体段落样式读取(B_sheet, 中文_段落)
                正文处理 = 最快DB3单个字体段落样式读取(B_sheet, 正文处理)


                中文_第X篇 = 最快DB3单个字体段落样式读取(B_sheet, 中文_第X篇)

                中文_第X章 = 最快DB3单个字体段落样式读取(B_sheet, 中文_第X章)
                中文_第X节 = 最快DB3单个字体段落样式读取(B_sheet, 中文_第X节)
                数字_2Ji = 最快DB3单个字体段落样式读取(B_sheet, 数字_2Ji)
                数字_3Ji = 最快DB3单个字体段落样式读取(B_sheet, 数字_3Ji)
                数字_4Ji = 最快DB3单个字体段落样式读取(B_sheet, 数字_4Ji)
                数字_2AJi = 最快DB3单个字体段落样式读取(B_sheet, 数字_2AJi)
                数字_3AJi = 最快DB3单个字体段落样式读取(B_sheet, 数字_3AJi)
                数字_4AJi = 最快DB3单个字体段落样式读取(B_sheet, 数字_4AJi)


                '        '中文编号的级别段落样式
                中文_一二三 = 最快DB3单个字体段落样式读取(B_sheet, 中文_一二三)
                中文_单圆括号一二三 = 最快DB3单个字体段落样式读取(B_sheet, 中文_单圆括号一二三)
                中文_双圆括号一二三 = 最快DB3单个字体段落样式读取(B_sheet, 中文_双圆括号一二三)
                中文_双方括号一二三 = 最快DB3单个字体段落样式读取(B_sheet, 中文_双方括号一二三)

                '        '数字编号的级别段落样式
                数字_123 = 最快DB3单个字体段落样式读取(B_sheet, 数字_123)
                数字_单圆括号123 = 最快DB3单个字体段落样式读取(B_sheet, 数字_单圆括号123)
                数字_双圆括号123 = 最快DB3单个字体段落样式读取(B_sheet, 数字_双圆括号123)
                数字_双方括号123 = 最快DB3单个字体段落样式读取(B_sheet, 数字_双方括号123)

                '        '英文编号的级别段落样式

                英文_ABC = 最快DB3单个字体段落样式读取(B_sheet, 英文_ABC)
                英文_单圆括号ABC = 最快DB3单个字体段落样式读取(B_sheet, 英文_单圆括号ABC)
                英文_双圆括号ABC = 最快DB3单个字体段落样式读取(B_sheet, 英文_双圆括号ABC)
                英文_双方括号ABC = 最快DB3单个字体段落样式读取(B_sheet, 英文_双方括号ABC)

                '        '特殊编号的级别段落样式

                特殊字符_圈123 = 最快DB3单个字体段落样式读取(B_sheet, 特殊字符_圈123)
                特殊字符_罗马123 = 最快DB3单个字体段落样式读取(B_sheet, 特殊字符_罗马123)
                中文_关键字 = 最快DB3单个字体段落样式读取(B_sheet, 中文_关键字)
                英文_KeyWords = 最快DB3单个字体段落样式读取(B_sheet, 英文_KeyWords)


                '单独特殊段落格式
                中文_前言序言引言 = 最快DB3单个字体段落样式读取(B_sheet, 中文_前言序言引言)
                英文_Chapter = 最快DB3单个字体段落样式读取(B_sheet, 英文_Chapter)
                英文_References = 最快DB3单个字体段落样式读取(B_sheet, 英文_References)

                英文_Appendix = 最快DB3单个字体段落样式读取(B_sheet, 英文_Appendix)
                中文_附录 = 最快DB3单个字体段落样式读取(B_sheet, 中文_附录)
                中文_附件 = 最快DB3单个字体段落样式读取(B_sheet, 中文_附件)

                中文_摘要 = 最快DB3单个字体段落样式读取(B_sheet, 中文_摘要)
                英文_Abstract = 最快DB3单个字体段落样式读取(B_sheet, 英文_Abstract)
                中文_目录 = 最快DB3单个字体段落样式读取(B_sheet, 中文_目录)
                目录_图表标题 = 最快DB3单个字体段落样式读取(B_sheet, 目录_图表标题)
                英文_Contents = 最快DB3单个字体段落样式读取(B_sheet, 英文_Contents)
                目录_主目录1级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_主目录1级)
                目录_主目录2级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_主目录2级)
                目录_主目录3级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_主目录3级)
                目录_图表目录1级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_图表目录1级)
                目录_英文1级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_英文1级)
                目录_英文2级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_英文2级)
                目录_英文3级 = 最快DB3单个字体段落样式读取(B_sheet, 目录_英文3级)

                中文_注注释 = 最快DB3单个字体段落样式读取(B_sheet, 中文_注注释)
                中文_例示例 = 最快DB3单个字体段落样式读取(B_sheet, 中文_例示例)

                中文_日期 = 最快DB3单个字体段落样式读取(B_sheet, 中文_日期)


                '仅用于搜索和替换对应式样
                中文_图标题 = 最快DB3单个字体段落样式读取(B_sheet, 中文_图标题)
                中文_表标题 = 最快DB3单个字体段落样式读取(B_sheet, 中文_表标题)
                英文_Tab = 最快DB3单个字体段落样式读取(B_sheet, 英文_Tab)
                英文_Fig = 最快DB3单个字体段落样式读取(B_sheet, 英文_Fig)
                浮动式图形 = 最快DB3单个字体段落样式读取(B_sheet, 浮动式图形)
                嵌入式图形 = 最快DB3单个字体段落样式读取(B_sheet, 嵌入式图形)


                '表格类
                表格_首行 = 最快DB3单个字体段落样式读取(B_sheet, 表格_首行)
                表格_内容 = 最快DB3单个字体段落样式读取(B_sheet, 表格_内容)
                表格_副标题栏2 = 最快DB3单个字体段落样式读取(B_sheet, 表格_副标题栏2)
                表格_副标题栏1 = 最快DB3单个字体段落样式读取(B_sheet, 表格_副标题栏1)
                表格_单位 = 最快DB3单个字体段落样式读取(B_sheet, 表格_单位)
                表格_制表栏 = 最快DB3单个字体段落样式读取(B_sheet, 表格_制表栏)
                表格_续上表 = 最快DB3单个字体段落样式读取(B_sheet, 表格_续上表)
                中文_公式 = 最快DB3单个字体段落样式读取(B_sheet, 中文_公式)
                中文_参考文献 = 最快DB3单个字体段落样式读取(B_sheet, 中文_参考文献)
                中文_作者 = 最快DB3单个字体段落样式读取(B_sheet, 中文_作者)
                中文_资料数据 = 最快DB3单个字体段落样式读取(B_sheet, 中文_资料数据)

                中文_无编号中文短段落 = 最快DB3单个字体段落样式读取(B_sheet, 中文_无编号中文短段落)

                中文_页眉 = 最快DB3单个字体段落样式读取(B_sheet, 中文_页眉)
                中文_页脚 = 最快DB3单个字体段落样式读取(B_sheet, 中文_页脚)
                中文_脚注 = 最快DB3单个字体段落样式读取(B_sheet, 中文_脚注)
                中文_尾注 = 最快DB3单个字体段落样式读取(B_sheet, 中文_尾注)


                '  自定义 
                自定义1 = 最快DB3单个字体段落样式读取(B_sheet, 自定义1)
                自定义2 = 最快DB3单个字体段落样式读取(B_sheet, 自定义2)
                自定义3 = 最快DB3单个字体段落样式读取(B_sheet, 自定义3)
                自定义4 = 最快DB3单个字体段落样式读取(B_sheet, 自定义4)
                自定义5 = 最快DB3单个字体段落样式读取(B_sheet, 自定义5)

                自定义6 = 最快DB3单个字体段落样式读取(B_sheet, 自定义6)
                自定义7 = 最快DB3单个字体段落样式读取(B_sheet, 自定义7)
                自定义8 = 最快DB3单个字体段落样式读取(B_sheet, 自定义8)
                自定义9 = 最快DB3单个字体段落样式读取(B_sheet, 自定义9)
                自定义10 = 最快DB3单个字体段落样式读取(B_sheet, 自定义10)

                自定义11 = 最快DB3单个字体段落样式读取(B_sheet, 自定义11)
                自定义12 = 最快DB3单个字体段落样式读取(B_sheet, 自定义12)
                自定义13 = 最快DB3单个字体段落样式读取(B_sheet, 自定义13)
                自定义14 = 最快DB3单个字体段落样式读取(B_sheet, 自定义14)
                自定义15 = 最快DB3单个字体段落样式读取(B_sheet, 自定义15)

                自定义扩展1 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展1)
                自定义扩展2 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展2)
                自定义扩展3 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展3)
                自定义扩展4 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展4)
                自定义扩展5 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展5)

                自定义扩展6 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展6)
                自定义扩展7 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展7)
                自定义扩展8 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展8)
                自定义扩展9 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展9)
                自定义扩展10 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展10)

                自定义扩展11 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展11)
                自定义扩展12 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展12)
                自定义扩展13 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展13)
                自定义扩展14 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展14)
                自定义扩展15 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展15)

                自定义扩展16 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展16)
                自定义扩展17 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展17)
                自定义扩展18 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展18)
                自定义扩展19 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展19)
                自定义扩展20 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展20)

                自定义扩展21 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展21)
                自定义扩展22 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展22)
                自定义扩展23 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展23)
                自定义扩展24 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展24)
                自定义扩展25 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展25)

                自定义扩展26 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展26)
                自定义扩展27 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展27)
                自定义扩展28 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展28)
                自定义扩展29 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展29)
                自定义扩展30 = 最快DB3单个字体段落样式读取(B_sheet, 自定义扩展30)

                '      项目符号段落样式
                项目符号1 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号1)
                项目符号2 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号2)
                项目符号3 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号3)
                项目符号4 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号4)
                项目符号5 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号5)
                项目符号6 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号6)
                项目符号7 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号7)
                项目符号8 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号8)
                项目符号9 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号9)
                项目符号10 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号10)
                项目符号11 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号11)
                项目符号12 = 最快DB3单个字体段落样式读取(B_sheet, 项目符号12)
                '歧义编号 第1级 使用左对齐0厘米缩进，6个段落！！
                歧义编号低级别1 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别1)
                歧义编号低级别2 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别2)
                歧义编号低级别3 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别3)
                歧义编号低级别4 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别4)
                歧义编号低级别5 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别5)
                歧义编号低级别6 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别6)
                歧义编号低级别7 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别7)
                歧义编号低级别8 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别8)
                歧义编号低级别9 = 最快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别9)

                '公文格式 以 公文 开头 

                公文_正文文本 = 最快DB3单个字体段落样式读取(B_sheet, 公文_正文文本)
                公文_密级 = 最快DB3单个字体段落样式读取(B_sheet, 公文_密级)
                公文_发文机关 = 最快DB3单个字体段落样式读取(B_sheet, 公文_发文机关)
                公文_发文号 = 最快DB3单个字体段落样式读取(B_sheet, 公文_发文号)
                公文_文件标题 = 最快DB3单个字体段落样式读取(B_sheet, 公文_文件标题)


                公文_主送单位 = 最快DB3单个字体段落样式读取(B_sheet, 公文_主送单位)
                公文_摘要 = 最快DB3单个字体段落样式读取(B_sheet, 公文_摘要)
                公文_目录 = 最快DB3单个字体段落样式读取(B_sheet, 公文_目录)
                公文_附件目录 = 最快DB3单个字体段落样式读取(B_sheet, 公文_附件目录)
                公文_附件标题 = 最快DB3单个字体段落样式读取(B_sheet, 公文_附件标题)
                公文_附件 = 最快DB3单个字体段落样式读取(B_sheet, 公文_附件)
                公文_发文日期 = 最快DB3单个字体段落样式读取(B_sheet, 公文_发文日期)
                公文_主题词 = 最快DB3单个字体段落样式读取(B_sheet, 公文_主题词)
                公文_抄送及发文机关 = 最快DB3单个字体段落样式读取(B_sheet, 公文_抄送及发文机关)


                '其中三级标题样式段落一般格式
                公文_中文一二三 = 最快DB3单个字体段落样式读取(B_sheet, 公文_中文一二三)
                '"（一）（二）（三）（四）（五）（六）（七）（八）（九）（十）"
                公文_中文括号一二三 = 最快DB3单个字体段落样式读取(B_sheet, 公文_中文括号一二三)
                '1.2.3
                公文_数字123 = 最快DB3单个字体段落样式读取(B_sheet, 公文_数字123)
                '(1)(2)(3)
                公文_数字括号123 = 最快DB3单个字体段落样式读取(B_sheet, 公文_数字括号123)
                公文_表首行 = 最快DB3单个字体段落样式读取(B_sheet, 公文_表首行)
                公文_表内容 = 最快DB3单个字体段落样式读取(B_sheet, 公文_表内容)
                公文_备注 = 最快DB3单个字体段落样式读取(B_sheet, 公文_备注)
                公文_表标题 = 最快DB3单个字体段落样式读取(B_sheet, 公文_表标题)
                公文_图标题 = 最快DB3单个字体段落样式读取(B_sheet, 公文_图标题)

            Else
                数字_5Ji = 加快DB3单个字体段落样式读取(B_sheet, 数字_5Ji)
                中文_段落 = 加快DB3单个字体段落样式读取(B_sheet, 中文_段落)
                正文处理 = 加快DB3单个字体段落样式读取(B_sheet, 正文处理)


                中文_第X篇 = 加快DB3单个字体段落样式读取(B_sheet, 中文_第X篇)

                中文_第X章 = 加快DB3单个字体段落样式读取(B_sheet, 中文_第X章)
                中文_第X节 = 加快DB3单个字体段落样式读取(B_sheet, 中文_第X节)
                数字_2Ji = 加快DB3单个字体段落样式读取(B_sheet, 数字_2Ji)
                数字_3Ji = 加快DB3单个字体段落样式读取(B_sheet, 数字_3Ji)
                数字_4Ji = 加快DB3单个字体段落样式读取(B_sheet, 数字_4Ji)
                数字_2AJi = 加快DB3单个字体段落样式读取(B_sheet, 数字_2AJi)
                数字_3AJi = 加快DB3单个字体段落样式读取(B_sheet, 数字_3AJi)
                数字_4AJi = 加快DB3单个字体段落样式读取(B_sheet, 数字_4AJi)


                '        '中文编号的级别段落样式
                中文_一二三 = 加快DB3单个字体段落样式读取(B_sheet, 中文_一二三)
                中文_单圆括号一二三 = 加快DB3单个字体段落样式读取(B_sheet, 中文_单圆括号一二三)
                中文_双圆括号一二三 = 加快DB3单个字体段落样式读取(B_sheet, 中文_双圆括号一二三)
                中文_双方括号一二三 = 加快DB3单个字体段落样式读取(B_sheet, 中文_双方括号一二三)

                '        '数字编号的级别段落样式
                数字_123 = 加快DB3单个字体段落样式读取(B_sheet, 数字_123)
                数字_单圆括号123 = 加快DB3单个字体段落样式读取(B_sheet, 数字_单圆括号123)
                数字_双圆括号123 = 加快DB3单个字体段落样式读取(B_sheet, 数字_双圆括号123)
                数字_双方括号123 = 加快DB3单个字体段落样式读取(B_sheet, 数字_双方括号123)

                '        '英文编号的级别段落样式
                英文_ABC = 加快DB3单个字体段落样式读取(B_sheet, 英文_ABC)
                英文_单圆括号ABC = 加快DB3单个字体段落样式读取(B_sheet, 英文_单圆括号ABC)
                英文_双圆括号ABC = 加快DB3单个字体段落样式读取(B_sheet, 英文_双圆括号ABC)
                英文_双方括号ABC = 加快DB3单个字体段落样式读取(B_sheet, 英文_双方括号ABC)
                ' The event is raised only on the 加快 path, and there it fires partway through. At
                ' that point every style from 数字_5Ji down to 英文_双方括号ABC has been read, but none
                ' from 特殊字符_圈123 onward. A handler therefore sees the heading and numbering styles
                ' already refreshed and the remaining styles still holding their earlier values.
                ' Moving this line changes which values handlers observe. On the 最快 path no event
                ' is raised anywhere in this method.
                RaiseEvent Event_参数加载() '这样保证少加载样式数值偏后的] 不影响其他变量，比如：主要是 被被引用变量
                '        '特殊编号的级别段落样式

                特殊字符_圈123 = 加快DB3单个字体段落样式读取(B_sheet, 特殊字符_圈123)
                特殊字符_罗马123 = 加快DB3单个字体段落样式读取(B_sheet, 特殊字符_罗马123)
                中文_关键字 = 加快DB3单个字体段落样式读取(B_sheet, 中文_关键字)
                英文_KeyWords = 加快DB3单个字体段落样式读取(B_sheet, 英文_KeyWords)


                '单独特殊段落格式
                中文_前言序言引言 = 加快DB3单个字体段落样式读取(B_sheet, 中文_前言序言引言)
                英文_Chapter = 加快DB3单个字体段落样式读取(B_sheet, 英文_Chapter)
                英文_References = 加快DB3单个字体段落样式读取(B_sheet, 英文_References)

                英文_Appendix = 加快DB3单个字体段落样式读取(B_sheet, 英文_Appendix)
                中文_附录 = 加快DB3单个字体段落样式读取(B_sheet, 中文_附录)
                中文_附件 = 加快DB3单个字体段落样式读取(B_sheet, 中文_附件)

                中文_摘要 = 加快DB3单个字体段落样式读取(B_sheet, 中文_摘要)
                英文_Abstract = 加快DB3单个字体段落样式读取(B_sheet, 英文_Abstract)
                中文_目录 = 加快DB3单个字体段落样式读取(B_sheet, 中文_目录)
                目录_图表标题 = 加快DB3单个字体段落样式读取(B_sheet, 目录_图表标题)
                英文_Contents = 加快DB3单个字体段落样式读取(B_sheet, 英文_Contents)
                目录_主目录1级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_主目录1级)
                目录_主目录2级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_主目录2级)
                目录_主目录3级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_主目录3级)
                目录_图表目录1级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_图表目录1级)
                目录_英文1级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_英文1级)
                目录_英文2级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_英文2级)
                目录_英文3级 = 加快DB3单个字体段落样式读取(B_sheet, 目录_英文3级)

                中文_注注释 = 加快DB3单个字体段落样式读取(B_sheet, 中文_注注释)
                中文_例示例 = 加快DB3单个字体段落样式读取(B_sheet, 中文_例示例)

                中文_日期 = 加快DB3单个字体段落样式读取(B_sheet, 中文_日期)

                中文_图标题 = 加快DB3单个字体段落样式读取(B_sheet, 中文_图标题)
                中文_表标题 = 加快DB3单个字体段落样式读取(B_sheet, 中文_表标题)
                英文_Tab = 加快DB3单个字体段落样式读取(B_sheet, 英文_Tab)
                英文_Fig = 加快DB3单个字体段落样式读取(B_sheet, 英文_Fig)
                浮动式图形 = 加快DB3单个字体段落样式读取(B_sheet, 浮动式图形)
                嵌入式图形 = 加快DB3单个字体段落样式读取(B_sheet, 嵌入式图形)


                '表格类
                表格_首行 = 加快DB3单个字体段落样式读取(B_sheet, 表格_首行)
                表格_内容 = 加快DB3单个字体段落样式读取(B_sheet, 表格_内容)
                表格_副标题栏2 = 加快DB3单个字体段落样式读取(B_sheet, 表格_副标题栏2)
                表格_副标题栏1 = 加快DB3单个字体段落样式读取(B_sheet, 表格_副标题栏1)
                表格_单位 = 加快DB3单个字体段落样式读取(B_sheet, 表格_单位)
                表格_制表栏 = 加快DB3单个字体段落样式读取(B_sheet, 表格_制表栏)
                表格_续上表 = 加快DB3单个字体段落样式读取(B_sheet, 表格_续上表)
                中文_公式 = 加快DB3单个字体段落样式读取(B_sheet, 中文_公式)
                中文_参考文献 = 加快DB3单个字体段落样式读取(B_sheet, 中文_参考文献)
                中文_作者 = 加快DB3单个字体段落样式读取(B_sheet, 中文_作者)
                中文_资料数据 = 加快DB3单个字体段落样式读取(B_sheet, 中文_资料数据)

                中文_无编号中文短段落 = 加快DB3单个字体段落样式读取(B_sheet, 中文_无编号中文短段落)

                中文_页眉 = 加快DB3单个字体段落样式读取(B_sheet, 中文_页眉)
                中文_页脚 = 加快DB3单个字体段落样式读取(B_sheet, 中文_页脚)
                中文_脚注 = 加快DB3单个字体段落样式读取(B_sheet, 中文_脚注)
                中文_尾注 = 加快DB3单个字体段落样式读取(B_sheet, 中文_尾注)


                '  自定义 
                自定义1 = 加快DB3单个字体段落样式读取(B_sheet, 自定义1)
                自定义2 = 加快DB3单个字体段落样式读取(B_sheet, 自定义2)
                自定义3 = 加快DB3单个字体段落样式读取(B_sheet, 自定义3)
                自定义4 = 加快DB3单个字体段落样式读取(B_sheet, 自定义4)
                自定义5 = 加快DB3单个字体段落样式读取(B_sheet, 自定义5)

                自定义6 = 加快DB3单个字体段落样式读取(B_sheet, 自定义6)
                自定义7 = 加快DB3单个字体段落样式读取(B_sheet, 自定义7)
                自定义8 = 加快DB3单个字体段落样式读取(B_sheet, 自定义8)
                自定义9 = 加快DB3单个字体段落样式读取(B_sheet, 自定义9)
                自定义10 = 加快DB3单个字体段落样式读取(B_sheet, 自定义10)

                自定义11 = 加快DB3单个字体段落样式读取(B_sheet, 自定义11)
                自定义12 = 加快DB3单个字体段落样式读取(B_sheet, 自定义12)
                自定义13 = 加快DB3单个字体段落样式读取(B_sheet, 自定义13)
                自定义14 = 加快DB3单个字体段落样式读取(B_sheet, 自定义14)
                自定义15 = 加快DB3单个字体段落样式读取(B_sheet, 自定义15)

                自定义扩展1 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展1)
                自定义扩展2 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展2)
                自定义扩展3 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展3)
                自定义扩展4 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展4)
                自定义扩展5 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展5)

                自定义扩展6 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展6)
                自定义扩展7 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展7)
                自定义扩展8 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展8)
                自定义扩展9 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展9)
                自定义扩展10 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展10)

                自定义扩展11 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展11)
                自定义扩展12 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展12)
                自定义扩展13 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展13)
                自定义扩展14 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展14)
                自定义扩展15 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展15)

                自定义扩展16 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展16)
                自定义扩展17 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展17)
                自定义扩展18 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展18)
                自定义扩展19 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展19)
                自定义扩展20 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展20)

                自定义扩展21 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展21)
                自定义扩展22 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展22)
                自定义扩展23 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展23)
                自定义扩展24 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展24)
                自定义扩展25 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展25)

                自定义扩展26 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展26)
                自定义扩展27 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展27)
                自定义扩展28 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展28)
                自定义扩展29 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展29)
                自定义扩展30 = 加快DB3单个字体段落样式读取(B_sheet, 自定义扩展30)

                '      项目符号段落样式
                项目符号1 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号1)
                项目符号2 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号2)
                项目符号3 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号3)
                项目符号4 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号4)
                项目符号5 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号5)
                项目符号6 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号6)
                项目符号7 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号7)
                项目符号8 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号8)
                项目符号9 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号9)
                项目符号10 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号10)
                项目符号11 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号11)
                项目符号12 = 加快DB3单个字体段落样式读取(B_sheet, 项目符号12)
                '歧义编号 第1级 使用左对齐0厘米缩进，6个段落！！
                歧义编号低级别1 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别1)
                歧义编号低级别2 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别2)
                歧义编号低级别3 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别3)
                歧义编号低级别4 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别4)
                歧义编号低级别5 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别5)
                歧义编号低级别6 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别6)
                歧义编号低级别7 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别7)
                歧义编号低级别8 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别8)
                歧义编号低级别9 = 加快DB3单个字体段落样式读取(B_sheet, 歧义编号低级别9)

                '公文格式 以 公文 开头 

                公文_正文文本 = 加快DB3单个字体段落样式读取(B_sheet, 公文_正文文本)
                公文_密级 = 加快DB3单个字体段落样式读取(B_sheet, 公文_密级)
                公文_发文机关 = 加快DB3单个字体段落样式读取(B_sheet, 公文_发文机关)
                公文_发文号 = 加快DB3单个字体段落样式读取(B_sheet, 公文_发文号)
                公文_文件标题 = 加快DB3单个字体段落样式读取(B_sheet, 公文_文件标题)


                公文_主送单位 = 加快DB3单个字体段落样式读取(B_sheet, 公文_主送单位)
                公文_摘要 = 加快DB3单个字体段落样式读取(B_sheet, 公文_摘要)
                公文_目录 = 加快DB3单个字体段落样式读取(B_sheet, 公文_目录)
                公文_附件目录 = 加快DB3单个字体段落样式读取(B_sheet, 公文_附件目录)
                公文_附件标题 = 加快DB3单个字体段落样式读取(B_sheet, 公文_附件标题)
                公文_附件 = 加快DB3单个字体段落样式读取(B_sheet, 公文_附件)
                公文_发文日期 = 加快DB3单个字体段落样式读取(B_sheet, 公文_发文日期)
                公文_主题词 = 加快DB3单个字体段落样式读取(B_sheet, 公文_主题词)
                公文_抄送及发文机关 = 加快DB3单个字体段落样式读取(B_sheet, 公文_抄送及发文机关)


                '其中三级标题样式段落一般格式
                公文_中文一二三 = 加快DB3单个字体段落样式读取(B_sheet, 公文_中文一二三)
                '"（一）（二）（三）（四）（五）（六）（七）（八）（九）（十）"
                公文_中文括号一二三 = 加快DB3单个字体段落样式读取(B_sheet, 公文_中文括号一二三)
                '1.2.3
                公文_数字123 = 加快DB3单个字体段落样式读取(B_sheet, 公文_数字123)
                '(1)(2)(3)
                公文_数字括号123 = 加快DB3单个字体段落样式读取(B_sheet, 公文_数字括号123)
                公文_表首行 = 加快DB3单个字体段落样式读取(B_sheet, 公文_表首行)
                公文_表内容 = 加快DB3单个字体段落样式读取(B_sheet, 公文_表内容)
                公文_备注 = 加快DB3单个字体段落样式读取(B_sheet, 公文_备注)
                公文_表标题 = 加快DB3单个字体段落样式读取(B_sheet, 公文_表标题)
                公文_图标题 = 加快DB3单个字体段落样式读取(B_sheet, 公文_图标题)
            End If
            正文处理不加粗 = 正文处理
            正文处理不加粗.Word_Font = 读取Word字体格式(正文处理.Font_中文字体, 正文处理.Color_颜色, 正文处理.Str_Font_西文字体, 正文处理)
            正文处理不加粗.Word_Font.Bold = 0
            ' A formula paragraph whose stored rule is an exact line height is switched to
            ' one-and-a-half line spacing. In Word, exact spacing clips any content taller than
            ' the fixed height, so a built-up formula could be cut off. For example, a stored rule
            ' of exactly 20 pt becomes wdLineSpace1pt5, while a stored "at least", single, double
            ' or multiple rule is left as read. This runs after 正文处理不加粗 has been taken from 正文处理
            ' with Bold set to 0, and before 段落样式加载后_统一修正处理特征, so the later adjustments see the
            ' changed rule.
            With 中文_公式.Word_Paragraphs
                If .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then .LineSpacingRule = WdLineSpacing.wdLineSpace1pt5
            End With
            ' The same rule applies to the inline-graphic style: an exact line height would crop a
            ' picture sitting in the text line, so only wdLineSpaceExactly is replaced, with
            ' one-and-a-half spacing. Both checks run after either reader branch, so they apply
            ' whichever path loaded the styles. Any spacing value stored with the exact rule stays
            ' in the paragraph settings; only the rule changes.
            With 嵌入式图形.Word_Paragraphs
                If .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then .LineSpacingRule = WdLineSpacing.wdLineSpace1pt5
            End With
            段落样式加载后_统一修正处理特征()
            End Using
            End Using
            End Using
        Catch ex As Exception
            ' Every failure in the load ends here: a file that cannot be created or opened, a
            ' failed query or Fill, a reader throwing on a missing row or column, or a fault
            ' during the adjustments. The message appends ex.Message to fixed text telling the
            ' user to have the document open in Word rather than WPS and kept locked. SystemModal
            ' keeps the box above other windows, including Word, until it is dismissed. Nothing is
            ' rethrown, so the caller cannot tell a failed load from a successful one.
            MsgBox(ex.Message & vbLf & "最快DB3所有字体段落格式加载失败，确保已经用Word打开要处理的文档（不支持WPS打开），并锁定文档，问题持续请联系www.helpdesk.example！", MsgBoxStyle.SystemModal)
        End Try

    End Sub

#End Region
End Class
