Partial Public Class ClsSet
    ''' <summary>
    ''' 读取并校正本地参数,szdir="C:\WdFlySet\Setting.db3"
    ''' </summary>
    Public Sub DB3读取参数_企业化设置(ByVal dir As String)
        ' A missing settings file is created empty before connecting, so the open below succeeds.
        ' A file made here has no Com table, so the check further down returns without loading
        ' anything.
        If Not IO.File.Exists(dir) Then Data.SQLite.SQLiteConnection.CreateFile(dir)
        ' The path is joined straight after "Data Source=" to form the connection string. The same
        ' connection serves both the table check and the adapter fill.
        Using conn As New Data.SQLite.SQLiteConnection("Data Source=" & dir) '打开新数据库
        ' A newly constructed connection starts closed, so this test passes and the connection is
        ' opened before any command runs.
        If conn.State <> ConnectionState.Open Then conn.Open()
        Using cmd As New Data.SQLite.SQLiteCommand '创建执行数据库语句
        ' The command is bound to this connection and serves the sqlite_master lookup. Its text is
        ' then replaced before the data adapter takes over reading.
        cmd.Connection = conn
        '-----------------检查Com表
        cmd.CommandText = "SELECT name FROM sqlite_master WHERE  name='Com'"
        ' ExecuteScalar returns the first column of the first row, or Nothing when sqlite_master
        ' lists no object named Com. CStr passes that Nothing through, and the next test catches
        ' it.
        Dim tableName As String = CStr(cmd.ExecuteScalar)
        If tableName = Nothing Then '不存在Com表
            ' Returning here leaves every property of C_企业化设置 exactly as it was before the call.
            ' Defaults are written only once the table is known to exist, so a missing table never
            ' resets anything.
            Return
        End If
        '----------------------------------
        '************************读取数据***************************
        cmd.CommandText = "SELECT *  FROM    Com"
        ' The adapter runs its own SELECT over the already open connection and pulls every column
        ' and row of Com into memory in one pass.
        Using sd As New Data.SQLite.SQLiteDataAdapter("select * from  Com", conn)
        Dim ds_Com As New Data.DataSet
        ' The filled table is given the name "Com" inside the DataSet, and that name is what the
        ' Tables lookup on the next lines relies on.
        sd.Fill(ds_Com, "Com")
        Dim dt_Com As Data.DataTable = ds_Com.Tables("Com")
        ' col is shared by every setting below. Each block reassigns it before testing, so an
        ' index found for one column never leaks into the next.
        Dim col As Integer
        '************************Com***************************
        col = get_db3value(dt_Com, "用户信息")
        ' Every setting follows the same pattern. get_db3value gives an index for the named
        ' column, and only an index above zero counts as found; zero or a negative result selects
        ' the built-in default. Values come only from the first row. If the Com table has no rows,
        ' Rows(0) raises an exception, which leaves the method unless a Try block surrounds the
        ' read.
        If col > 0 Then
            ' ToString turns whatever the cell holds into text, so this text setting never depends
            ' on the column's stored type.
            C_企业化设置.用户信息 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.用户信息 = "充值请关注微信公众号：DocToolDemo"
        End If
        ' The Try block has three outcomes. If the 用户标志 column is found, it is used. If not, the
        ' column 子公司名称 is read instead. If that read fails as well, the Catch supplies the fixed
        ' file name.
        Try
            col = get_db3value(dt_Com, "用户标志")
            If col > 0 Then
                C_企业化设置.用户标志 = dt_Com.Rows(0).Item(col).ToString
            Else
                ' The fallback index goes to Item without the above-zero test used elsewhere, so
                ' whatever get_db3value returns is used as given. An index outside the table's
                ' columns throws and lands in the Catch.
                C_企业化设置.用户标志 = dt_Com.Rows(0).Item(get_db3value(dt_Com, "子公司名称")).ToString
            End If
        Catch
            ' Any exception in this block ends here, including one from an empty Com table. So
            ' whenever this block runs, 用户标志 receives a value.
            C_企业化设置.用户标志 = "样例软件工作室微信.jpg"
        End Try
        col = get_db3value(dt_Com, "用户名称")
        If col > 0 Then
            C_企业化设置.用户名称 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.用户名称 = "样例软件工作室"
        End If
        ' This block has the same three-way shape as the 用户标志 one: it tries 参数名称 first, then the
        ' column 项目名称, and falls back to the fixed default on any exception.
        Try
            col = get_db3value(dt_Com, "参数名称")
            If col > 0 Then
                C_企业化设置.参数名称 = dt_Com.Rows(0).Item(col).ToString
            Else
                C_企业化设置.参数名称 = dt_Com.Rows(0).Item(get_db3value(dt_Com, "项目名称")).ToString
            End If
        Catch
            C_企业化设置.参数名称 = "默认参数_示例单位2016.db3"
        End Try
        col = get_db3value(dt_Com, "Boolean_是否开启选定区域")
        If col > 0 Then
            ' Unlike the text settings, this read has no ToString. The raw cell object is handed
            ' straight to the property, and any conversion is left to the property's declared
            ' type.
            C_企业化设置.Boolean_是否开启选定区域 = dt_Com.Rows(0).Item(col)
        Else
            ' Defaults differ per option. This switch falls back to False, but most switches below
            ' fall back to True, so a table that lacks a column does not mean the feature is off.
            C_企业化设置.Boolean_是否开启选定区域 = False
        End If
        col = get_db3value(dt_Com, "Boolean_是否开启修改格式")
        If col > 0 Then
            C_企业化设置.Boolean_是否开启修改格式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.Boolean_是否开启修改格式 = True
        End If
        col = get_db3value(dt_Com, "Boolean_是否开启增值功能")
        If col > 0 Then
            C_企业化设置.Boolean_是否开启增值功能 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.Boolean_是否开启增值功能 = True
        End If

        ' The five 清除空格 switches all default to True. A Com table written without these columns
        ' therefore loads all five as enabled.
        col = get_db3value(dt_Com, "清除空格_包括制表符")
        If col > 0 Then
            C_企业化设置.清除空格_包括制表符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除空格_包括制表符 = True
        End If
        col = get_db3value(dt_Com, "清除空格_包括表格内")
        If col > 0 Then
            C_企业化设置.清除空格_包括表格内 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除空格_包括表格内 = True
        End If
        col = get_db3value(dt_Com, "清除空格_包括段落尾部")
        If col > 0 Then
            C_企业化设置.清除空格_包括段落尾部 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除空格_包括段落尾部 = True
        End If
        col = get_db3value(dt_Com, "清除空格_段首全角数字转化为半角数字")
        If col > 0 Then
            C_企业化设置.清除空格_段首全角数字转化为半角数字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除空格_段首全角数字转化为半角数字 = True
        End If
        col = get_db3value(dt_Com, "清除空格_段首特殊符号统一")
        If col > 0 Then
            C_企业化设置.清除空格_段首特殊符号统一 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除空格_段首特殊符号统一 = True
        End If

        ' The three text-check switches are each read from their own column, and none is derived
        ' from another. A stored value in one does not set the other two.
        col = get_db3value(dt_Com, "一键处理_检查隐藏或白色文字")
        If col > 0 Then
            C_企业化设置.一键处理_检查隐藏或白色文字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_检查隐藏或白色文字 = True
        End If
        col = get_db3value(dt_Com, "一键处理_检查隐藏文字")
        If col > 0 Then
            C_企业化设置.一键处理_检查隐藏文字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_检查隐藏文字 = True
        End If
        col = get_db3value(dt_Com, "一键处理_检查白色文字")
        If col > 0 Then
            C_企业化设置.一键处理_检查白色文字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_检查白色文字 = True
        End If
        '----------
        col = get_db3value(dt_Com, "一键处理_空段落清除")
        ' 空段落清除 defaults to False, while its two companion settings below default to 1. Without
        ' stored values, the count and the character setting are still loaded even though the
        ' switch itself is off.
        If col > 0 Then
            C_企业化设置.一键处理_空段落清除 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_空段落清除 = False
        End If
        col = get_db3value(dt_Com, "一键处理_空段落保留数量")
        If col > 0 Then
            ' Worked case: if get_db3value reports index 7 for 空段落保留数量, the cell at index 7 of the
            ' first row is used. If it reports 0, the value becomes 1 whatever the table holds.
            C_企业化设置.一键处理_空段落保留数量 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_空段落保留数量 = 1
        End If
        col = get_db3value(dt_Com, "一键处理_空段落判断字符")
        If col > 0 Then
            C_企业化设置.一键处理_空段落判断字符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_空段落判断字符 = 1
        End If

        ' Floating-to-inline conversion defaults to False. Clearing comments and accepting
        ' revisions below both default to True.
        col = get_db3value(dt_Com, "一键处理_浮动式图形转嵌入式图形")
        If col > 0 Then
            C_企业化设置.一键处理_浮动式图形转嵌入式图形 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_浮动式图形转嵌入式图形 = False
        End If
        col = get_db3value(dt_Com, "一键处理_清除批注")
        If col > 0 Then
            C_企业化设置.一键处理_清除批注 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_清除批注 = True
        End If
        col = get_db3value(dt_Com, "一键处理_接受修订")
        If col > 0 Then
            C_企业化设置.一键处理_接受修订 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_接受修订 = True
        End If

        ' 域转文本 and its table and non-table scopes are stored in separate columns, each defaulting
        ' to True, so any combination of the three can be loaded.
        col = get_db3value(dt_Com, "一键处理_域转文本")
        If col > 0 Then
            C_企业化设置.一键处理_域转文本 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_域转文本 = True
        End If
        col = get_db3value(dt_Com, "一键处理_域转文本_表格")
        If col > 0 Then
            C_企业化设置.一键处理_域转文本_表格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_域转文本_表格 = True
        End If
        col = get_db3value(dt_Com, "一键处理_域转文本_非表格")
        If col > 0 Then
            C_企业化设置.一键处理_域转文本_非表格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_域转文本_非表格 = True
        End If
        col = get_db3value(dt_Com, "一键处理_域转文本_wdField类型")
        If col > 0 Then
            C_企业化设置.一键处理_域转文本_wdField类型 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.一键处理_域转文本_wdField类型 = String.Empty
        End If

        ' Clearing separators and clearing paragraph-edge spaces default on. The code-detection
        ' exception defaults off, so without stored values leading spaces are cleared even in
        ' code-like text.
        col = get_db3value(dt_Com, "一键处理_清除分隔符")
        If col > 0 Then
            C_企业化设置.一键处理_清除分隔符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_清除分隔符 = True
        End If
        col = get_db3value(dt_Com, "一键处理_清除段首尾空格")
        If col > 0 Then
            C_企业化设置.一键处理_清除段首尾空格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_清除段首尾空格 = True
        End If
        col = get_db3value(dt_Com, "一键处理_疑似程序代码时不清除段首空格")
        If col > 0 Then
            C_企业化设置.一键处理_疑似程序代码时不清除段首空格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_疑似程序代码时不清除段首空格 = False
        End If

        col = get_db3value(dt_Com, "一键处理_自动排版设置模式")
        If col > 0 Then
            ' The stored mode is taken as text, and the default is the enum member's name produced
            ' by ToString. Both paths therefore give the property a member name rather than the
            ' enum's numeric value.
            C_企业化设置.一键处理_自动排版设置模式 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.一键处理_自动排版设置模式 = E_格式_自动排版设置模式.默认模式.ToString
        End If
        col = get_db3value(dt_Com, "一键处理_文首标题设置模式")
        If col > 0 Then
            C_企业化设置.一键处理_文首标题设置模式 = dt_Com.Rows(0).Item(col).ToString
        Else
            ' The title mode follows the same text form; its default is the name of the member
            ' 定制首部标题_无.
            C_企业化设置.一键处理_文首标题设置模式 = E_格式_文首标题设置模式.定制首部标题_无.ToString
        End If

        col = get_db3value(dt_Com, "一键处理_处理前清除所有大纲级别设置")
        If col > 0 Then
            C_企业化设置.一键处理_处理前清除所有大纲级别设置 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_处理前清除所有大纲级别设置 = False
        End If
        ' The numbering conversion switch and its table and non-table scopes are loaded
        ' independently, all defaulting to True. No check ties the scopes to the main switch.
        col = get_db3value(dt_Com, "一键处理_自动编号转文本编号")
        If col > 0 Then
            C_企业化设置.一键处理_自动编号转文本编号 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_自动编号转文本编号 = True
        End If
        col = get_db3value(dt_Com, "一键处理_自动编号转文本编号_表格")
        If col > 0 Then
            C_企业化设置.一键处理_自动编号转文本编号_表格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_自动编号转文本编号_表格 = True
        End If
        col = get_db3value(dt_Com, "一键处理_自动编号转文本编号_非表格")
        If col > 0 Then
            C_企业化设置.一键处理_自动编号转文本编号_非表格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_自动编号转文本编号_非表格 = True
        End If
        col = get_db3value(dt_Com, "一键处理_修正图文框")
        If col > 0 Then
            C_企业化设置.一键处理_修正图文框 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_修正图文框 = True
        End If
        ' 全文处理 and 从当前位置开始处理 both default to False, and 编号开始前不做处理 defaults to True. The three are
        ' read separately, with no consistency check between them.
        col = get_db3value(dt_Com, "一键处理_全文处理")
        If col > 0 Then
            C_企业化设置.一键处理_全文处理 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_全文处理 = False
        End If
        col = get_db3value(dt_Com, "一键处理_编号开始前不做处理")
        If col > 0 Then
            C_企业化设置.一键处理_编号开始前不做处理 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_编号开始前不做处理 = True
        End If
        col = get_db3value(dt_Com, "一键处理_从当前位置开始处理")
        If col > 0 Then
            C_企业化设置.一键处理_从当前位置开始处理 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_从当前位置开始处理 = False
        End If

        ' The layout steps for body, paragraphs, tables, inline graphics, page setup, footnotes
        ' and contents default on. Floating graphics and header/footer setup default off.
        col = get_db3value(dt_Com, "一键处理_清除并设置正文格式")
        If col > 0 Then
            C_企业化设置.一键处理_清除并设置正文格式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_清除并设置正文格式 = True
        End If
        col = get_db3value(dt_Com, "一键处理_段落排版")
        If col > 0 Then
            C_企业化设置.一键处理_段落排版 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_段落排版 = True
        End If
        col = get_db3value(dt_Com, "一键处理_表格排版")
        If col > 0 Then
            C_企业化设置.一键处理_表格排版 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_表格排版 = True
        End If
        col = get_db3value(dt_Com, "一键处理_嵌入式图形排版")
        If col > 0 Then
            C_企业化设置.一键处理_嵌入式图形排版 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_嵌入式图形排版 = True
        End If
        col = get_db3value(dt_Com, "一键处理_浮动式图形排版")
        If col > 0 Then
            C_企业化设置.一键处理_浮动式图形排版 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_浮动式图形排版 = False
        End If
        col = get_db3value(dt_Com, "一键处理_页面设置")
        If col > 0 Then
            C_企业化设置.一键处理_页面设置 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_页面设置 = True
        End If
        col = get_db3value(dt_Com, "一键处理_设置脚注")
        If col > 0 Then
            C_企业化设置.一键处理_设置脚注 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_设置脚注 = True
        End If
        col = get_db3value(dt_Com, "一键处理_设置目录")
        If col > 0 Then
            C_企业化设置.一键处理_设置目录 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_设置目录 = True
        End If
        col = get_db3value(dt_Com, "一键处理_设置页眉页脚")
        If col > 0 Then
            C_企业化设置.一键处理_设置页眉页脚 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.一键处理_设置页眉页脚 = False
        End If

        ' Among the separator options, section and page breaks default on, while column breaks,
        ' line breaks and table content default off. The two keep-separator switches default on.
        col = get_db3value(dt_Com, "分隔符处理_分节符")
        If col > 0 Then
            C_企业化设置.分隔符处理_分节符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_分节符 = True
        End If
        col = get_db3value(dt_Com, "分隔符处理_分页符")
        If col > 0 Then
            C_企业化设置.分隔符处理_分页符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_分页符 = True
        End If
        col = get_db3value(dt_Com, "分隔符处理_分栏符")
        If col > 0 Then
            C_企业化设置.分隔符处理_分栏符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_分栏符 = False
        End If
        col = get_db3value(dt_Com, "分隔符处理_换行符")
        If col > 0 Then
            C_企业化设置.分隔符处理_换行符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_换行符 = False
        End If
        col = get_db3value(dt_Com, "分隔符处理_包括表格内")
        If col > 0 Then
            C_企业化设置.分隔符处理_包括表格内 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_包括表格内 = False
        End If
        col = get_db3value(dt_Com, "分隔符处理_不清除标题前合理的分隔符")
        If col > 0 Then
            C_企业化设置.分隔符处理_不清除标题前合理的分隔符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_不清除标题前合理的分隔符 = True
        End If
        col = get_db3value(dt_Com, "分隔符处理_不清除断开续前节的分隔符")
        If col > 0 Then
            C_企业化设置.分隔符处理_不清除断开续前节的分隔符 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.分隔符处理_不清除断开续前节的分隔符 = True
        End If

        ' Among the contents options, only the main contents and the custom format default on.
        ' Figure and table lists, odd-page start, hyperlinks, abstract detection and
        ' insert-at-cursor default off.
        col = get_db3value(dt_Com, "插入目录_主目录")
        If col > 0 Then
            C_企业化设置.插入目录_主目录 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_主目录 = True
        End If
        col = get_db3value(dt_Com, "插入目录_图目录")
        If col > 0 Then
            C_企业化设置.插入目录_图目录 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_图目录 = False
        End If
        col = get_db3value(dt_Com, "插入目录_表目录")
        If col > 0 Then
            C_企业化设置.插入目录_表目录 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_表目录 = False
        End If
        col = get_db3value(dt_Com, "插入目录_目录格式随标题")
        If col > 0 Then
            C_企业化设置.插入目录_自定义目录格式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_自定义目录格式 = True
        End If
        col = get_db3value(dt_Com, "插入目录_主目录开始于奇数页")
        If col > 0 Then
            C_企业化设置.插入目录_主目录开始于奇数页 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_主目录开始于奇数页 = False
        End If
        col = get_db3value(dt_Com, "插入目录_目录包含超级链接")
        If col > 0 Then
            C_企业化设置.插入目录_目录包含超级链接 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_目录包含超级链接 = False
        End If
        col = get_db3value(dt_Com, "插入目录_检测摘要或关键字")
        If col > 0 Then
            C_企业化设置.插入目录_检测摘要或关键字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_检测摘要或关键字 = False
        End If
        col = get_db3value(dt_Com, "插入目录_节位置")
        If col > 0 Then
            C_企业化设置.插入目录_节位置 = dt_Com.Rows(0).Item(col)
        Else
            ' 节位置 falls back to the number 1. A stored value is taken from the cell as is, without
            ' ToString.
            C_企业化设置.插入目录_节位置 = 1
        End If
        col = get_db3value(dt_Com, "插入目录_直接在当前位置插入目录")
        If col > 0 Then
            C_企业化设置.插入目录_直接在当前位置插入目录 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_直接在当前位置插入目录 = False
        End If
        col = get_db3value(dt_Com, "插入目录_进入主目录的大纲级别")
        If col > 0 Then
            C_企业化设置.插入目录_进入主目录的大纲级别 = dt_Com.Rows(0).Item(col)
        Else
            ' The three outline levels fall back to 3, 5 and 6 respectively. Each is read from its
            ' own column, so a stored main-contents level does not shift the figure or table
            ' levels.
            C_企业化设置.插入目录_进入主目录的大纲级别 = 3
        End If
        col = get_db3value(dt_Com, "插入目录_图目录的大纲级别")
        If col > 0 Then
            C_企业化设置.插入目录_图目录的大纲级别 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_图目录的大纲级别 = 5
        End If
        col = get_db3value(dt_Com, "插入目录_表目录的大纲级别")
        If col > 0 Then
            C_企业化设置.插入目录_表目录的大纲级别 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_表目录的大纲级别 = 6
        End If
        col = get_db3value(dt_Com, "插入目录_使用目次")
        If col > 0 Then
            C_企业化设置.插入目录_使用目次 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.插入目录_使用目次 = False
        End If
        '-----------------------------------
        col = get_db3value(dt_Com, "纠错报告_标准数字编号检查")
        ' In the 纠错报告 group, the standard and general letter-numbering checks default to False.
        ' The other numbering checks default to True.
        If col > 0 Then
            C_企业化设置.纠错报告_标准数字编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_标准数字编号检查 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_标准字母编号检查")
        If col > 0 Then
            C_企业化设置.纠错报告_标准字母编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_标准字母编号检查 = False
        End If
        col = get_db3value(dt_Com, "纠错报告_图表编号检查")
        If col > 0 Then
            C_企业化设置.纠错报告_图表编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_图表编号检查 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_中文编号检查")
        If col > 0 Then
            C_企业化设置.纠错报告_中文编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_中文编号检查 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_一般数字编号检查")
        If col > 0 Then
            C_企业化设置.纠错报告_一般数字编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_一般数字编号检查 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_一般字母编号检查")
        If col > 0 Then
            C_企业化设置.纠错报告_一般字母编号检查 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_一般字母编号检查 = False
        End If
        col = get_db3value(dt_Com, "纠错报告_重复标点")
        If col > 0 Then
            C_企业化设置.纠错报告_重复标点 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_重复标点 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_重复标点内容")
        If col > 0 Then
            ' Character lists are read with ToString, so any stored content becomes text. The
            ' default string sets full-width and half-width forms of the same marks side by side.
            C_企业化设置.纠错报告_重复标点内容 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_重复标点内容 = "：:。．.、，,；;"
        End If
        ' The repeated-paragraph check defaults on, but its table scope defaults off. Without
        ' stored values, only paragraphs outside tables are compared.
        col = get_db3value(dt_Com, "纠错报告_重复段落")
        If col > 0 Then
            C_企业化设置.纠错报告_重复段落 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_重复段落 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_重复段落包括表格")
        If col > 0 Then
            C_企业化设置.纠错报告_重复段落包括表格 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_重复段落包括表格 = False
        End If
        col = get_db3value(dt_Com, "纠错报告_AA型叠字")
        If col > 0 Then
            C_企业化设置.纠错报告_AA型叠字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_AA型叠字 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_ABAB型叠字")
        If col > 0 Then
            C_企业化设置.纠错报告_ABAB型叠字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_ABAB型叠字 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_AABB型叠字")
        If col > 0 Then
            C_企业化设置.纠错报告_AABB型叠字 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_AABB型叠字 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_数字间半角统一")
        If col > 0 Then
            C_企业化设置.纠错报告_数字间半角统一 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_数字间半角统一 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_字母间半角统一")
        If col > 0 Then
            C_企业化设置.纠错报告_字母间半角统一 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_字母间半角统一 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_汉字前后全角统一")
        If col > 0 Then
            C_企业化设置.纠错报告_汉字前后全角统一 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_汉字前后全角统一 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_段落首部全角统一")
        If col > 0 Then
            C_企业化设置.纠错报告_段落首部全角统一 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_段落首部全角统一 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_主要标点符号前后有空格提示")
        If col > 0 Then
            C_企业化设置.纠错报告_主要标点符号前后有空格提示 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_主要标点符号前后有空格提示 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_段落首尾有疑似错误标点提示")
        If col > 0 Then
            C_企业化设置.纠错报告_段落首尾有疑似错误标点提示 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_段落首尾有疑似错误标点提示 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_半角符号前不是英文字符提示")
        If col > 0 Then
            C_企业化设置.纠错报告_半角符号前不是英文字符提示 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_半角符号前不是英文字符提示 = True
        End If
        ' Each 符号值 character set is read from its own column, separate from its switch above. A
        ' stored set survives when the switch column is missing, and the reverse holds too.
        col = get_db3value(dt_Com, "纠错报告_数字间半角统一符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_数字间半角统一符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_数字间半角统一符号值 = "．"
        End If
        col = get_db3value(dt_Com, "纠错报告_字母间半角统一符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_字母间半角统一符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_字母间半角统一符号值 = "；，："
        End If
        col = get_db3value(dt_Com, "纠错报告_汉字前后全角统一符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_汉字前后全角统一符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_汉字前后全角统一符号值 = ";,:.~"
        End If
        col = get_db3value(dt_Com, "纠错报告_段落首部全角统一符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_段落首部全角统一符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_段落首部全角统一符号值 = "()"
        End If
        col = get_db3value(dt_Com, "纠错报告_主要标点符号前后有空格提示符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_主要标点符号前后有空格提示符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_主要标点符号前后有空格提示符号值 = "：:。．.、，,；;~～"
        End If
        col = get_db3value(dt_Com, "纠错报告_段落首尾有疑似错误标点提示符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_段落首尾有疑似错误标点提示符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_段落首尾有疑似错误标点提示符号值 = "、.．，,'~～"
        End If
        col = get_db3value(dt_Com, "纠错报告_半角符号前不是英文字符提示符号值")
        If col > 0 Then
            C_企业化设置.纠错报告_半角符号前不是英文字符提示符号值 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.纠错报告_半角符号前不是英文字符提示符号值 = ";,:.~"
        End If
        ' The table and non-table scopes for symbol correction both default to True, so a missing
        ' column widens rather than narrows the correction.
        col = get_db3value(dt_Com, "纠错报告_符号修正包括表格区域")
        If col > 0 Then
            C_企业化设置.纠错报告_符号修正包括表格区域 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_符号修正包括表格区域 = True
        End If
        col = get_db3value(dt_Com, "纠错报告_符号修正包括非表格区域")
        If col > 0 Then
            C_企业化设置.纠错报告_符号修正包括非表格区域 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.纠错报告_符号修正包括非表格区域 = True
        End If
        col = get_db3value(dt_Com, "清除设置格式_整体格式设置方式")
        If col > 0 Then
            ' Read with ToString like the other texts, so an empty (NULL) cell reads as "".
            C_企业化设置.清除设置格式_整体格式设置方式 = dt_Com.Rows(0).Item(col).ToString
        Else
            C_企业化设置.清除设置格式_整体格式设置方式 = E_格式_全文格式设置方式.安全模式_风险低.ToString
        End If
        col = get_db3value(dt_Com, "清除设置格式_文档基准格式统一为正文格式")
        If col > 0 Then
            C_企业化设置.清除设置格式_文档基准格式统一为正文格式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_文档基准格式统一为正文格式 = True
        End If
        col = get_db3value(dt_Com, "清除设置格式_重置正文样式")
        If col > 0 Then
            C_企业化设置.清除设置格式_重置正文样式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_重置正文样式 = True
        End If
        ' The font-clearing switches default on for superscript, subscript and italic, and off for
        ' underline and bold.
        col = get_db3value(dt_Com, "清除设置格式_字体_上标")
        If col > 0 Then
            C_企业化设置.清除设置格式_字体_上标 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_字体_上标 = True
        End If
        col = get_db3value(dt_Com, "清除设置格式_字体_下标")
        If col > 0 Then
            C_企业化设置.清除设置格式_字体_下标 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_字体_下标 = True
        End If
        col = get_db3value(dt_Com, "清除设置格式_字体_斜体")
        If col > 0 Then
            C_企业化设置.清除设置格式_字体_斜体 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_字体_斜体 = True
        End If
        col = get_db3value(dt_Com, "清除设置格式_字体_下划线")
        If col > 0 Then
            C_企业化设置.清除设置格式_字体_下划线 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_字体_下划线 = False
        End If
        col = get_db3value(dt_Com, "清除设置格式_字体_加粗")
        If col > 0 Then
            C_企业化设置.清除设置格式_字体_加粗 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_字体_加粗 = False
        End If
        ' Formula highlighting also defaults to False. It is the last option read, and nothing
        ' else runs after it.
        col = get_db3value(dt_Com, "清除设置格式_突出显示公式")
        If col > 0 Then
            C_企业化设置.清除设置格式_突出显示公式 = dt_Com.Rows(0).Item(col)
        Else
            C_企业化设置.清除设置格式_突出显示公式 = False
        End If
        End Using
        End Using
        End Using
    End Sub

End Class
