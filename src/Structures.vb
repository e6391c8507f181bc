' Declares the plain data types that carry the formatting settings: one structure per settings
' group (a format preset, the enterprise options, chapter and section recognition,
' ambiguous-numbering conditions, key strings, tables and graphics, page layouts), the
' E_StyleIndex slot numbers those groups point at, small mode enums, member-less classes and a
' parameterless event delegate. The structures only hold values; nothing here fills, checks or
' reads them. Every field starts at its type's default until other code assigns it: False, 0,
' Nothing for strings, fonts and Word objects, Color.Empty for colours, and the first member of an
' enum. Assigning a structure copies it, but its Font and Word fields are references, so the
' copies still share those objects.
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' One paragraph/font format preset: its identity, Word font and paragraph format, the dialog's fonts and colour, and its recognition rules.
''' </summary>
Public Structure Struct_自定义格式
    ''' <summary>
    ''' Every Boolean from here down to Boolean_首个编号分节 defaults to False, so a preset made with a
    ''' bare Dim or New has all of these options off until something sets them.
    ''' </summary>
    Dim Boolean_与样式关联 As Boolean
    Dim Boolean_保留上标 As Boolean
    Dim Boolean_保留下划线 As Boolean
    Dim Boolean_保留下标 As Boolean
    Dim Boolean_保留删除线 As Boolean
    Dim Boolean_保留加粗 As Boolean
    Dim Boolean_保留斜体 As Boolean
    Dim Boolean_修正序号要求分隔符 As Boolean
    Dim Boolean_向上检测1个段落 As Boolean
    Dim Boolean_向下检测1个段落 As Boolean
    Dim Boolean_序号前修正制表位 As Boolean
    Dim Boolean_序号单独处理 As Boolean
    Dim Boolean_序号连续出现时处理格式 As Boolean
    Dim Boolean_忽略处理 As Boolean
    Dim Boolean_是否分节 As Boolean
    Dim Boolean_是否处理 As Boolean
    Dim Boolean_是否显示 As Boolean
    Dim Boolean_模糊处理 As Boolean
    Dim Boolean_段尾有标点时处理格式 As Boolean
    Dim Boolean_段落为选择题类型 As Boolean
    Dim Boolean_段落包含1至2级大纲不处理 As Boolean
    Dim Boolean_段落包含域时处理格式 As Boolean
    Dim Boolean_段落右对齐不处理 As Boolean
    Dim Boolean_段落大于等于设定字号不处理 As Boolean
    Dim Boolean_段落小于等于设定字号不处理 As Boolean
    Dim Boolean_段落居中对齐不处理 As Boolean
    Dim Boolean_段落添加制表位 As Boolean
    Dim Boolean_自动修正序号后空格 As Boolean
    Dim Boolean_英文标题 As Boolean
    Dim Boolean_选择题强制为一列排列 As Boolean
    Dim Boolean_选择题强制为一行排列 As Boolean
    Dim Boolean_选择题按长度自动排列 As Boolean
    Dim Boolean_首个编号分节 As Boolean
    ''' <summary>
    ''' A Color field defaults to Color.Empty, not to black; use IsEmpty to tell an unset colour
    ''' from a chosen one.
    ''' </summary>
    Dim Color_颜色 As System.Drawing.Color
    ''' <summary>
    ''' System.Drawing.Font is a reference type, so copying the structure copies only the reference:
    ''' disposing or replacing the object seen through one copy affects every copy that shares it.
    ''' The same holds for Font_序号中文字体.
    ''' </summary>
    Dim Font_中文字体 As System.Drawing.Font
    Dim Font_序号中文字体 As System.Drawing.Font
    ''' <summary>
    ''' Defaults to 0 when never assigned.
    ''' </summary>
    Dim Len_判断长度 As Integer
    ''' <summary>
    ''' Defaults to Nothing rather than "". In Visual Basic, Name = "" is True for Nothing, but
    ''' Name.Length or any other member call on it throws a NullReferenceException. The same holds
    ''' for every String field in these structures.
    ''' </summary>
    Dim Name As String
    ''' <summary>
    ''' The three Single values default to 0.
    ''' </summary>
    Dim Sng_段落制表位最大值 As Single
    Dim Sng_段落大于等于设定字号值 As Single
    Dim Sng_段落小于等于设定字号值 As Single
    ''' <summary>
    ''' Western fonts are held as font-name strings, while the Chinese fonts above are held as Font
    ''' objects.
    ''' </summary>
    Dim Str_Font_序号西文字体 As String
    Dim Str_Font_西文字体 As String
    Dim Str_序号后空格 As String
    Dim Str_段尾标点 As String
    Dim Str_段落制表位位置 As String
    Dim Str_段落制表位对齐 As String
    Dim Str_特征字符串 As String
    ''' <summary>
    ''' E_StyleIndex has no explicit values, so this field and the four Style_ rule fields below
    ''' default to 0, which is 正文处理. A fresh preset therefore points its own slot and all four rules
    ''' at 正文处理.
    ''' </summary>
    Dim Style_Index As E_StyleIndex
    Dim Style_序号连续出现时处理格式 As E_StyleIndex
    Dim Style_段尾有标点时处理格式 As E_StyleIndex
    Dim Style_段落包含域时处理格式 As E_StyleIndex
    Dim Style_段落超过长度时处理格式 As E_StyleIndex
    ''' <summary>
    ''' Word is the interop alias imported at the top, so this field holds a reference to a Word COM
    ''' object. Every copy of the structure refers to that same object, and a property set through
    ''' any copy changes the one Word font.
    ''' </summary>
    Dim Word_Font As Word.Font
    ''' <summary>
    ''' Same sharing as Word_Font: every copy of the preset refers to the same Word paragraph-format
    ''' object.
    ''' </summary>
    Dim Word_Paragraphs As Word.ParagraphFormat
    Dim Word_序号Font As Word.Font
End Structure

''' <summary>
''' The enterprise options (table Com, XML key 企业化设置).
''' </summary>
Public Structure Struct_企业化设置
    ''' <summary>
    ''' Fields are grouped by prefix (一键处理_, 分隔符处理_, 插入目录_, 清除空格_, 清除设置格式_, 纠错报告_). All Booleans
    ''' start False and all Integers start 0.
    ''' </summary>
    Dim Boolean_是否开启修改格式 As Boolean
    Dim Boolean_是否开启增值功能 As Boolean
    Dim Boolean_是否开启选定区域 As Boolean
    Dim 一键处理_从当前位置开始处理 As Boolean
    Dim 一键处理_修正图文框 As Boolean
    Dim 一键处理_全文处理 As Boolean
    Dim 一键处理_域转文本 As Boolean
    Dim 一键处理_域转文本_wdField类型 As String
    Dim 一键处理_域转文本_表格 As Boolean
    Dim 一键处理_域转文本_非表格 As Boolean
    Dim 一键处理_处理前清除所有大纲级别设置 As Boolean
    Dim 一键处理_嵌入式图形排版 As Boolean
    Dim 一键处理_接受修订 As Boolean
    ''' <summary>
    ''' Held as text, not as E_格式_文首标题设置模式, so the type does not limit it to that enum's member
    ''' names. It starts as Nothing.
    ''' </summary>
    Dim 一键处理_文首标题设置模式 As String
    Dim 一键处理_检查白色文字 As Boolean
    Dim 一键处理_检查隐藏或白色文字 As Boolean
    Dim 一键处理_检查隐藏文字 As Boolean
    Dim 一键处理_段落排版 As Boolean
    Dim 一键处理_浮动式图形排版 As Boolean
    Dim 一键处理_浮动式图形转嵌入式图形 As Boolean
    Dim 一键处理_清除分隔符 As Boolean
    Dim 一键处理_清除并设置正文格式 As Boolean
    Dim 一键处理_清除批注 As Boolean
    Dim 一键处理_清除段首尾空格 As Boolean
    Dim 一键处理_疑似程序代码时不清除段首空格 As Boolean
    ''' <summary>
    ''' Both counts default to 0 when unset.
    ''' </summary>
    Dim 一键处理_空段落保留数量 As Integer
    Dim 一键处理_空段落判断字符 As Integer
    Dim 一键处理_空段落清除 As Boolean
    Dim 一键处理_编号开始前不做处理 As Boolean
    ''' <summary>
    ''' Held as text, not as E_格式_自动排版设置模式, and starts as Nothing.
    ''' </summary>
    Dim 一键处理_自动排版设置模式 As String
    Dim 一键处理_自动编号转文本编号 As Boolean
    Dim 一键处理_自动编号转文本编号_表格 As Boolean
    Dim 一键处理_自动编号转文本编号_非表格 As Boolean
    Dim 一键处理_表格排版 As Boolean
    Dim 一键处理_设置目录 As Boolean
    Dim 一键处理_设置脚注 As Boolean
    Dim 一键处理_设置页眉页脚 As Boolean
    Dim 一键处理_页面设置 As Boolean
    Dim 分隔符处理_不清除断开续前节的分隔符 As Boolean
    Dim 分隔符处理_不清除标题前合理的分隔符 As Boolean
    Dim 分隔符处理_分栏符 As Boolean
    Dim 分隔符处理_分节符 As Boolean
    Dim 分隔符处理_分页符 As Boolean
    Dim 分隔符处理_包括表格内 As Boolean
    Dim 分隔符处理_换行符 As Boolean
    Dim 参数名称 As String
    Dim 插入目录_主目录 As Boolean
    Dim 插入目录_主目录开始于奇数页 As Boolean
    Dim 插入目录_使用目次 As Boolean
    Dim 插入目录_图目录 As Boolean
    ''' <summary>
    ''' The outline-level Integers (图, 表, 主目录) all default to 0.
    ''' </summary>
    Dim 插入目录_图目录的大纲级别 As Integer
    Dim 插入目录_检测摘要或关键字 As Boolean
    Dim 插入目录_目录包含超级链接 As Boolean
    Dim 插入目录_直接在当前位置插入目录 As Boolean
    Dim 插入目录_自定义目录格式 As Boolean
    Dim 插入目录_节位置 As Integer
    Dim 插入目录_表目录 As Boolean
    Dim 插入目录_表目录的大纲级别 As Integer
    Dim 插入目录_进入主目录的大纲级别 As Integer
    Dim 清除空格_包括制表符 As Boolean
    Dim 清除空格_包括段落尾部 As Boolean
    Dim 清除空格_包括表格内 As Boolean
    Dim 清除空格_段首全角数字转化为半角数字 As Boolean
    Dim 清除空格_段首特殊符号统一 As Boolean
    Dim 清除设置格式_字体_上标 As Boolean
    Dim 清除设置格式_字体_下划线 As Boolean
    Dim 清除设置格式_字体_下标 As Boolean
    Dim 清除设置格式_字体_加粗 As Boolean
    Dim 清除设置格式_字体_斜体 As Boolean
    ''' <summary>
    ''' Held as text, not as E_格式_全文格式设置方式, and starts as Nothing.
    ''' </summary>
    Dim 清除设置格式_整体格式设置方式 As String
    Dim 清除设置格式_文档基准格式统一为正文格式 As Boolean
    Dim 清除设置格式_突出显示公式 As Boolean
    Dim 清除设置格式_重置正文样式 As Boolean
    Dim 用户信息 As String
    Dim 用户名称 As String
    Dim 用户标志 As String
    Dim 纠错报告_AABB型叠字 As Boolean
    Dim 纠错报告_AA型叠字 As Boolean
    Dim 纠错报告_ABAB型叠字 As Boolean
    Dim 纠错报告_一般字母编号检查 As Boolean
    Dim 纠错报告_一般数字编号检查 As Boolean
    Dim 纠错报告_中文编号检查 As Boolean
    ''' <summary>
    ''' Seven of the 纠错报告_ Booleans have a String companion with the same name plus 符号值, and 重复标点
    ''' pairs with 重复标点内容. Setting a flag leaves its companion string unchanged, so the string stays
    ''' Nothing until it is filled separately.
    ''' </summary>
    Dim 纠错报告_主要标点符号前后有空格提示 As Boolean
    Dim 纠错报告_主要标点符号前后有空格提示符号值 As String
    Dim 纠错报告_半角符号前不是英文字符提示 As Boolean
    Dim 纠错报告_半角符号前不是英文字符提示符号值 As String
    Dim 纠错报告_图表编号检查 As Boolean
    Dim 纠错报告_字母间半角统一 As Boolean
    Dim 纠错报告_字母间半角统一符号值 As String
    Dim 纠错报告_数字间半角统一 As Boolean
    Dim 纠错报告_数字间半角统一符号值 As String
    Dim 纠错报告_标准字母编号检查 As Boolean
    Dim 纠错报告_标准数字编号检查 As Boolean
    Dim 纠错报告_段落首尾有疑似错误标点提示 As Boolean
    Dim 纠错报告_段落首尾有疑似错误标点提示符号值 As String
    Dim 纠错报告_段落首部全角统一 As Boolean
    Dim 纠错报告_段落首部全角统一符号值 As String
    Dim 纠错报告_汉字前后全角统一 As Boolean
    Dim 纠错报告_汉字前后全角统一符号值 As String
    Dim 纠错报告_符号修正包括表格区域 As Boolean
    Dim 纠错报告_符号修正包括非表格区域 As Boolean
    Dim 纠错报告_重复标点 As Boolean
    Dim 纠错报告_重复标点内容 As String
    Dim 纠错报告_重复段落 As Boolean
    Dim 纠错报告_重复段落包括表格 As Boolean
End Structure

''' <summary>
''' Chapter and section recognition (table Section).
''' </summary>
Public Structure Struct_章与节
    ''' <summary>
    ''' Each separator is held twice: as an Integer here and as a Char in 分隔符1 and 分隔符2. Nothing in
    ''' the structure keeps the two in step. An unset Char is ChrW(0).
    ''' </summary>
    Dim ASC_分隔符1 As Integer
    Dim ASC_分隔符2 As Integer
    Dim 中文_一二三编号检测量词 As Boolean
    Dim 中文_一二三编号需要排除的词组 As String
    Dim 中文_需要排除的全部量词 As String
    Dim 中文编号长度 As Integer
    Dim 分隔符1 As Char
    Dim 分隔符2 As Char
    ''' <summary>
    ''' The base length and its _2j, _3j and _4j variants are separate Integers, each defaulting to
    ''' 0.
    ''' </summary>
    Dim 分隔符间隔长度 As Integer
    Dim 分隔符间隔长度_2j As Integer
    Dim 分隔符间隔长度_3j As Integer
    Dim 分隔符间隔长度_4j As Integer
    Dim 数字_123编号检测量词 As Boolean
    Dim 数字_123编号需要排除的词组 As String
    Dim 数字_1点1编号检测量词 As Boolean
    Dim 数字_1点1编号需要排除的词组 As String
    Dim 标点_序号检查 As String
    Dim 章识别次字 As String
    Dim 章识别首字 As String
    Dim 篇识别次字 As String
    Dim 篇识别首字 As String
    Dim 节识别次字 As String
    Dim 节识别首字 As String
    Dim 该级别前大纲段落强制处理 As Integer
    ''' <summary>
    ''' Defaults to Color.Empty.
    ''' </summary>
    Dim 颜色_特殊标识 As System.Drawing.Color
End Structure

''' <summary>
''' The ambiguous-numbering conditions (table Section).
''' </summary>
Public Structure Struct_歧义编号
    ''' <summary>
    ''' Three groups of five conditions (1 to 5) whose prefixes 中文_一二三, 中文_双圆括号一二三 and 数字_123 match
    ''' E_StyleIndex members of the same names. All fifteen start False.
    ''' </summary>
    Dim 中文_一二三高级别判断条件1 As Boolean
    Dim 中文_一二三高级别判断条件2 As Boolean
    Dim 中文_一二三高级别判断条件3 As Boolean
    Dim 中文_一二三高级别判断条件4 As Boolean
    Dim 中文_一二三高级别判断条件5 As Boolean
    Dim 中文_双圆括号一二三高级别判断条件1 As Boolean
    Dim 中文_双圆括号一二三高级别判断条件2 As Boolean
    Dim 中文_双圆括号一二三高级别判断条件3 As Boolean
    Dim 中文_双圆括号一二三高级别判断条件4 As Boolean
    Dim 中文_双圆括号一二三高级别判断条件5 As Boolean
    Dim 数字_123高级别判断条件1 As Boolean
    Dim 数字_123高级别判断条件2 As Boolean
    Dim 数字_123高级别判断条件3 As Boolean
    Dim 数字_123高级别判断条件4 As Boolean
    Dim 数字_123高级别判断条件5 As Boolean
End Structure

''' <summary>
''' Fixed key strings filled by 初始化_关键字符串.
''' </summary>
Public Structure Struct_关键字符串
    ''' <summary>
    ''' Both strings stay Nothing until 初始化_关键字符串 assigns them.
    ''' </summary>
    Dim Str_全部中文量词 As String
    Dim Str_数字和中文符号 As String
End Structure

''' <summary>
''' Table and graphic handling (table TandF).
''' </summary>
Public Structure Struct_表格与图形处理
    ''' <summary>
    ''' Alignments here come in two forms: the *对齐方式 fields for titles, units and the 制表 line are
    ''' Strings, while the 单独对齐方式 fields are Integers.
    ''' </summary>
    Dim Bol_表格主标题处理 As Boolean
    Dim Bol_表格制表处理 As Boolean
    Dim Bol_表格副标题1处理 As Boolean
    Dim Bol_表格副标题2处理 As Boolean
    Dim Bol_表格单位处理 As Boolean
    Dim Bol_表格自动分页标题包含关键字 As Boolean
    Dim Int_表格自动分页标题最大段落数 As Integer
    Dim Int_表格自动分页表格内设置行数 As Integer
    Dim Str_表格后一行关联关键字内容 As String
    Dim Str_表格自动分页标题关键字内容 As String
    Dim 主标题以图结尾时强制居中 As Boolean
    Dim 主标题以表结尾时强制居中 As Boolean
    Dim 允许调整单元格边距 As Boolean
    Dim 允许调整单元格间距 As Boolean
    Dim 允许跨页断行 As Boolean
    Dim 公式_对齐方式 As String
    Dim 公式_扩展识别所有段尾带括弧编号的段落 As Boolean
    ''' <summary>
    ''' The cell margin, spacing, width and scale Singles all default to 0.
    ''' </summary>
    Dim 单元格上边距 As Single
    Dim 单元格下边距 As Single
    Dim 单元格内字符数超过多少单独对齐 As Boolean
    Dim 单元格内字符数超过多少单独对齐包括首行 As Boolean
    Dim 单元格内字符数超过多少单独对齐数值 As Integer
    Dim 单元格内字符数超过多少单独对齐方式 As Integer
    Dim 单元格内段落数超过多少单独对齐 As Boolean
    Dim 单元格内段落数超过多少单独对齐包括首行 As Boolean
    Dim 单元格内段落数超过多少单独对齐数值 As Integer
    Dim 单元格内段落数超过多少单独对齐方式 As Integer
    Dim 单元格右边距 As Single
    Dim 单元格左边距 As Single
    Dim 单元格间距 As Single
    Dim 取消虚边框表格文字环绕 As Boolean
    Dim 固定宽度 As Single
    Dim 处理虚边框表格单元格边距和间距 As Boolean
    Dim 处理虚边框表格字体段落和边框 As Boolean
    Dim 处理虚边框表格智能对齐 As Boolean
    Dim 处理虚边框表格自动调整 As Boolean
    Dim 嵌入式图形_图形前删除空行 As Boolean
    Dim 嵌入式图形_图形前插入空行 As Boolean
    Dim 嵌入式图形_图形后删除空行 As Boolean
    Dim 嵌入式图形_图形后插入空行 As Boolean
    Dim 嵌入式图形_图形标题智能识别 As Boolean
    Dim 嵌入式图形_所在段落为固定行距时调整为自动行距 As Boolean
    Dim 嵌入式图形_段落文本对齐方式修正为居中 As Boolean
    Dim 嵌入式图形_表格区域 As Boolean
    Dim 嵌入式图形_非表格区域 As Boolean
    Dim 显示表格前后段落信息 As Boolean
    Dim 查找文本框内的段落 As Boolean
    Dim 查找表格内的段落 As Boolean
    Dim 浮动式图形_图形版式 As String
    Dim 浮动式图形_处理单个浮动式图形 As Boolean
    Dim 浮动式图形_处理文本框内文字 As Boolean
    Dim 自动行高设置 As Boolean
    Dim 自动调整尺寸适应内容 As Boolean
    Dim 表格主标题对齐方式 As String
    Dim 表格主标题支持模糊判断 As Boolean
    Dim 表格允许智能对齐 As Boolean
    ''' <summary>
    ''' The three fill colours and both border colours default to Color.Empty.
    ''' </summary>
    Dim 表格内容填充颜色 As System.Drawing.Color
    ''' <summary>
    ''' Border width and line style are each held twice: as text here and as Word enums in the
    ''' Word_表格 fields at the end. Nothing here converts between the two forms.
    ''' </summary>
    Dim 表格内边框粗细 As String
    Dim 表格内边框线型 As String
    Dim 表格内边框颜色 As System.Drawing.Color
    Dim 表格列的第2行为日期或数字时该列单独对齐 As Boolean
    Dim 表格列的第2行为日期或数字时该列单独对齐方式 As Integer
    Dim 表格列的第2行大于长度时该列单独对齐 As Boolean
    Dim 表格列的第2行大于长度时该列单独对齐数值 As Integer
    Dim 表格列的第2行大于长度时该列单独对齐方式 As Integer
    Dim 表格制表对齐方式 As String
    Dim 表格前删除空行 As Boolean
    Dim 表格前插入空行 As Boolean
    Dim 表格副标题1对齐方式 As String
    Dim 表格副标题2对齐方式 As String
    Dim 表格单位对齐方式 As String
    Dim 表格后删除空行 As Boolean
    Dim 表格后插入空行 As Boolean
    Dim 表格处理模式_字体 As Boolean
    Dim 表格处理模式_段落 As Boolean
    Dim 表格外边框粗细 As String
    Dim 表格外边框线型 As String
    Dim 表格外边框颜色 As System.Drawing.Color
    Dim 表格字号小于设置时不处理字号 As Boolean
    Dim 表格字号小于设置时不处理字号数值 As Single
    Dim 表格标题智能识别 As Boolean
    ''' <summary>
    ''' Both mode fields default to 0, the first member, 设置所有跨页表格首行为标题并重复.
    ''' </summary>
    Dim 表格浏览模式 As E_表格浏览或调整模式
    Dim 表格自动分页同步处理 As Boolean
    Dim 表格调整模式 As E_表格浏览或调整模式
    Dim 表格超过多少列所有单元居中 As Boolean
    Dim 表格超过多少列所有单元居中数值 As Integer
    Dim 表格跨页数超过设置时不处理段落 As Boolean
    Dim 表格跨页数超过设置时不处理段落数值 As Integer
    Dim 表格边框处理方式 As String
    Dim 表格首列填充颜色 As System.Drawing.Color
    Dim 表格首行填充颜色 As System.Drawing.Color
    Dim 识别图字结尾的段落 As Boolean
    Dim 识别表字结尾的段落 As Boolean
    Dim 调整比例 As Single
    Dim 跨页表格标题行重复 As Boolean
    Dim 边框线型不一致时不做处理 As Boolean
    ''' <summary>
    ''' These Word enum fields default to 0, whatever the text fields above hold.
    ''' </summary>
    Dim Word_表格外边框粗细 As Word.WdLineWidth
    Dim Word_表格内边框粗细 As Word.WdLineWidth
    Dim Word_表格外边框线型 As Word.WdLineStyle
    Dim Word_表格内边框线型 As Word.WdLineStyle
End Structure

''' <summary>
''' Page layouts for A4/A3 portrait and landscape (table Page).
''' </summary>
Public Structure Struct_页面设置
    ''' <summary>
    ''' Four blocks (A3横向, A3竖向, A4横向, A4竖向) declare the same 16 fields in the same order: four 使用
    ''' flags, column spacing, character and line grid as Integers, then paper size and six margins
    ''' as Singles.
    ''' </summary>
    Dim A3横向_使用分栏间距 As Boolean
    Dim A3横向_使用文档字符网格 As Boolean
    Dim A3横向_使用文档行网格 As Boolean
    Dim A3横向_使用页面设置 As Boolean
    Dim A3横向_分栏间距 As Single
    Dim A3横向_文档字符网格 As Integer
    Dim A3横向_文档行网格 As Integer
    Dim A3横向_纸张宽度 As Single
    Dim A3横向_纸张高度 As Single
    Dim A3横向_装订线边距 As Single
    Dim A3横向_页眉边距 As Single
    Dim A3横向_页脚边距 As Single
    Dim A3横向_页面上边距 As Single
    Dim A3横向_页面下边距 As Single
    Dim A3横向_页面右边距 As Single
    Dim A3横向_页面左边距 As Single
    Dim A3竖向_使用分栏间距 As Boolean
    Dim A3竖向_使用文档字符网格 As Boolean
    Dim A3竖向_使用文档行网格 As Boolean
    Dim A3竖向_使用页面设置 As Boolean
    Dim A3竖向_分栏间距 As Single
    Dim A3竖向_文档字符网格 As Integer
    Dim A3竖向_文档行网格 As Integer
    Dim A3竖向_纸张宽度 As Single
    Dim A3竖向_纸张高度 As Single
    Dim A3竖向_装订线边距 As Single
    Dim A3竖向_页眉边距 As Single
    Dim A3竖向_页脚边距 As Single
    Dim A3竖向_页面上边距 As Single
    Dim A3竖向_页面下边距 As Single
    Dim A3竖向_页面右边距 As Single
    Dim A3竖向_页面左边距 As Single
    Dim A4横向_使用分栏间距 As Boolean
    Dim A4横向_使用文档字符网格 As Boolean
    Dim A4横向_使用文档行网格 As Boolean
    Dim A4横向_使用页面设置 As Boolean
    Dim A4横向_分栏间距 As Single
    Dim A4横向_文档字符网格 As Integer
    Dim A4横向_文档行网格 As Integer
    Dim A4横向_纸张宽度 As Single
    Dim A4横向_纸张高度 As Single
    Dim A4横向_装订线边距 As Single
    Dim A4横向_页眉边距 As Single
    Dim A4横向_页脚边距 As Single
    Dim A4横向_页面上边距 As Single
    Dim A4横向_页面下边距 As Single
    Dim A4横向_页面右边距 As Single
    Dim A4横向_页面左边距 As Single
    Dim A4竖向_使用分栏间距 As Boolean
    Dim A4竖向_使用文档字符网格 As Boolean
    Dim A4竖向_使用文档行网格 As Boolean
    Dim A4竖向_使用页面设置 As Boolean
    Dim A4竖向_分栏间距 As Single
    Dim A4竖向_文档字符网格 As Integer
    Dim A4竖向_文档行网格 As Integer
    Dim A4竖向_纸张宽度 As Single
    Dim A4竖向_纸张高度 As Single
    Dim A4竖向_装订线边距 As Single
    Dim A4竖向_页眉边距 As Single
    Dim A4竖向_页脚边距 As Single
    Dim A4竖向_页面上边距 As Single
    Dim A4竖向_页面下边距 As Single
    Dim A4竖向_页面右边距 As Single
    Dim A4竖向_页面左边距 As Single
End Structure

''' <summary>
''' One member for each format slot of ClsSet, named like the slot, plus the codes 正文处理 / 忽略处理
''' that the Style_ rules store (as Int16) and Public_当前使用的格式.
''' </summary>
Public Enum E_StyleIndex
    正文处理
    中文_段落
    正文处理不加粗
    ''' <summary>
    ''' No member has an explicit value, so each is numbered by position from 0: 正文处理 0, 中文_段落 1,
    ''' 正文处理不加粗 2, this member 3, 中文_第X篇 4, and so on. Stored Int16 codes depend on this order, so
    ''' inserting or moving a member renumbers every member after it. Appending at the end, as with
    ''' 数字_5Ji, leaves existing numbers unchanged.
    ''' </summary>
    Public_当前使用的格式
    中文_第X篇
    中文_第X章
    中文_第X节
    数字_2Ji
    数字_3Ji
    数字_4Ji
    中文_一二三
    中文_单圆括号一二三
    中文_双圆括号一二三
    中文_双方括号一二三
    数字_123
    数字_单圆括号123
    数字_双圆括号123
    数字_双方括号123
    数字_2AJi
    数字_3AJi
    数字_4AJi
    英文_ABC
    英文_单圆括号ABC
    英文_双圆括号ABC
    英文_双方括号ABC
    英文_小写abc
    英文_小写单圆括号abc
    英文_小写双圆括号abc
    英文_小写双方括号abc
    特殊字符_圈123
    特殊字符_罗马123
    中文_前言序言引言
    中文_摘要
    英文_Abstract
    中文_关键字
    英文_KeyWords
    英文_Chapter
    中文_参考文献
    英文_References
    中文_附录
    中文_附件
    英文_Appendix
    中文_注注释
    中文_例示例
    中文_日期
    中文_资料数据
    中文_作者
    中文_无编号中文短段落
    浮动式图形
    嵌入式图形
    中文_公式
    中文_图标题
    英文_Fig
    中文_表标题
    英文_Tab
    表格_首行
    表格_内容
    表格_副标题栏2
    表格_副标题栏1
    表格_单位
    表格_制表栏
    表格_续上表
    中文_页眉
    中文_页脚
    中文_脚注
    中文_尾注
    中文_目录
    英文_Contents
    目录_图表标题
    目录_主目录1级
    目录_主目录2级
    目录_主目录3级
    目录_图表目录1级
    目录_英文1级
    目录_英文2级
    目录_英文3级
    自定义1
    自定义2
    自定义3
    自定义4
    自定义5
    自定义6
    自定义7
    自定义8
    自定义9
    自定义10
    自定义11
    自定义12
    自定义13
    自定义14
    自定义15
    自定义扩展1
    自定义扩展2
    自定义扩展3
    自定义扩展4
    自定义扩展5
    自定义扩展6
    自定义扩展7
    自定义扩展8
    自定义扩展9
    自定义扩展10
    自定义扩展11
    自定义扩展12
    自定义扩展13
    自定义扩展14
    自定义扩展15
    自定义扩展16
    自定义扩展17
    自定义扩展18
    自定义扩展19
    自定义扩展20
    自定义扩展21
    自定义扩展22
    自定义扩展23
    自定义扩展24
    自定义扩展25
    自定义扩展26
    自定义扩展27
    自定义扩展28
    自定义扩展29
    自定义扩展30
    项目符号1
    项目符号2
    项目符号3
    项目符号4
    项目符号5
    项目符号6
    项目符号7
    项目符号8
    项目符号9
    项目符号10
    项目符号11
    项目符号12
    歧义编号低级别1
    歧义编号低级别2
    歧义编号低级别3
    歧义编号低级别4
    歧义编号低级别5
    歧义编号低级别6
    歧义编号低级别7
    歧义编号低级别8
    歧义编号低级别9
    公文_正文文本
    公文_密级
    公文_发文机关
    公文_发文号
    公文_文件标题
    公文_主送单位
    公文_摘要
    公文_目录
    公文_附件目录
    公文_附件标题
    公文_附件
    公文_发文日期
    公文_主题词
    公文_抄送及发文机关
    公文_中文一二三
    公文_中文括号一二三
    公文_数字123
    公文_数字括号123
    公文_表标题
    公文_图标题
    公文_表首行
    公文_表内容
    公文_备注
    忽略处理
    数字_5Ji
End Enum

''' <summary>
''' 设置所有跨页表格首行为标题并重复 is 0 and 根据窗口调整 is 1. Any field of this type starts at the first member.
''' </summary>
Public Enum E_表格浏览或调整模式
    设置所有跨页表格首行为标题并重复
    根据窗口调整
End Enum

''' <summary>
''' Each of these one-member enums names only 0, which is also every field's default. Casting
''' another integer to the type still compiles and runs, giving an unnamed value.
''' </summary>
Public Enum E_格式_自动排版设置模式
    默认模式
End Enum

Public Enum E_格式_文首标题设置模式
    定制首部标题_无
End Enum

Public Enum E_格式_全文格式设置方式
    安全模式_风险低
End Enum

''' <summary>
''' Field types of ClsSet that no code in this library reads or writes beyond the field itself.
''' </summary>
Public Enum E_格式_手动排版设置模式
    未定义
End Enum

''' <summary>
''' Like the enum above, 未定义 is 0 and the default. The same holds for the next two enums.
''' </summary>
Public Enum E_格式_参与排版段落类型
    未定义
End Enum

Public Enum E_格式_样式处理方式
    未定义
End Enum

Public Enum E_公司
    未定义
End Enum

''' <summary>
''' These are classes with no members, not structures, so a variable of any of these types starts as
''' Nothing and assignment shares one instance.
''' </summary>
Public Class Struct_User
End Class

Public Class Struct_Previous
End Class

Public Class Struct_工具
End Class

Public Class Struct_R3
End Class

Public Class Struct_处理过程
End Class

Public Class Struct_编号检查
End Class

Public Class Struct_选择区域
End Class

Public Class Struct_选择编号
End Class

Public Class Struct_页眉页脚
End Class

Public Class Struct_格式板
End Class

''' <summary>
''' Takes no parameters, so an event declared with this delegate type passes no arguments to its
''' handlers.
''' </summary>
Public Delegate Sub Event_参数加载EventHandler()
