Imports System.Data.SQLite
Imports Word = Microsoft.Office.Interop.Word



Partial Public Class ClsSet

    ''' <summary>
    ''' Loads the table, picture and formula settings from the TandF table of the SQLite file at dir
    ''' into C_表格与图形处理, then turns the border width and line-style text into Word
    ''' interop enum values. Each setting is looked up by column name through get_db3value. A result
    ''' above zero is used as a column position in the first row of TandF; any other result gives
    ''' the member the hard-coded default in its Case Else. The closing Select Case blocks read
    ''' string settings loaded earlier, so they must stay after the lookups. A missing TandF table
    ''' ends the method before any member is touched, and any exception stops loading at the failing
    ''' step and shows a message box, so members not yet reached keep their earlier values.
    ''' </summary>
    Sub DB3读取参数_表格与图形(ByVal dir As String)

        ' Every step below, including the enum conversions at the end, runs inside this one Try,
        ' so a throw while reading one setting skips all the settings that follow it, not just
        ' that one.
        Try

            ' A missing file is created empty so that the connection can open. An empty file has
            ' no TandF table, so the check below then returns without loading anything.
            If Not System.IO.File.Exists(dir) Then
                SQLiteConnection.CreateFile(dir)
            End If

            '创建数据库连接
            Using db3conn As New SQLiteConnection("Data Source=" & dir)
            ' A newly built connection starts closed, so Open always runs here. If the path cannot
            ' be opened, Open throws and control goes to the Catch.
            If db3conn.State <> ConnectionState.Open Then
                db3conn.Open()
            End If


            ' The command shares the open connection and is used only for the existence check on
            ' sqlite_master.
            Using db3com As New SQLiteCommand
            db3com.Connection = db3conn
            ' The query only reads sqlite_master and never creates TandF. ExecuteScalar returns
            ' Nothing when no row matches, and CStr turns that into an empty string.
            db3com.CommandText = "SELECT name FROM sqlite_master WHERE  name='TandF'" '不存在表不建新表
            Dim query_db3 As String = CStr(db3com.ExecuteScalar)
            ' In Visual Basic an empty string compares equal to vbNullString, so this exits
            ' whenever TandF is absent. No member is reset to its default in that case, and the
            ' Word_ enum members are not recomputed.
            If query_db3 = vbNullString Then
                Exit Sub
            End If
            db3com.CommandText = "SELECT *  FROM   TandF"

            ' The adapter runs its own query on the connection that is already open and copies
            ' every row and column of TandF into memory. Only the first row is read after this.
            Using da As New SQLiteDataAdapter("select * from TandF", db3conn)
            Dim ds As New DataSet()
            ' Fill gives the result the table name TandF, which is the key used to fetch it from
            ' the DataSet just below.
            da.Fill(ds, "TandF")

            '获取表格TandF中的所有数据
            Dim dt_TandF As DataTable = ds.Tables("TandF")

            ' Index is reused by every lookup. Each get_db3value call overwrites it, so each one
            ' must come directly before the Select that reads it.
            Dim Index As Integer
            With C_表格与图形处理

            ' Every block follows the same steps: get_db3value takes the column name, a result
            ' above zero picks the cell in row 0, and any other result falls to Case Else. If
            ' TandF holds no rows, Rows(0) throws at the first found column and loading stops in
            ' the Catch.
            Index = get_db3value(dt_TandF, "表格浏览模式")
            ' Select Case True runs the first Case whose expression is True, so Case Else handles
            ' a zero result and a negative result alike.
            Select Case True

                ' The cell arrives as Object and is converted implicitly to the member's type. A
                ' value that cannot be converted, such as a NULL into an enum or a number, throws
                ' and ends loading here.
                Case Index > 0
                    .表格浏览模式 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格浏览模式 = WdFlySet.E_表格浏览或调整模式.设置所有跨页表格首行为标题并重复
            End Select

            ' This is read separately from 表格浏览模式 but uses the same enum type, so both members
            ' must hold members of E_表格浏览或调整模式.
            Index = get_db3value(dt_TandF, "表格调整模式")
            Select Case True

                Case Index > 0
                    .表格调整模式 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格调整模式 = WdFlySet.E_表格浏览或调整模式.根据窗口调整
            End Select

            Index = get_db3value(dt_TandF, "固定宽度")
            Select Case True

                Case Index > 0
                    .固定宽度 = dt_TandF.Rows(0)(Index)
                Case Else
                    .固定宽度 = 156
            End Select

            ' Like 固定宽度 above, this is a plain number with no range check. Whatever row 0 holds is
            ' assigned as it stands.
            Index = get_db3value(dt_TandF, "调整比例")
            Select Case True

                Case Index > 0
                    .调整比例 = dt_TandF.Rows(0)(Index)
                Case Else
                    .调整比例 = 95
            End Select

            ' String settings are read with ToString rather than by implicit conversion. A NULL
            ' cell therefore becomes an empty string instead of throwing, so loading goes on to
            ' the next setting.
            Index = get_db3value(dt_TandF, "表格边框处理方式")
            Select Case True

                Case Index > 0
                    .表格边框处理方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格边框处理方式 = "不处理边框"
            End Select


            ' The width is stored as text and is only converted to a Word width at the end. It
            ' must match one of the exact strings tested there, such as "1.5", or it falls back to
            ' wdLineWidth100pt.
            Index = get_db3value(dt_TandF, "表格外边框粗细")
            Select Case True

                Case Index > 0
                    .表格外边框粗细 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格外边框粗细 = "1"
            End Select


            ' The default "0.5" matches the inner-width fallback at the end. A missing column and
            ' an unknown text therefore both give wdLineWidth050pt.
            Index = get_db3value(dt_TandF, "表格内边框粗细")
            Select Case True

                Case Index > 0
                    .表格内边框粗细 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格内边框粗细 = "0.5"
            End Select


            ' The line style must be one of the six names tested at the end. The default "单线"
            ' gives wdLineStyleSingle, the same value as the fallback.
            Index = get_db3value(dt_TandF, "表格外边框线型")
            Select Case True

                Case Index > 0
                    .表格外边框线型 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格外边框线型 = "单线"
            End Select


            Index = get_db3value(dt_TandF, "表格内边框线型")
            Select Case True

                Case Index > 0
                    .表格内边框线型 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格内边框线型 = "单线"
            End Select


            ' Colours are stored as one packed Integer and rebuilt with Color.FromArgb(Int32). A
            ' stored value outside the Integer range throws OverflowException during the
            ' conversion, and a NULL throws as well.
            Index = get_db3value(dt_TandF, "表格外边框颜色")
            Select Case True

                Case Index > 0
                    .表格外边框颜色 = Color.FromArgb(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格外边框颜色 = Color.FromArgb(-16777088)
            End Select

            ' The inner border colour uses the same default as the outer one, so a database
            ' without either column gives both borders the same colour.
            Index = get_db3value(dt_TandF, "表格内边框颜色")
            Select Case True

                Case Index > 0
                    .表格内边框颜色 = Color.FromArgb(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格内边框颜色 = Color.FromArgb(-16777088)
            End Select


            ' Each fill colour has its own column and default. The first-row fill default differs
            ' from the first-column and content defaults, which share one value.
            Index = get_db3value(dt_TandF, "表格首行填充颜色")
            Select Case True

                Case Index > 0
                    .表格首行填充颜色 = Color.FromArgb(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格首行填充颜色 = Color.FromArgb(-3097)
            End Select

            Index = get_db3value(dt_TandF, "表格首列填充颜色")
            Select Case True

                Case Index > 0
                    .表格首列填充颜色 = Color.FromArgb(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格首列填充颜色 = Color.FromArgb(-786433)
            End Select


            ' Same default as the first-column fill, so the first column and the table body match
            ' when neither column is stored.
            Index = get_db3value(dt_TandF, "表格内容填充颜色")
            Select Case True

                Case Index > 0
                    .表格内容填充颜色 = Color.FromArgb(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格内容填充颜色 = Color.FromArgb(-786433)
            End Select


            ' Boolean cells are converted by Visual Basic rules: a stored integer 0 gives False,
            ' any other integer gives True, and the text "True" or "False" is parsed.
            Index = get_db3value(dt_TandF, "表格允许智能对齐")
            Select Case True

                Case Index > 0
                    .表格允许智能对齐 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格允许智能对齐 = False
            End Select

            ' The character-count rule is held in four members read one after another: the switch,
            ' the threshold 数值, the alignment 方式 and whether 包括首行 applies. Each has its own column
            ' and default, so one missing column does not affect the others.
            Index = get_db3value(dt_TandF, "单元格内字符数超过多少单独对齐")
            Select Case True

                Case Index > 0

                    .单元格内字符数超过多少单独对齐 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内字符数超过多少单独对齐 = False
            End Select

            ' The threshold defaults to 10 when the column is missing. It is stored separately
            ' from the switch above, so it keeps a value even when the switch is False.
            Index = get_db3value(dt_TandF, "单元格内字符数超过多少单独对齐数值")
            Select Case True

                Case Index > 0

                    .单元格内字符数超过多少单独对齐数值 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内字符数超过多少单独对齐数值 = 10
            End Select

            ' The alignment choice is kept as a plain number. Its default 3 is shared with the
            ' paragraph-count and second-row-length rules below.
            Index = get_db3value(dt_TandF, "单元格内字符数超过多少单独对齐方式")
            Select Case True

                Case Index > 0

                    .单元格内字符数超过多少单独对齐方式 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内字符数超过多少单独对齐方式 = 3
            End Select

            Index = get_db3value(dt_TandF, "单元格内字符数超过多少单独对齐包括首行")
            Select Case True

                Case Index > 0

                    .单元格内字符数超过多少单独对齐包括首行 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内字符数超过多少单独对齐包括首行 = False
            End Select

            ' The paragraph-count rule repeats the four-member layout of the character-count rule,
            ' with a threshold default of 1.
            Index = get_db3value(dt_TandF, "单元格内段落数超过多少单独对齐")
            Select Case True

                Case Index > 0

                    .单元格内段落数超过多少单独对齐 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内段落数超过多少单独对齐 = False
            End Select

            Index = get_db3value(dt_TandF, "单元格内段落数超过多少单独对齐数值")
            Select Case True

                Case Index > 0

                    .单元格内段落数超过多少单独对齐数值 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内段落数超过多少单独对齐数值 = 1
            End Select

            Index = get_db3value(dt_TandF, "单元格内段落数超过多少单独对齐方式")
            Select Case True

                Case Index > 0

                    .单元格内段落数超过多少单独对齐方式 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内段落数超过多少单独对齐方式 = 3
            End Select

            Index = get_db3value(dt_TandF, "单元格内段落数超过多少单独对齐包括首行")
            Select Case True

                Case Index > 0

                    .单元格内段落数超过多少单独对齐包括首行 = dt_TandF.Rows(0)(Index)
                Case Else

                    .单元格内段落数超过多少单独对齐包括首行 = False
            End Select

            ' The date-or-number rule has only a switch and a 方式, with a default of 1. The length
            ' rule that follows adds a threshold with a default of 4 and a 方式 with a default of 3.
            Index = get_db3value(dt_TandF, "表格列的第2行为日期或数字时该列单独对齐")
            Select Case True

                Case Index > 0

                    .表格列的第2行为日期或数字时该列单独对齐 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格列的第2行为日期或数字时该列单独对齐 = False
            End Select

            Index = get_db3value(dt_TandF, "表格列的第2行为日期或数字时该列单独对齐方式")
            Select Case True

                Case Index > 0

                    .表格列的第2行为日期或数字时该列单独对齐方式 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格列的第2行为日期或数字时该列单独对齐方式 = 1
            End Select

            Index = get_db3value(dt_TandF, "表格列的第2行大于长度时该列单独对齐")
            Select Case True

                Case Index > 0

                    .表格列的第2行大于长度时该列单独对齐 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格列的第2行大于长度时该列单独对齐 = False
            End Select

            Index = get_db3value(dt_TandF, "表格列的第2行大于长度时该列单独对齐数值")
            Select Case True

                Case Index > 0

                    .表格列的第2行大于长度时该列单独对齐数值 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格列的第2行大于长度时该列单独对齐数值 = 4
            End Select

            Index = get_db3value(dt_TandF, "表格列的第2行大于长度时该列单独对齐方式")
            Select Case True

                Case Index > 0

                    .表格列的第2行大于长度时该列单独对齐方式 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格列的第2行大于长度时该列单独对齐方式 = 3
            End Select

            ' The column-count rule is a switch plus a threshold, with a threshold default of 7.
            Index = get_db3value(dt_TandF, "表格超过多少列所有单元居中")
            Select Case True

                Case Index > 0

                    .表格超过多少列所有单元居中 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格超过多少列所有单元居中 = False
            End Select

            Index = get_db3value(dt_TandF, "表格超过多少列所有单元居中数值")
            Select Case True

                Case Index > 0

                    .表格超过多少列所有单元居中数值 = dt_TandF.Rows(0)(Index)
                Case Else

                    .表格超过多少列所有单元居中数值 = 7
            End Select


            ' The four blank-line flags, insert and delete before and after a table, each have
            ' their own column and are read independently. All four default to False.
            Index = get_db3value(dt_TandF, "表格前插入空行")
            Select Case True

                Case Index > 0
                    .表格前插入空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格前插入空行 = False
            End Select


            Index = get_db3value(dt_TandF, "表格后插入空行")
            Select Case True

                Case Index > 0
                    .表格后插入空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格后插入空行 = False
            End Select

            Index = get_db3value(dt_TandF, "表格前删除空行")
            Select Case True

                Case Index > 0
                    .表格前删除空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格前删除空行 = False
            End Select

            Index = get_db3value(dt_TandF, "表格后删除空行")
            Select Case True

                Case Index > 0
                    .表格后删除空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格后删除空行 = False
            End Select

            ' The font and paragraph processing modes are separate Booleans and are both off by
            ' default.
            Index = get_db3value(dt_TandF, "表格处理模式_字体")
            Select Case True

                Case Index > 0
                    .表格处理模式_字体 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格处理模式_字体 = False
            End Select

            Index = get_db3value(dt_TandF, "表格处理模式_段落")
            Select Case True

                Case Index > 0
                    .表格处理模式_段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格处理模式_段落 = False
            End Select


            ' The switch defaults to True while its threshold defaults to 0, so a database missing
            ' both columns gives an enabled rule with a threshold of zero.
            Index = get_db3value(dt_TandF, "表格字号小于设置时不处理字号")
            Select Case True

                Case Index > 0
                    .表格字号小于设置时不处理字号 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格字号小于设置时不处理字号 = True
            End Select


            Index = get_db3value(dt_TandF, "表格字号小于设置时不处理字号数值")
            Select Case True

                Case Index > 0
                    .表格字号小于设置时不处理字号数值 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格字号小于设置时不处理字号数值 = 0
            End Select


            Index = get_db3value(dt_TandF, "表格跨页数超过设置时不处理段落")
            Select Case True

                Case Index > 0
                    .表格跨页数超过设置时不处理段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格跨页数超过设置时不处理段落 = False
            End Select


            ' This is the only numeric setting converted with an explicit CInt. CInt rounds a
            ' fractional cell to the nearest even integer on ties, so 2.5 gives 2 and 3.5 gives 4,
            ' and a NULL cell throws.
            Index = get_db3value(dt_TandF, "表格跨页数超过设置时不处理段落数值")
            Select Case True

                Case Index > 0
                    .表格跨页数超过设置时不处理段落数值 = CInt(dt_TandF.Rows(0)(Index))
                Case Else
                    .表格跨页数超过设置时不处理段落数值 = 0
            End Select


            ' The four settings for tables with virtual borders default to False. The
            ' cancel-text-wrapping setting that follows defaults to True.
            Index = get_db3value(dt_TandF, "处理虚边框表格字体段落和边框")
            Select Case True

                Case Index > 0
                    .处理虚边框表格字体段落和边框 = dt_TandF.Rows(0)(Index)
                Case Else
                    .处理虚边框表格字体段落和边框 = False
            End Select


            Index = get_db3value(dt_TandF, "处理虚边框表格单元格边距和间距")
            Select Case True

                Case Index > 0
                    .处理虚边框表格单元格边距和间距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .处理虚边框表格单元格边距和间距 = False
            End Select


            Index = get_db3value(dt_TandF, "处理虚边框表格智能对齐")
            Select Case True

                Case Index > 0
                    .处理虚边框表格智能对齐 = dt_TandF.Rows(0)(Index)
                Case Else
                    .处理虚边框表格智能对齐 = False
            End Select


            Index = get_db3value(dt_TandF, "处理虚边框表格自动调整")
            Select Case True

                Case Index > 0
                    .处理虚边框表格自动调整 = dt_TandF.Rows(0)(Index)
                Case Else
                    .处理虚边框表格自动调整 = False
            End Select


            Index = get_db3value(dt_TandF, "取消虚边框表格文字环绕")
            Select Case True

                Case Index > 0
                    .取消虚边框表格文字环绕 = dt_TandF.Rows(0)(Index)
                Case Else
                    .取消虚边框表格文字环绕 = True
            End Select


            ' Both page-break flags default to True. Without their columns, heading rows repeat
            ' and rows may break across pages.
            Index = get_db3value(dt_TandF, "跨页表格标题行重复")
            Select Case True

                Case Index > 0
                    .跨页表格标题行重复 = dt_TandF.Rows(0)(Index)
                Case Else
                    .跨页表格标题行重复 = True
            End Select


            Index = get_db3value(dt_TandF, "允许跨页断行")
            Select Case True

                Case Index > 0
                    .允许跨页断行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .允许跨页断行 = True
            End Select

            Index = get_db3value(dt_TandF, "自动调整尺寸适应内容")
            Select Case True

                Case Index > 0
                    .自动调整尺寸适应内容 = dt_TandF.Rows(0)(Index)
                Case Else
                    .自动调整尺寸适应内容 = False
            End Select

            Index = get_db3value(dt_TandF, "自动行高设置")
            Select Case True

                Case Index > 0
                    .自动行高设置 = dt_TandF.Rows(0)(Index)
                Case Else
                    .自动行高设置 = False
            End Select

            ' The margin switch and the four margin values are separate columns. The values are
            ' loaded even while the switch is False.
            Index = get_db3value(dt_TandF, "允许调整单元格边距")
            Select Case True

                Case Index > 0
                    .允许调整单元格边距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .允许调整单元格边距 = False
            End Select

            Index = get_db3value(dt_TandF, "单元格上边距")
            Select Case True

                Case Index > 0
                    .单元格上边距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .单元格上边距 = 0
            End Select


            Index = get_db3value(dt_TandF, "单元格下边距")
            Select Case True

                Case Index > 0
                    .单元格下边距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .单元格下边距 = 0
            End Select

            ' The left margin defaults to -1, while the top, bottom and right margins default to
            ' 0.
            Index = get_db3value(dt_TandF, "单元格左边距")
            Select Case True

                Case Index > 0
                    .单元格左边距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .单元格左边距 = -1
            End Select

            Index = get_db3value(dt_TandF, "单元格右边距")
            Select Case True

                Case Index > 0
                    .单元格右边距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .单元格右边距 = 0
            End Select


            ' The spacing switch and its value follow the same pattern as the margins: the value
            ' is loaded whatever the switch holds.
            Index = get_db3value(dt_TandF, "允许调整单元格间距")
            Select Case True

                Case Index > 0
                    .允许调整单元格间距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .允许调整单元格间距 = False
            End Select


            Index = get_db3value(dt_TandF, "单元格间距")
            Select Case True

                Case Index > 0
                    .单元格间距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .单元格间距 = 0
            End Select


            ' The caption-recognition flags from here to the search-scope flags all default to
            ' False.
            Index = get_db3value(dt_TandF, "主标题以表结尾时强制居中")
            Select Case True

                Case Index > 0
                    .主标题以表结尾时强制居中 = dt_TandF.Rows(0)(Index)
                Case Else
                    .主标题以表结尾时强制居中 = False
            End Select


            Index = get_db3value(dt_TandF, "表格主标题支持模糊判断")
            Select Case True

                Case Index > 0
                    .表格主标题支持模糊判断 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格主标题支持模糊判断 = False
            End Select


            Index = get_db3value(dt_TandF, "主标题以图结尾时强制居中")
            Select Case True

                Case Index > 0
                    .主标题以图结尾时强制居中 = dt_TandF.Rows(0)(Index)
                Case Else
                    .主标题以图结尾时强制居中 = False
            End Select

            Index = get_db3value(dt_TandF, "识别表字结尾的段落")
            Select Case True

                Case Index > 0
                    .识别表字结尾的段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .识别表字结尾的段落 = False
            End Select

            Index = get_db3value(dt_TandF, "识别图字结尾的段落")
            Select Case True

                Case Index > 0
                    .识别图字结尾的段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .识别图字结尾的段落 = False
            End Select

            Index = get_db3value(dt_TandF, "查找文本框内的段落")
            Select Case True

                Case Index > 0
                    .查找文本框内的段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .查找文本框内的段落 = False
            End Select

            Index = get_db3value(dt_TandF, "查找表格内的段落")
            Select Case True

                Case Index > 0
                    .查找表格内的段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .查找表格内的段落 = False
            End Select


            ' This flag defaults to True, unlike the flags around it.
            Index = get_db3value(dt_TandF, "边框线型不一致时不做处理")
            Select Case True

                Case Index > 0
                    .边框线型不一致时不做处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .边框线型不一致时不做处理 = True
            End Select


            Index = get_db3value(dt_TandF, "显示表格前后段落信息")
            Select Case True

                Case Index > 0
                    .显示表格前后段落信息 = dt_TandF.Rows(0)(Index)
                Case Else
                    .显示表格前后段落信息 = False
            End Select


            ' The caption-part alignments are read with ToString. A NULL cell gives an empty
            ' string, which is different from the default text "不处理".
            Index = get_db3value(dt_TandF, "表格主标题对齐方式")
            Select Case True

                Case Index > 0
                    .表格主标题对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格主标题对齐方式 = "不处理"
            End Select

            Index = get_db3value(dt_TandF, "表格副标题2对齐方式")
            Select Case True

                Case Index > 0
                    .表格副标题2对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格副标题2对齐方式 = "不处理"
            End Select


            Index = get_db3value(dt_TandF, "表格副标题1对齐方式")
            Select Case True

                Case Index > 0
                    .表格副标题1对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格副标题1对齐方式 = "不处理"
            End Select


            Index = get_db3value(dt_TandF, "表格单位对齐方式")
            Select Case True

                Case Index > 0
                    .表格单位对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格单位对齐方式 = "不处理"
            End Select

            Index = get_db3value(dt_TandF, "表格制表对齐方式")
            Select Case True

                Case Index > 0
                    .表格制表对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .表格制表对齐方式 = "不处理"
            End Select


            ' Main-title processing is the only one of the five caption-part switches that
            ' defaults to True. The four that follow default to False.
            Index = get_db3value(dt_TandF, "Bol_表格主标题处理")
            Select Case True

                Case Index > 0
                    ' The cell is converted implicitly to Boolean, so a non-Boolean text here
                    ' throws and ends loading.
                    .Bol_表格主标题处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格主标题处理 = True
            End Select

            Index = get_db3value(dt_TandF, "Bol_表格副标题2处理")
            Select Case True

                Case Index > 0
                    .Bol_表格副标题2处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格副标题2处理 = False
            End Select


            Index = get_db3value(dt_TandF, "Bol_表格副标题1处理")
            Select Case True

                Case Index > 0
                    .Bol_表格副标题1处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格副标题1处理 = False
            End Select


            Index = get_db3value(dt_TandF, "Bol_表格单位处理")
            Select Case True

                Case Index > 0
                    .Bol_表格单位处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格单位处理 = False
            End Select


            Index = get_db3value(dt_TandF, "Bol_表格制表处理")
            Select Case True

                Case Index > 0
                    .Bol_表格制表处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格制表处理 = False
            End Select


            ' Title recognition defaults to True, while automatic page-break handling, read next,
            ' defaults to False.
            Index = get_db3value(dt_TandF, "表格标题智能识别")
            Select Case True

                Case Index > 0
                    .表格标题智能识别 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格标题智能识别 = True
            End Select

            Index = get_db3value(dt_TandF, "表格自动分页同步处理")
            Select Case True

                Case Index > 0
                    .表格自动分页同步处理 = dt_TandF.Rows(0)(Index)
                Case Else
                    .表格自动分页同步处理 = False
            End Select

            ' The keyword switch defaults to True, so the keyword list below is in use when the
            ' database lacks this column.
            Index = get_db3value(dt_TandF, "Bol_表格自动分页标题包含关键字")
            Select Case True

                Case Index > 0
                    .Bol_表格自动分页标题包含关键字 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Bol_表格自动分页标题包含关键字 = True
            End Select


            ' The keywords are held as one comma-separated string. The whole text is copied as
            ' stored, and a NULL cell gives an empty string instead of the default list.
            Index = get_db3value(dt_TandF, "Str_表格自动分页标题关键字内容")
            Select Case True

                Case Index > 0
                    .Str_表格自动分页标题关键字内容 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .Str_表格自动分页标题关键字内容 = "表,单位,table,第,页,共,见,下"
            End Select

            ' Like the title keywords, this list is one comma-separated string. Its default
            ' includes single punctuation characters as separate entries.
            Index = get_db3value(dt_TandF, "Str_表格后一行关联关键字内容")
            Select Case True

                Case Index > 0
                    .Str_表格后一行关联关键字内容 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .Str_表格后一行关联关键字内容 = "资料,数据,附,注,说明,Note,例,上表,填表,制表,*,#,[,【,-,━,～"
            End Select

            ' The two limits for automatic page breaks default to 2 paragraphs and 3 rows, and
            ' they are converted implicitly from the cell.
            Index = get_db3value(dt_TandF, "Int_表格自动分页标题最大段落数")
            Select Case True

                Case Index > 0
                    .Int_表格自动分页标题最大段落数 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Int_表格自动分页标题最大段落数 = 2
            End Select


            Index = get_db3value(dt_TandF, "Int_表格自动分页表格内设置行数")
            Select Case True

                Case Index > 0
                    .Int_表格自动分页表格内设置行数 = dt_TandF.Rows(0)(Index)
                Case Else
                    .Int_表格自动分页表格内设置行数 = 3
            End Select

            '**************嵌入式图形设置**********

            Index = get_db3value(dt_TandF, "嵌入式图形_所在段落为固定行距时调整为自动行距")
            ' The embedded-picture settings come from the same first row of TandF as the table
            ' settings. There is no separate table for them.
            Select Case True

                Case Index > 0
                    .嵌入式图形_所在段落为固定行距时调整为自动行距 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_所在段落为固定行距时调整为自动行距 = True
            End Select

            Index = get_db3value(dt_TandF, "嵌入式图形_图形标题智能识别")
            Select Case True

                Case Index > 0
                    .嵌入式图形_图形标题智能识别 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_图形标题智能识别 = False
            End Select

            Index = get_db3value(dt_TandF, "嵌入式图形_图形后插入空行")
            Select Case True

                Case Index > 0
                    .嵌入式图形_图形后插入空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_图形后插入空行 = False
            End Select


            ' The four blank-line flags for pictures mirror the table ones and are each read from
            ' their own column.
            Index = get_db3value(dt_TandF, "嵌入式图形_图形前插入空行")
            Select Case True

                Case Index > 0
                    .嵌入式图形_图形前插入空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_图形前插入空行 = False
            End Select


            Index = get_db3value(dt_TandF, "嵌入式图形_图形后删除空行")
            Select Case True

                Case Index > 0
                    .嵌入式图形_图形后删除空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_图形后删除空行 = False
            End Select

            Index = get_db3value(dt_TandF, "嵌入式图形_图形前删除空行")
            Select Case True

                Case Index > 0
                    .嵌入式图形_图形前删除空行 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_图形前删除空行 = False
            End Select


            Index = get_db3value(dt_TandF, "嵌入式图形_段落文本对齐方式修正为居中")
            Select Case True

                Case Index > 0
                    .嵌入式图形_段落文本对齐方式修正为居中 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_段落文本对齐方式修正为居中 = True
            End Select

            ' The table-area and non-table-area flags both default to True.
            Index = get_db3value(dt_TandF, "嵌入式图形_表格区域")
            Select Case True

                Case Index > 0
                    .嵌入式图形_表格区域 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_表格区域 = True
            End Select


            Index = get_db3value(dt_TandF, "嵌入式图形_非表格区域")
            Select Case True

                Case Index > 0
                    .嵌入式图形_非表格区域 = dt_TandF.Rows(0)(Index)
                Case Else
                    .嵌入式图形_非表格区域 = True
            End Select

            '****************浮动式图形***************
            Index = get_db3value(dt_TandF, "浮动式图形_处理单个浮动式图形")
            ' The floating-picture layout is text, read with ToString and defaulting to "不处理". The
            ' two flags around it default to False.
            Select Case True

                Case Index > 0
                    .浮动式图形_处理单个浮动式图形 = dt_TandF.Rows(0)(Index)
                Case Else
                    .浮动式图形_处理单个浮动式图形 = False
            End Select

            Index = get_db3value(dt_TandF, "浮动式图形_图形版式")
            Select Case True

                Case Index > 0
                    .浮动式图形_图形版式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .浮动式图形_图形版式 = "不处理"
            End Select


            Index = get_db3value(dt_TandF, "浮动式图形_处理文本框内文字")
            Select Case True

                Case Index > 0
                    .浮动式图形_处理文本框内文字 = dt_TandF.Rows(0)(Index)
                Case Else
                    .浮动式图形_处理文本框内文字 = False
            End Select

            '****************公式******************

            Index = get_db3value(dt_TandF, "公式_对齐方式")
            ' The formula alignment is text defaulting to "不处理", while extended recognition of
            ' bracket-numbered paragraphs defaults to True.
            Select Case True

                Case Index > 0
                    .公式_对齐方式 = dt_TandF.Rows(0)(Index).ToString
                Case Else
                    .公式_对齐方式 = "不处理"
            End Select

            Index = get_db3value(dt_TandF, "公式_扩展识别所有段尾带括弧编号的段落")
            Select Case True

                Case Index > 0
                    .公式_扩展识别所有段尾带括弧编号的段落 = dt_TandF.Rows(0)(Index)
                Case Else
                    .公式_扩展识别所有段尾带括弧编号的段落 = True
            End Select

            ' This mapping runs after all lookups because it reads the text just loaded. It
            ' matches the text exactly, so a stored "2.25" gives wdLineWidth225pt, while "1.0" or
            ' " 1" fall to Case Else.
            Select Case .表格外边框粗细
                Case "0.25"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth025pt
                Case "0.5"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth050pt
                Case "0.75"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth075pt
                Case "1"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth100pt
                Case "1.5"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth150pt
                Case "2.25"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth225pt
                Case "3"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth300pt
                Case "4.5"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth450pt
                Case "6"
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth600pt
                ' An unrecognised or empty outer width gives the same Word width as the default
                ' text "1".
                Case Else
                    .Word_表格外边框粗细 = Word.WdLineWidth.wdLineWidth100pt

            End Select

            ' Same table of texts as the outer width. Only the fallback differs: here it is
            ' wdLineWidth050pt.
            Select Case .表格内边框粗细
                Case "0.25"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth025pt
                Case "0.5"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth050pt
                Case "0.75"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth075pt
                Case "1"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth100pt
                Case "1.5"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth150pt
                Case "2.25"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth225pt
                Case "3"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth300pt
                Case "4.5"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth450pt
                Case "6"
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth600pt
                ' The fallback equals the mapping of the default text "0.5", so a missing column
                ' and an unknown text end at the same width.
                Case Else
                    .Word_表格内边框粗细 = Word.WdLineWidth.wdLineWidth050pt

            End Select

            ' Six style names are recognised. "虚线" maps to wdLineStyleDashDotDot, and "无" gives
            ' wdLineStyleNone, which draws no border.
            Select Case .表格外边框线型
                Case "单线"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleSingle
                Case "双线"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleDouble
                Case "三线"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleTriple
                Case "立体"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleEmboss3D
                Case "虚线"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleDashDotDot
                Case "无"
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleNone
                ' Unknown or empty text falls back to a single line, the same result as the
                ' default "单线".
                Case Else
                    .Word_表格外边框线型 = Word.WdLineStyle.wdLineStyleSingle
            End Select

            ' The inner style uses the same name table and fallback as the outer style.
            Select Case .表格内边框线型
                Case "单线"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleSingle
                Case "双线"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleDouble
                Case "三线"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleTriple
                Case "立体"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleEmboss3D
                Case "虚线"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleDashDotDot
                Case "无"
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleNone
                Case Else
                    .Word_表格内边框线型 = Word.WdLineStyle.wdLineStyleSingle
            End Select

            End With
            End Using
            End Using
            End Using
        Catch ex As Exception
            ' The box shows the exception text followed by a fixed note asking the user to save
            ' the settings again and restart. SystemModal keeps the box on top of other windows,
            ' and members read before the failure keep their new values.
            MsgBox(ex.Message & vbLf & "读取图表参数出错，软件已经升级，请另存参数再启动程序，www.docsuite.example！", MsgBoxStyle.SystemModal)

        End Try


    End Sub


End Class
