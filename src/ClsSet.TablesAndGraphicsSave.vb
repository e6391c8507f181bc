Partial Public Class ClsSet
#Region "参数保存到sqlite"
    Public C_表格与图形处理 As Struct_表格与图形处理
    Public Sub DB3保存参数_表格与图形(ByVal dir As String)
        ' The argument is the path of the settings file itself, not a folder. A missing file is
        ' created empty, and an existing file is reused, so any other tables already in it are
        ' kept.
        If Not System.IO.File.Exists(dir) Then System.Data.SQLite.SQLiteConnection.CreateFile(dir)
        ' The path is joined into the connection string unchanged, so the database opened is
        ' exactly the file checked or created above.
        Using CnSQLite As New System.Data.SQLite.SQLiteConnection("Data Source=" & dir)
        ' A newly constructed connection starts closed, so this opens it here, before any command
        ' is run on it.
        If CnSQLite.State <> ConnectionState.Open Then CnSQLite.Open()
        ' One command object is reused for the drop, the create and the insert. Each step replaces
        ' CommandText before running, and only the insert gets parameters.
        Using cmdTablesHere As New System.Data.SQLite.SQLiteCommand
        cmdTablesHere.Connection = CnSQLite
        ' The table is dropped on every save, so its schema always matches the column list below
        ' and the old row is discarded. This runs before the transaction begins, so it takes
        ' effect at once.
        cmdTablesHere.CommandText = "drop table if exists TandF"
        cmdTablesHere.ExecuteNonQuery()
        ' ID is an INTEGER PRIMARY KEY, so SQLite fills it in, and the insert leaves it out. On
        ' the freshly created table the single row gets ID 1. The column types follow the values
        ' bound later: int holds flags, modes and ARGB colours, decimal holds the Single
        ' measurements, and VARCHAR(100) holds text. SQLite does not enforce the 100 length. The
        ' leading spaces before some names are only whitespace between tokens, so those columns
        ' are still named without them.
        cmdTablesHere.CommandText = "CREATE TABLE TandF(" + _
        "ID INTEGER PRIMARY KEY," + _
        "表格浏览模式  int," + _
        "表格调整模式  int," + _
        "固定宽度  decimal," + _
        "调整比例  decimal," + _
        "表格边框处理方式  VARCHAR(100)," + _
        "表格外边框粗细  VARCHAR(100)," + _
        "表格内边框粗细  VARCHAR(100)," + _
        "表格外边框线型  VARCHAR(100)," + _
        "表格内边框线型  VARCHAR(100)," + _
        "表格外边框颜色  int," + _
        "表格内边框颜色  int," + _
        "表格首行填充颜色  int," + _
        "表格首列填充颜色  int," + _
        "表格内容填充颜色  int," + _
        "表格允许智能对齐 int," + _
        "单元格内字符数超过多少单独对齐 int," + _
        "单元格内字符数超过多少单独对齐数值 int," + _
        "单元格内字符数超过多少单独对齐方式 int," + _
        "单元格内字符数超过多少单独对齐包括首行 int," + _
        "单元格内段落数超过多少单独对齐 int," + _
        "单元格内段落数超过多少单独对齐数值 int," + _
        "单元格内段落数超过多少单独对齐方式 int," + _
        "单元格内段落数超过多少单独对齐包括首行 int," + _
        "表格列的第2行为日期或数字时该列单独对齐 int," + _
        "表格列的第2行为日期或数字时该列单独对齐方式 int," + _
        "表格列的第2行大于长度时该列单独对齐 int," + _
        "表格列的第2行大于长度时该列单独对齐数值 int," + _
        "表格列的第2行大于长度时该列单独对齐方式 int," + _
        "表格超过多少列所有单元居中 int," + _
        "表格超过多少列所有单元居中数值 int," + _
        "表格前插入空行 int," + _
        "表格后插入空行 int," + _
        "表格前删除空行 int," + _
        "表格后删除空行 int," + _
        "表格处理模式_字体  int," + _
        "表格处理模式_段落  int," + _
        "表格字号小于设置时不处理字号  int," + _
        "表格字号小于设置时不处理字号数值 decimal," + _
        "表格跨页数超过设置时不处理段落 int," + _
        "表格跨页数超过设置时不处理段落数值 int," + _
        "处理虚边框表格字体段落和边框  int," + _
        "处理虚边框表格单元格边距和间距  int," + _
        "处理虚边框表格智能对齐  int," + _
        "处理虚边框表格自动调整  int," + _
        "取消虚边框表格文字环绕  int," + _
        "跨页表格标题行重复  int," + _
        "允许跨页断行  int," + _
        "自动调整尺寸适应内容  int," + _
        "自动行高设置  int," + _
        "允许调整单元格边距  int," + _
        "单元格上边距  decimal," + _
        "单元格下边距  decimal," + _
        "单元格左边距  decimal," + _
        "单元格右边距  decimal," + _
        "允许调整单元格间距  int," + _
        "单元格间距  decimal," + _
        "主标题以表结尾时强制居中 int," + _
        "表格主标题支持模糊判断 int," + _
        "主标题以图结尾时强制居中 int," + _
        " 识别表字结尾的段落 int," + _
        " 识别图字结尾的段落 int," + _
        " 查找文本框内的段落 int," + _
        "查找表格内的段落 int," + _
        "边框线型不一致时不做处理  int," + _
        "显示表格前后段落信息  int," + _
        "表格主标题对齐方式  VARCHAR(100)," + _
        "表格副标题2对齐方式  VARCHAR(100)," + _
        "表格副标题1对齐方式  VARCHAR(100)," + _
        "表格单位对齐方式  VARCHAR(100)," + _
        "表格制表对齐方式  VARCHAR(100)," + _
        "Bol_表格主标题处理  int," + _
        "Bol_表格副标题2处理  int," + _
        "Bol_表格副标题1处理  int," + _
        "Bol_表格单位处理  int," + _
        "Bol_表格制表处理  int," + _
        "表格标题智能识别  int," + _
        "表格自动分页同步处理  int," + _
        "Bol_表格自动分页标题包含关键字  int," + _
        "Str_表格自动分页标题关键字内容  VARCHAR(100)," + _
        "Str_表格后一行关联关键字内容  VARCHAR(100)," + _
        "Int_表格自动分页标题最大段落数  int," + _
        "Int_表格自动分页表格内设置行数  int," + _
        "嵌入式图形_所在段落为固定行距时调整为自动行距  int," + _
        "嵌入式图形_图形标题智能识别  int," + _
        "嵌入式图形_图形后插入空行  int," + _
        "嵌入式图形_图形前插入空行 int," + _
        "嵌入式图形_图形后删除空行  int," + _
        "嵌入式图形_图形前删除空行 int," + _
        "嵌入式图形_段落文本对齐方式修正为居中 int," + _
        "嵌入式图形_表格区域 int," + _
        "嵌入式图形_非表格区域 int," + _
        "浮动式图形_处理单个浮动式图形 int," + _
        "浮动式图形_图形版式 VARCHAR(100)," + _
        "浮动式图形_处理文本框内文字 int," + _
        "公式_对齐方式 VARCHAR(100)," + _
        "公式_扩展识别所有段尾带括弧编号的段落 int" + _
")"
        ' Like the drop, the create runs before the transaction begins, so the empty table exists
        ' even if the insert later fails.
        cmdTablesHere.ExecuteNonQuery()
        ' All 96 data columns are listed and filled through unnamed ? placeholders. These are
        ' matched to parameters purely by their order in the Parameters collection, not by the @
        ' names. The Add calls below must therefore stay in the same sequence as this column list.
        ' For example, the fifth Add (表格边框处理方式) fills the fifth listed column. Inserting, removing
        ' or reordering a column means changing the schema, this list and the Add sequence
        ' together.
        cmdTablesHere.CommandText = "INSERT INTO  TandF(" + _
"表格浏览模式," + _
"表格调整模式," + _
"固定宽度," + _
"调整比例," + _
"表格边框处理方式," + _
"表格外边框粗细," + _
"表格内边框粗细," + _
"表格外边框线型," + _
"表格内边框线型," + _
"表格外边框颜色," + _
"表格内边框颜色," + _
"表格首行填充颜色," + _
"表格首列填充颜色," + _
"表格内容填充颜色," + _
"表格允许智能对齐," + _
"单元格内字符数超过多少单独对齐," + _
"单元格内字符数超过多少单独对齐数值," + _
"单元格内字符数超过多少单独对齐方式," + _
"单元格内字符数超过多少单独对齐包括首行," + _
"单元格内段落数超过多少单独对齐," + _
"单元格内段落数超过多少单独对齐数值," + _
"单元格内段落数超过多少单独对齐方式," + _
"单元格内段落数超过多少单独对齐包括首行," + _
"表格列的第2行为日期或数字时该列单独对齐," + _
"表格列的第2行为日期或数字时该列单独对齐方式," + _
"表格列的第2行大于长度时该列单独对齐," + _
"表格列的第2行大于长度时该列单独对齐数值," + _
"表格列的第2行大于长度时该列单独对齐方式," + _
"表格超过多少列所有单元居中," + _
"表格超过多少列所有单元居中数值," + _
"表格前插入空行," + _
"表格后插入空行," + _
"表格前删除空行," + _
"表格后删除空行," + _
"表格处理模式_字体," + _
"表格处理模式_段落," + _
"表格字号小于设置时不处理字号," + _
"表格字号小于设置时不处理字号数值," + _
"表格跨页数超过设置时不处理段落," + _
"表格跨页数超过设置时不处理段落数值," + _
"处理虚边框表格字体段落和边框," + _
"处理虚边框表格单元格边距和间距," + _
"处理虚边框表格智能对齐," + _
"处理虚边框表格自动调整," + _
"取消虚边框表格文字环绕," + _
"跨页表格标题行重复," + _
"允许跨页断行," + _
"自动调整尺寸适应内容," + _
"自动行高设置," + _
"允许调整单元格边距," + _
"单元格上边距," + _
"单元格下边距," + _
"单元格左边距," + _
"单元格右边距," + _
"允许调整单元格间距," + _
"单元格间距," + _
"主标题以表结尾时强制居中," + _
"表格主标题支持模糊判断," + _
"主标题以图结尾时强制居中," + _
" 识别表字结尾的段落," + _
" 识别图字结尾的段落," + _
" 查找文本框内的段落," + _
"查找表格内的段落," + _
"边框线型不一致时不做处理," + _
"显示表格前后段落信息," + _
"表格主标题对齐方式," + _
"表格副标题2对齐方式," + _
"表格副标题1对齐方式," + _
"表格单位对齐方式," + _
"表格制表对齐方式," + _
"Bol_表格主标题处理," + _
"Bol_表格副标题2处理," + _
"Bol_表格副标题1处理," + _
"Bol_表格单位处理," + _
"Bol_表格制表处理," + _
"表格标题智能识别," + _
"表格自动分页同步处理," + _
"Bol_表格自动分页标题包含关键字," + _
"Str_表格自动分页标题关键字内容," + _
"Str_表格后一行关联关键字内容," + _
"Int_表格自动分页标题最大段落数," + _
"Int_表格自动分页表格内设置行数," + _
"嵌入式图形_所在段落为固定行距时调整为自动行距," + _
" 嵌入式图形_图形标题智能识别," + _
"嵌入式图形_图形后插入空行," + _
" 嵌入式图形_图形前插入空行," + _
"嵌入式图形_图形后删除空行," + _
" 嵌入式图形_图形前删除空行," + _
"嵌入式图形_段落文本对齐方式修正为居中," + _
"嵌入式图形_表格区域," + _
"嵌入式图形_非表格区域," + _
"浮动式图形_处理单个浮动式图形," + _
"浮动式图形_图形版式," + _
"浮动式图形_处理文本框内文字," + _
"公式_对齐方式," + _
"公式_扩展识别所有段尾带括弧编号的段落)" + _
"values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' The transaction begins on the same connection the command uses, so the insert executed
        ' below runs inside it and is only made permanent by the Commit at the end.
        Dim tran As Common.DbTransaction = CnSQLite.BeginTransaction()
        ' Each mode or on/off setting is bound as Int32 to match its int column, and its value is
        ' read straight from the C_表格与图形处理 field.
        cmdTablesHere.Parameters.Add("@表格浏览模式", DbType.Int32).Value = C_表格与图形处理.表格浏览模式
        cmdTablesHere.Parameters.Add("@表格调整模式", DbType.Int32).Value = C_表格与图形处理.表格调整模式
        ' Widths, ratios, margins and spacing are bound as Single and stored as SQLite REAL.
        ' Binary rounding can appear when such a value is widened: 0.1 as a Single reads back as
        ' about 0.10000000149 when handled as a Double.
        cmdTablesHere.Parameters.Add("@固定宽度", DbType.Single).Value = C_表格与图形处理.固定宽度
        cmdTablesHere.Parameters.Add("@调整比例", DbType.Single).Value = C_表格与图形处理.调整比例

        ' Border handling, weight and line style are stored as text, which is why their columns
        ' are VARCHAR rather than int.
        cmdTablesHere.Parameters.Add("@表格边框处理方式", DbType.String).Value = C_表格与图形处理.表格边框处理方式
        cmdTablesHere.Parameters.Add("@表格外边框粗细", DbType.String).Value = C_表格与图形处理.表格外边框粗细
        cmdTablesHere.Parameters.Add("@表格内边框粗细", DbType.String).Value = C_表格与图形处理.表格内边框粗细
        cmdTablesHere.Parameters.Add("@表格外边框线型", DbType.String).Value = C_表格与图形处理.表格外边框线型
        cmdTablesHere.Parameters.Add("@表格内边框线型", DbType.String).Value = C_表格与图形处理.表格内边框线型
        ' ToArgb packs alpha, red, green and blue into one signed 32-bit integer. Any fully opaque
        ' colour therefore comes out negative: opaque white gives -1 and opaque black gives
        ' -16777216. Restoring the colour needs Color.FromArgb on the stored integer.
        cmdTablesHere.Parameters.Add("@表格外边框颜色", DbType.Int32).Value = C_表格与图形处理.表格外边框颜色.ToArgb()
        cmdTablesHere.Parameters.Add("@表格内边框颜色", DbType.Int32).Value = C_表格与图形处理.表格内边框颜色.ToArgb()
        cmdTablesHere.Parameters.Add("@表格首行填充颜色", DbType.Int32).Value = C_表格与图形处理.表格首行填充颜色.ToArgb()
        cmdTablesHere.Parameters.Add("@表格首列填充颜色", DbType.Int32).Value = C_表格与图形处理.表格首列填充颜色.ToArgb()
        cmdTablesHere.Parameters.Add("@表格内容填充颜色", DbType.Int32).Value = C_表格与图形处理.表格内容填充颜色.ToArgb()

        ' Each smart-alignment rule below is saved as a group: an on/off flag, its threshold
        ' value, its alignment mode and, where present, whether the first row is included.
        cmdTablesHere.Parameters.Add("@表格允许智能对齐", DbType.Int32).Value = C_表格与图形处理.表格允许智能对齐
        cmdTablesHere.Parameters.Add("@单元格内字符数超过多少单独对齐", DbType.Int32).Value = C_表格与图形处理.单元格内字符数超过多少单独对齐
        cmdTablesHere.Parameters.Add("@单元格内字符数超过多少单独对齐数值", DbType.Int32).Value = C_表格与图形处理.单元格内字符数超过多少单独对齐数值
        cmdTablesHere.Parameters.Add("@单元格内字符数超过多少单独对齐方式", DbType.Int32).Value = C_表格与图形处理.单元格内字符数超过多少单独对齐方式
        cmdTablesHere.Parameters.Add("@单元格内字符数超过多少单独对齐包括首行", DbType.Int32).Value = C_表格与图形处理.单元格内字符数超过多少单独对齐包括首行

        cmdTablesHere.Parameters.Add("@单元格内段落数超过多少单独对齐", DbType.Int32).Value = C_表格与图形处理.单元格内段落数超过多少单独对齐
        cmdTablesHere.Parameters.Add("@单元格内段落数超过多少单独对齐数值", DbType.Int32).Value = C_表格与图形处理.单元格内段落数超过多少单独对齐数值
        cmdTablesHere.Parameters.Add("@单元格内段落数超过多少单独对齐方式", DbType.Int32).Value = C_表格与图形处理.单元格内段落数超过多少单独对齐方式
        ' This parameter name carries an extra 表 and differs from its column name. It still lands
        ' in the right column because only its position matters.
        cmdTablesHere.Parameters.Add("@表单元格内段落数超过多少单独对齐包括首行", DbType.Int32).Value = C_表格与图形处理.单元格内段落数超过多少单独对齐包括首行

        ' These two rules look at each column's second row, one by date or number content and one
        ' by length. The length rule alone carries a threshold value.
        cmdTablesHere.Parameters.Add("@表格列的第2行为日期或数字时该列单独对齐", DbType.Int32).Value = C_表格与图形处理.表格列的第2行为日期或数字时该列单独对齐
        cmdTablesHere.Parameters.Add("@表格列的第2行为日期或数字时该列单独对齐方式", DbType.Int32).Value = C_表格与图形处理.表格列的第2行为日期或数字时该列单独对齐方式
        cmdTablesHere.Parameters.Add("@表格列的第2行大于长度时该列单独对齐", DbType.Int32).Value = C_表格与图形处理.表格列的第2行大于长度时该列单独对齐
        cmdTablesHere.Parameters.Add("@表格列的第2行大于长度时该列单独对齐数值", DbType.Int32).Value = C_表格与图形处理.表格列的第2行大于长度时该列单独对齐数值
        cmdTablesHere.Parameters.Add("@表格列的第2行大于长度时该列单独对齐方式", DbType.Int32).Value = C_表格与图形处理.表格列的第2行大于长度时该列单独对齐方式

        cmdTablesHere.Parameters.Add("@表格超过多少列所有单元居中", DbType.Int32).Value = C_表格与图形处理.表格超过多少列所有单元居中
        cmdTablesHere.Parameters.Add("@表格超过多少列所有单元居中数值", DbType.Int32).Value = C_表格与图形处理.表格超过多少列所有单元居中数值
        ' The four blank-line settings before and after a table are saved as separate flags, so
        ' inserting and deleting can be enabled independently.
        cmdTablesHere.Parameters.Add("@表格前插入空行", DbType.Int32).Value = C_表格与图形处理.表格前插入空行
        cmdTablesHere.Parameters.Add("@表格后插入空行", DbType.Int32).Value = C_表格与图形处理.表格后插入空行
        cmdTablesHere.Parameters.Add("@表格前删除空行", DbType.Int32).Value = C_表格与图形处理.表格前删除空行
        cmdTablesHere.Parameters.Add("@表格后删除空行", DbType.Int32).Value = C_表格与图形处理.表格后删除空行

        ' The font and paragraph modes are saved separately from the two skip rules that follow.
        ' Each skip rule keeps its own enable flag next to its threshold.
        cmdTablesHere.Parameters.Add("@表格处理模式_字体", DbType.Int32).Value = C_表格与图形处理.表格处理模式_字体
        cmdTablesHere.Parameters.Add("@表格处理模式_段落", DbType.Int32).Value = C_表格与图形处理.表格处理模式_段落
        cmdTablesHere.Parameters.Add("@表格字号小于设置时不处理字号", DbType.Int32).Value = C_表格与图形处理.表格字号小于设置时不处理字号
        ' This font-size threshold is the one Single among the skip settings, matching its decimal
        ' column. The page-count threshold below is an Int32.
        cmdTablesHere.Parameters.Add("@表格字号小于设置时不处理字号数值", DbType.Single).Value = C_表格与图形处理.表格字号小于设置时不处理字号数值
        cmdTablesHere.Parameters.Add("@表格跨页数超过设置时不处理段落", DbType.Int32).Value = C_表格与图形处理.表格跨页数超过设置时不处理段落
        cmdTablesHere.Parameters.Add("@表格跨页数超过设置时不处理段落数值", DbType.Int32).Value = C_表格与图形处理.表格跨页数超过设置时不处理段落数值

        ' Settings for borderless tables come as their own group of flags, so each kind of
        ' processing can be switched on or off for them separately.
        cmdTablesHere.Parameters.Add("@处理虚边框表格字体段落和边框", DbType.Int32).Value = C_表格与图形处理.处理虚边框表格字体段落和边框
        cmdTablesHere.Parameters.Add("@处理虚边框表格单元格边距和间距", DbType.Int32).Value = C_表格与图形处理.处理虚边框表格单元格边距和间距
        cmdTablesHere.Parameters.Add("@处理虚边框表格智能对齐", DbType.Int32).Value = C_表格与图形处理.处理虚边框表格智能对齐
        cmdTablesHere.Parameters.Add("@处理虚边框表格自动调整", DbType.Int32).Value = C_表格与图形处理.处理虚边框表格自动调整


        ' These are per-table layout switches, followed by margin and spacing values that each sit
        ' behind their own enable flag.
        cmdTablesHere.Parameters.Add("@取消虚边框表格文字环绕", DbType.Int32).Value = C_表格与图形处理.取消虚边框表格文字环绕
        cmdTablesHere.Parameters.Add("@跨页表格标题行重复", DbType.Int32).Value = C_表格与图形处理.跨页表格标题行重复
        cmdTablesHere.Parameters.Add("@允许跨页断行", DbType.Int32).Value = C_表格与图形处理.允许跨页断行
        cmdTablesHere.Parameters.Add("@自动调整尺寸适应内容", DbType.Int32).Value = C_表格与图形处理.自动调整尺寸适应内容
        cmdTablesHere.Parameters.Add("@自动行高设置", DbType.Int32).Value = C_表格与图形处理.自动行高设置
        cmdTablesHere.Parameters.Add("@允许调整单元格边距", DbType.Int32).Value = C_表格与图形处理.允许调整单元格边距
        ' The four cell margins are bound in the order top, bottom, left, right, mirroring the
        ' column list. Swapping two Add lines here would silently store each margin under the
        ' other's column.
        cmdTablesHere.Parameters.Add("@单元格上边距", DbType.Single).Value = C_表格与图形处理.单元格上边距
        cmdTablesHere.Parameters.Add("@单元格下边距", DbType.Single).Value = C_表格与图形处理.单元格下边距
        cmdTablesHere.Parameters.Add("@单元格左边距", DbType.Single).Value = C_表格与图形处理.单元格左边距
        cmdTablesHere.Parameters.Add("@单元格右边距", DbType.Single).Value = C_表格与图形处理.单元格右边距
        cmdTablesHere.Parameters.Add("@允许调整单元格间距", DbType.Int32).Value = C_表格与图形处理.允许调整单元格间距
        cmdTablesHere.Parameters.Add("@单元格间距", DbType.Single).Value = C_表格与图形处理.单元格间距


        ' These flags control how table and figure titles are recognised and where the tool
        ' searches for them, including inside text boxes and tables.
        cmdTablesHere.Parameters.Add("@主标题以表结尾时强制居中", DbType.Int32).Value = C_表格与图形处理.主标题以表结尾时强制居中
        cmdTablesHere.Parameters.Add("@表格主标题支持模糊判断", DbType.Int32).Value = C_表格与图形处理.表格主标题支持模糊判断
        cmdTablesHere.Parameters.Add("@主标题以图结尾时强制居中", DbType.Int32).Value = C_表格与图形处理.主标题以图结尾时强制居中
        ' The column names carry a leading space in the SQL but these parameter names do not. That
        ' has no effect because binding is by position.
        cmdTablesHere.Parameters.Add("@识别表字结尾的段落", DbType.Int32).Value = C_表格与图形处理.识别表字结尾的段落
        cmdTablesHere.Parameters.Add("@识别图字结尾的段落", DbType.Int32).Value = C_表格与图形处理.识别图字结尾的段落
        cmdTablesHere.Parameters.Add("@查找文本框内的段落", DbType.Int32).Value = C_表格与图形处理.查找文本框内的段落
        cmdTablesHere.Parameters.Add("@查找表格内的段落", DbType.Int32).Value = C_表格与图形处理.查找表格内的段落
        cmdTablesHere.Parameters.Add("@边框线型不一致时不做处理", DbType.Int32).Value = C_表格与图形处理.边框线型不一致时不做处理
        cmdTablesHere.Parameters.Add("@显示表格前后段落信息", DbType.Int32).Value = C_表格与图形处理.显示表格前后段落信息

        ' The five caption alignments are stored as text, while the matching enable flags below
        ' are Int32. Each text value and its flag sit in separate column groups.
        cmdTablesHere.Parameters.Add("@表格主标题对齐方式", DbType.String).Value = C_表格与图形处理.表格主标题对齐方式
        cmdTablesHere.Parameters.Add("@表格副标题2对齐方式", DbType.String).Value = C_表格与图形处理.表格副标题2对齐方式
        cmdTablesHere.Parameters.Add("@表格副标题1对齐方式", DbType.String).Value = C_表格与图形处理.表格副标题1对齐方式
        cmdTablesHere.Parameters.Add("@表格单位对齐方式", DbType.String).Value = C_表格与图形处理.表格单位对齐方式
        cmdTablesHere.Parameters.Add("@表格制表对齐方式", DbType.String).Value = C_表格与图形处理.表格制表对齐方式

        cmdTablesHere.Parameters.Add("@Bol_表格主标题处理", DbType.Int32).Value = C_表格与图形处理.Bol_表格主标题处理
        cmdTablesHere.Parameters.Add("@Bol_表格副标题2处理", DbType.Int32).Value = C_表格与图形处理.Bol_表格副标题2处理
        cmdTablesHere.Parameters.Add("@Bol_表格副标题1处理", DbType.Int32).Value = C_表格与图形处理.Bol_表格副标题1处理
        cmdTablesHere.Parameters.Add("@Bol_表格单位处理", DbType.Int32).Value = C_表格与图形处理.Bol_表格单位处理
        cmdTablesHere.Parameters.Add("@Bol_表格制表处理", DbType.Int32).Value = C_表格与图形处理.Bol_表格制表处理

        ' The automatic page-break settings mix types: flags as Int32, two keyword strings and two
        ' integer limits. Their order must follow the same part of the column list.
        cmdTablesHere.Parameters.Add("@表格标题智能识别", DbType.Int32).Value = C_表格与图形处理.表格标题智能识别
        cmdTablesHere.Parameters.Add("@表格自动分页同步处理", DbType.Int32).Value = C_表格与图形处理.表格自动分页同步处理
        cmdTablesHere.Parameters.Add("@Bol_表格自动分页标题包含关键字", DbType.Int32).Value = C_表格与图形处理.Bol_表格自动分页标题包含关键字
        ' Keyword text longer than 100 characters is still stored in full, because SQLite does not
        ' apply the VARCHAR length.
        cmdTablesHere.Parameters.Add("@Str_表格自动分页标题关键字内容", DbType.String).Value = C_表格与图形处理.Str_表格自动分页标题关键字内容
        cmdTablesHere.Parameters.Add("@Str_表格后一行关联关键字内容", DbType.String).Value = C_表格与图形处理.Str_表格后一行关联关键字内容
        cmdTablesHere.Parameters.Add("@Int_表格自动分页标题最大段落数", DbType.Int32).Value = C_表格与图形处理.Int_表格自动分页标题最大段落数
        cmdTablesHere.Parameters.Add("@Int_表格自动分页表格内设置行数", DbType.Int32).Value = C_表格与图形处理.Int_表格自动分页表格内设置行数


        ' Inline-figure settings follow the same pattern as the table ones: title recognition,
        ' blank-line insertion and deletion, and centring, each as an Int32 flag.
        cmdTablesHere.Parameters.Add("@嵌入式图形_所在段落为固定行距时调整为自动行距", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_所在段落为固定行距时调整为自动行距
        cmdTablesHere.Parameters.Add("@嵌入式图形_图形标题智能识别", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_图形标题智能识别
        cmdTablesHere.Parameters.Add("@嵌入式图形_图形后插入空行", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_图形后插入空行
        cmdTablesHere.Parameters.Add("@嵌入式图形_图形前插入空行", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_图形前插入空行
        cmdTablesHere.Parameters.Add("@嵌入式图形_图形后删除空行", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_图形后删除空行
        cmdTablesHere.Parameters.Add("@嵌入式图形_图形前删除空行", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_图形前删除空行
        cmdTablesHere.Parameters.Add("@嵌入式图形_段落文本对齐方式修正为居中", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_段落文本对齐方式修正为居中

        ' These two flags, for table and non-table areas, are saved side by side.
        cmdTablesHere.Parameters.Add("@嵌入式图形_表格区域", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_表格区域
        cmdTablesHere.Parameters.Add("@嵌入式图形_非表格区域", DbType.Int32).Value = C_表格与图形处理.嵌入式图形_非表格区域
        ' Floating-figure settings store the layout choice as text and the other options as Int32
        ' flags.
        cmdTablesHere.Parameters.Add("@浮动式图形_处理单个浮动式图形", DbType.Int32).Value = C_表格与图形处理.浮动式图形_处理单个浮动式图形
        cmdTablesHere.Parameters.Add("@浮动式图形_图形版式", DbType.String).Value = C_表格与图形处理.浮动式图形_图形版式
        cmdTablesHere.Parameters.Add("@浮动式图形_处理文本框内文字", DbType.Int32).Value = C_表格与图形处理.浮动式图形_处理文本框内文字

        ' The formula alignment is stored as text and the bracket-number recognition as an Int32
        ' flag. These are the last two placeholders in the insert.
        cmdTablesHere.Parameters.Add("@公式_对齐方式", DbType.String).Value = C_表格与图形处理.公式_对齐方式
        cmdTablesHere.Parameters.Add("@公式_扩展识别所有段尾带括弧编号的段落", DbType.Int32).Value = C_表格与图形处理.公式_扩展识别所有段尾带括弧编号的段落

        ' The insert runs once, so the table holds exactly one settings row after a successful
        ' save.
        cmdTablesHere.ExecuteNonQuery()
        ' Commit makes the inserted row permanent in the file.
        tran.Commit()
        End Using
        End Using
    End Sub
#End Region

End Class
