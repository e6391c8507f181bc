Imports System.Drawing
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.PowerPoint
Partial Public Class ClsSet
#Region "WdFlySet.ClsSet内部全局参数"
    Public oWORD As Word.Application
    Public W0 As Word.Document
    Public Doc_BatChk As Word.Document

    Public oXL As Excel.Application
    Public xlWB As Excel.Workbook
    Public xlWS As Excel.Worksheet
    Public xlWD As Excel.Worksheet
    Public xlRang As Excel.Range
    Public oPPT As Microsoft.Office.Interop.PowerPoint.Application
    ''''===========================================================
    Public UserPermis As Struct_User
    Public PreviousObj As Struct_Previous
    ''' <summary>
    ''' These counters start at 0, and the Boolean flags below start at False, because none of these
    ''' fields has an initializer and 初始化_所有原始参数 sets none of them.
    ''' </summary>
    Public Cout_PB As Integer
    Public Cout_BAT As Integer
    Public Cout_Par As Integer
    Public Cout_SelectPos As Integer
    Public Word_Ver As Integer
    Public Doc_Text As String
    Public Doc_StrTitle As String
    Public Str_MidText As String
    Public Str_随机字符 As String
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing rather than empty until it is assigned or
    ''' ReDim'd, and reading its Length or an element before that throws.
    ''' </summary>
    Public Str_文件队列() As String
    Public Str_保留页眉内容 As String
    Public Str_保留页脚内容 As String
    Public Bol_RockMod As Boolean
    Public Bol_NetMod As Boolean
    Public Bol_开启选定区域 As Boolean
    Public Bol_开启提示信息滚动 As Boolean
    Public Bol_开启Wrod刷新 As Boolean
    Public Bol_自定义123被修改 As Boolean
    Public Bol_提示或特殊标识颜色 As Boolean
    Public Chk_限于选定区域 As Boolean
    Public Chk_限于向下处理 As Boolean
    Public Chk_嵌入图形 As Boolean
    Public Chk_批量处理 As Boolean
    Public Chk_清除提示颜色 As Boolean
    Public Chk_格式设置 As Boolean
    Public Chk_典型编号已经开始 As Boolean
    Public Chk_表格列表显示信息 As Boolean
    Public Chk_自动编号 As Boolean
    Public Chk_Word2007以上版本 As Boolean
    Public Chk_一键处理 As Boolean
    Public Chk_大纲修复 As Boolean
    Public Chk_所有标题排版 As Boolean
    Public Chk_主要标题排版 As Boolean
    Public Chk_生成纠错报告 As Boolean
    Public Chk_表格内标题排版 As Boolean
    Public Chk_Valid As Boolean
    Public Chk_Run As Boolean
    Public Chk_ExcelPPT As Boolean
    Public Fus_A As Boolean
    Public Fus_B As Boolean
    Public Fus_C As Boolean
    Public Fus_D As Boolean
    '封面  首部 尾部页码
    Public 页眉页脚_封面 As Struct_页眉页脚
    Public 页眉页脚_非特定节前部 As Struct_页眉页脚
    Public 页眉页脚_第1章 As Struct_页眉页脚
    Public 页眉页脚_第2到X章 As Struct_页眉页脚
    Public 页眉页脚_非特定节中部 As Struct_页眉页脚

    Public 页眉页脚_非特定节尾部 As Struct_页眉页脚
    Public 页眉页脚_清空 As Struct_页眉页脚
    Public 页眉页脚_首部节1 As Struct_页眉页脚
    Public 页眉页脚_首部节2 As Struct_页眉页脚
    Public 页眉页脚_首部节3 As Struct_页眉页脚
    Public 页眉页脚_首部节4 As Struct_页眉页脚
    Public 页眉页脚_首部节5 As Struct_页眉页脚
    Public 页眉页脚_尾部节1 As Struct_页眉页脚
    Public 页眉页脚_尾部节2 As Struct_页眉页脚
    Public 页眉页脚_尾部节3 As Struct_页眉页脚
    Public 页眉页脚_尾部节4 As Struct_页眉页脚
    Public 页眉页脚_尾部节5 As Struct_页眉页脚
    Public 页眉页脚_类型 As E_公司
    ''' <summary>
    ''' Each of these fields has the same name as its enum type. With no initializer, each holds the
    ''' enum's zero value until assigned, whether or not the enum defines a member equal to zero.
    ''' </summary>
    Public E_格式_全文格式设置方式 As E_格式_全文格式设置方式
    Public E_格式_手动排版设置模式 As E_格式_手动排版设置模式
    Public E_格式_自动排版设置模式 As E_格式_自动排版设置模式

    Public E_格式_文首标题设置模式 As E_格式_文首标题设置模式
    Public E_格式_参与排版段落类型 As E_格式_参与排版段落类型
    Public E_格式_样式处理方式 As E_格式_样式处理方式
    ''' <summary>
    ''' Only ClsSet itself can raise this event with RaiseEvent. Other objects can only attach
    ''' handlers, and raising it with no handler attached does nothing.
    ''' </summary>
    Public Event Event_参数加载 As Event_参数加载EventHandler

    Public 样式板_格式1 As Struct_格式板
    Public 样式板_格式2 As Struct_格式板
    Public 样式板_格式3 As Struct_格式板
    Public 样式板_格式4 As Struct_格式板
    Public 样式板_格式5 As Struct_格式板
    Public 样式板_格式6 As Struct_格式板
    Public 样式板_格式7 As Struct_格式板
    Public 样式板_格式8 As Struct_格式板
    Public 样式板_格式9 As Struct_格式板
    Public 样式板_表格格式1 As Struct_格式板
    Public 样式板_表格格式2 As Struct_格式板
    Public 样式板_表格格式3 As Struct_格式板
    Public C_工具 As Struct_工具
    Public C_R3 As Struct_R3
    Public C_处理过程 As Struct_处理过程
    Public C_编号检查 As Struct_编号检查
    Public C_选择区域 As Struct_选择区域
    Public E_当前公司 As E_公司
    Public Temp_自动格式刷选择编号 As Struct_选择编号
    ''' <summary>
    ''' The colour defaults are instance field initializers, so every new ClsSet receives this
    ''' palette, and because they are not Const they can be changed at run time. Some values repeat:
    ''' Col_重要颜色 and Col_下标颜色 are both Red, and Col_2级大纲颜色 and Col_表格颜色 are both Green. A mark in
    ''' one of those colours therefore does not by itself show which case produced it.
    ''' </summary>
    Public Col_警告颜色 As Color = Color.Fuchsia
    Public Col_默认颜色 As Color = Color.Black
    Public Col_重要颜色 As Color = Color.Red
    Public Col_未处理颜色 As Color = Color.DarkSlateGray
    Public Col_忽略颜色 As Color = Color.DarkGray
    '============================================================================================
    '       显示提示颜色
    '============================================================================================

    Public Col_上标颜色 As Color = Color.Lime
    Public Col_下标颜色 As Color = Color.Red
    Public Col_斜体颜色 As Color = Color.Yellow
    Public Col_加粗颜色 As Color = Color.Teal
    Public Col_下划线颜色 As Color = Color.Olive
    Public Col_居中颜色 As Color = Color.Purple
    Public Col_右对齐颜色 As Color = Color.Gray
    '================================================颜色设置
    Public Col_1级大纲颜色 As Color = Color.DarkRed
    Public Col_2级大纲颜色 As Color = Color.Green
    Public Col_3级大纲颜色 As Color = Color.Blue
    Public Col_公式颜色 As Color = Color.Turquoise
    Public Col_域颜色 As Color = Color.LightGray
    Public Col_图形颜色 As Color = Color.DarkBlue
    Public Col_表格颜色 As Color = Color.Green
    '==========================================================第一类收费项目背景颜色设置
    Public Col_第一类收费项目背景 As Color = Color.FromArgb(255, 48, 199, 108)
    '==========================================================第一类收费项目字体颜色设置
    Public Col_第一类收费项目字体 As Color = Color.White
    '==========================================================第二类收费项目背景颜色设置
    Public Col_第二类收费项目背景 As Color = Color.Thistle

#End Region
#Region "WdFlySet.ClsSet常量"
    Public Const StrConst_软件网址 As String = "http://www.software-site.example/"
    Public Const StrConst_锁定段落 As String = "^&时锁定段落"
    ''' <summary>
    ''' A VB array bound of 120 gives 121 elements, indices 0 through 120, each starting at 0.
    ''' </summary>
    Private Style_字段索引(120) As Integer
#End Region

#Region "初始化原始参数"
    ''' <summary>
    ''' Turns both floating-graphic options to False. The layout mode is held as text, set to the
    ''' literal 不处理 rather than an enum member, so any comparison against it depends on an exact
    ''' string match.
    ''' </summary>
    Private Sub 初始化_图形参数()
        Me.C_表格与图形处理.浮动式图形_处理文本框内文字 = False
        Me.C_表格与图形处理.浮动式图形_处理单个浮动式图形 = False
        Me.C_表格与图形处理.浮动式图形_图形版式 = "不处理"
    End Sub
   
    ''' <summary>
    ''' Builds each of the first six bullet feature strings as a single character from a fixed code
    ''' point with ChrW. Each assignment overwrites the earlier value, so calling this again
    ''' discards any edits made to those six slots.
    ''' </summary>
    Private Sub 初始化_项目符号()
        项目符号1.Str_特征字符串 = ChrW(&HF06C)
        项目符号2.Str_特征字符串 = ChrW(&HF06E)
        项目符号3.Str_特征字符串 = ChrW(&HF075)
        项目符号4.Str_特征字符串 = ChrW(&HF0FC)
        项目符号5.Str_特征字符串 = ChrW(&HF0D8)
        项目符号6.Str_特征字符串 = ChrW(&HF0B2)
    End Sub

    ''' <summary>
    ''' Marks a fixed list of heading, numbering, front-matter, caption and reference formats as
    ''' shown on the settings screen. It only sets the flag to True and never clears it. A format
    ''' left out of this list keeps its previous flag, so it stays hidden if it was hidden before.
    ''' </summary>
    Private Sub 初始化_格式设置界面()
        Me.中文_第X篇.Boolean_是否显示 = True
        Me.中文_第X章.Boolean_是否显示 = True
        Me.中文_第X节.Boolean_是否显示 = True
        Me.中文_公式.Boolean_是否显示 = True
        Me.数字_2Ji.Boolean_是否显示 = True
        Me.数字_3Ji.Boolean_是否显示 = True
        Me.数字_4Ji.Boolean_是否显示 = True

        Me.正文处理.Boolean_是否显示 = True
        Me.数字_2AJi.Boolean_是否显示 = True
        Me.数字_3AJi.Boolean_是否显示 = True
        Me.数字_4AJi.Boolean_是否显示 = True
        Me.数字_123.Boolean_是否显示 = True
        Me.数字_双圆括号123.Boolean_是否显示 = True
        Me.数字_单圆括号123.Boolean_是否显示 = True
        Me.数字_双方括号123.Boolean_是否显示 = True
        Me.英文_ABC.Boolean_是否显示 = True
        Me.英文_单圆括号ABC.Boolean_是否显示 = True
        Me.英文_双方括号ABC.Boolean_是否显示 = True
        Me.英文_双圆括号ABC.Boolean_是否显示 = True
        Me.中文_一二三.Boolean_是否显示 = True
        Me.中文_双圆括号一二三.Boolean_是否显示 = True
        Me.中文_单圆括号一二三.Boolean_是否显示 = True
        Me.中文_双方括号一二三.Boolean_是否显示 = True
        Me.特殊字符_圈123.Boolean_是否显示 = True
        Me.特殊字符_罗马123.Boolean_是否显示 = True
        Me.中文_注注释.Boolean_是否显示 = True
        Me.中文_例示例.Boolean_是否显示 = True

        Me.中文_前言序言引言.Boolean_是否显示 = True
        Me.中文_目录.Boolean_是否显示 = True
        Me.中文_附件.Boolean_是否显示 = True
        Me.中文_无编号中文短段落.Boolean_是否显示 = True
        Me.中文_段落.Boolean_是否显示 = True
        Me.中文_摘要.Boolean_是否显示 = True
        Me.英文_Abstract.Boolean_是否显示 = True
        Me.英文_KeyWords.Boolean_是否显示 = True
        Me.中文_关键字.Boolean_是否显示 = True

        Me.中文_表标题.Boolean_是否显示 = True
        Me.中文_图标题.Boolean_是否显示 = True
        Me.英文_Tab.Boolean_是否显示 = True
        Me.英文_Fig.Boolean_是否显示 = True
        Me.中文_参考文献.Boolean_是否显示 = True
        Me.中文_作者.Boolean_是否显示 = True
        Me.中文_资料数据.Boolean_是否显示 = True
    End Sub

#End Region


    ''' <summary>
    ''' Fills KeyWords with the built-in measure-word list that DB3读取参数_章与节 compares against, and
    ''' with the digits and Chinese numerals a number can start with, which the dialog refuses as the
    ''' first character of a custom feature string.
    ''' </summary>
    Private Sub 初始化_关键字符串()
        KeyWords.Str_全部中文量词 = "旦项事道庄门拉车房文群管首支曲石对世平厚度年月日口号串册丘乘下丈丝两举具美包厘刀分列则剂副些匝队陌陔部出个介令份伙件任倍儋卖亩记双发叠节茎莛荮落蓬蔸巡过进通造遍遭尊头套弓引张弯开床座庹帖帧席常幅幢句台只吊合名吨和味响骑间阕宗客家彪层尾届声扎打扣把抛批抔抱拨担抬拃挂挑挺捆掬排捧掐搭提握摊摞撇撮汪泓泡注浔派湾溜滩滴级纸线组绞统绺综缕缗场块坛垛堵堆堂塔墩回团围圈孔贴点煎熟轮转载辆料卷截户所扇炉炷觉斤笔本朵杆束条杯枚枝柄栋架根桄梃样株桩梭桶棵榀槽犋爿片版歇手拳段沓班替股肩脬腔步武瓣秒秩钟钱铢锊铺锤锭锱章盆盏盘眉眼码砣碗磴票罗畈番窝联缶耦粒索累緉般艘竿筥筒筹篇箱簇角重身躯酲起趟面领顶颗顷袭袋"
        KeyWords.Str_数字和中文符号 = "0123456789０１２３４５６７８９〇零一二三四五六七八九十"
    End Sub
    ''' <summary>
    ''' Runs the four default-filling steps in a fixed order inside one Try block, and an exception
    ''' in any step skips the steps after it. For example, if 初始化_项目符号 throws, 初始化_格式设置界面 and
    ''' 初始化_关键字符串 never run, so no display flag is set and KeyWords stays empty, while the graphic
    ''' settings from the first step stay applied. The error is only shown, not rethrown, so callers
    ''' cannot tell that initialisation was partial.
    ''' </summary>
    Public Sub 初始化_所有原始参数()
        Try
            Call 初始化_图形参数()
            Call 初始化_项目符号()
            Call 初始化_格式设置界面()
            Call 初始化_关键字符串()
        Catch ex As Exception
            ' SystemModal keeps the box above other windows until it is dismissed. It shows the
            ' exception text first, then a line feed and the fixed failure notice.
            MsgBox(ex.Message & vbLf & "初始原始参数失败！", MsgBoxStyle.SystemModal)
        End Try
    End Sub
End Class
