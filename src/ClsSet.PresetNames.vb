' Holds the named paragraph-format slots of ClsSet as whole Struct_自定义格式 values and gives each one
' its identity before stored settings are read. XML所有字体段落格式加载 calls 段落样式加载前_统一读取样式名称 first, then
' hands each slot to 提取结构 with its Style_Index and Name already set. Style_Index is also the key
' by which 单一结构通过Public_当前使用的格式同步 picks the slot to overwrite from Public_当前使用的格式. A new slot is
' loaded or synced only when it has its own line in the loader and its own Case in the sync.
Imports Word = Microsoft.Office.Interop.Word
Imports System.Drawing
Imports Microsoft.VisualBasic
Partial Public Class ClsSet

#Region "宏自建_所有样式名变常量初始化  段落缩进编号编号位置  "






    ''' <summary>
    ''' Declares the add-in's paragraph-format slots as public Struct_自定义格式 fields and fills in each
    ''' slot's identity in one private method. The fields fall into families: headings and numbered
    ''' levels, bracketed numeral and letter lists, front and back matter, figures and tables,
    ''' notes, contents levels, numbered custom and extension slots, bullets, low-level numbering,
    ''' and the 公文_ family. 段落样式加载前_统一读取样式名称 first sets every Style_Index from an E_StyleIndex
    ''' member, then sets each Name to the text of the field's own identifier. The first slot,
    ''' Public_当前使用的格式, gets an index there but no Name.
    ''' </summary>
    Public Public_当前使用的格式 As Struct_自定义格式






    ''' <summary>
    ''' The lowercase letter family, with the same four bracket variants as the uppercase family
    ''' above.
    ''' </summary>
    Public 英文_小写abc As Struct_自定义格式
    ''' <summary>
    ''' XML所有字体段落格式加载 has no line for this slot or the other three lowercase slots. A reload by that
    ''' method therefore leaves their values alone, apart from the Style_Index and Name its first
    ''' call rewrites.
    ''' </summary>
    Public 英文_小写单圆括号abc As Struct_自定义格式
    ''' <summary>
    ''' 单一结构通过Public_当前使用的格式同步 has no Case for any lowercase slot. If Public_当前使用的格式 carries this
    ''' slot's Style_Index, that sync writes nothing unless an earlier slot shares the value.
    ''' </summary>
    Public 英文_小写双圆括号abc As Struct_自定义格式
    ''' <summary>
    ''' Like the other slots, its identity comes only from 段落样式加载前_统一读取样式名称. That method sets
    ''' Style_Index to E_StyleIndex.英文_小写双方括号abc and Name to the literal "英文_小写双方括号abc", so renaming
    ''' the field also means changing both of those lines.
    ''' </summary>
    Public 英文_小写双方括号abc As Struct_自定义格式



#End Region

    ''' <summary>
    ''' Sets each slot's identity in two passes. The first sets Style_Index from E_StyleIndex,
    ''' from the member with the field's own name. The second sets Name to the field's
    ''' identifier as a string literal. Each line writes one constant to one member, so reordering
    ''' lines within or between passes gives the same result, and running the method again rewrites
    ''' identical values. It is Private, so only code inside ClsSet can call it.
    ''' </summary>
    Private Sub 段落样式加载前_统一读取样式名称()
        数字_5Ji.Style_Index = E_StyleIndex.数字_5Ji
        中文_段落.Style_Index = E_StyleIndex.中文_段落

        正文处理.Style_Index = E_StyleIndex.正文处理
        正文处理不加粗.Style_Index = E_StyleIndex.正文处理不加粗
        ' Public_当前使用的格式 gets its index here but has no line in the Name pass below, so this
        ' method never sets its Name.
        Public_当前使用的格式.Style_Index = E_StyleIndex.Public_当前使用的格式
        中文_第X篇.Style_Index = E_StyleIndex.中文_第X篇
        中文_第X章.Style_Index = E_StyleIndex.中文_第X章
        中文_第X节.Style_Index = E_StyleIndex.中文_第X节

        数字_2Ji.Style_Index = E_StyleIndex.数字_2Ji
        数字_3Ji.Style_Index = E_StyleIndex.数字_3Ji
        数字_4Ji.Style_Index = E_StyleIndex.数字_4Ji
        中文_一二三.Style_Index = E_StyleIndex.中文_一二三
        中文_单圆括号一二三.Style_Index = E_StyleIndex.中文_单圆括号一二三
        中文_双圆括号一二三.Style_Index = E_StyleIndex.中文_双圆括号一二三
        中文_双方括号一二三.Style_Index = E_StyleIndex.中文_双方括号一二三

        数字_123.Style_Index = E_StyleIndex.数字_123
        数字_单圆括号123.Style_Index = E_StyleIndex.数字_单圆括号123
        数字_双圆括号123.Style_Index = E_StyleIndex.数字_双圆括号123
        数字_双方括号123.Style_Index = E_StyleIndex.数字_双方括号123
        数字_2AJi.Style_Index = E_StyleIndex.数字_2AJi
        数字_3AJi.Style_Index = E_StyleIndex.数字_3AJi
        数字_4AJi.Style_Index = E_StyleIndex.数字_4AJi
        英文_ABC.Style_Index = E_StyleIndex.英文_ABC
        英文_单圆括号ABC.Style_Index = E_StyleIndex.英文_单圆括号ABC
        英文_双圆括号ABC.Style_Index = E_StyleIndex.英文_双圆括号ABC
        英文_双方括号ABC.Style_Index = E_StyleIndex.英文_双方括号ABC

        英文_小写abc.Style_Index = E_StyleIndex.英文_小写abc
        英文_小写单圆括号abc.Style_Index = E_StyleIndex.英文_小写单圆括号abc
        英文_小写双圆括号abc.Style_Index = E_StyleIndex.英文_小写双圆括号abc
        英文_小写双方括号abc.Style_Index = E_StyleIndex.英文_小写双方括号abc

        特殊字符_圈123.Style_Index = E_StyleIndex.特殊字符_圈123
        特殊字符_罗马123.Style_Index = E_StyleIndex.特殊字符_罗马123

        中文_前言序言引言.Style_Index = E_StyleIndex.中文_前言序言引言

        中文_摘要.Style_Index = E_StyleIndex.中文_摘要
        英文_Abstract.Style_Index = E_StyleIndex.英文_Abstract
        中文_关键字.Style_Index = E_StyleIndex.中文_关键字
        英文_KeyWords.Style_Index = E_StyleIndex.英文_KeyWords

        英文_Chapter.Style_Index = E_StyleIndex.英文_Chapter

        中文_参考文献.Style_Index = E_StyleIndex.中文_参考文献
        英文_References.Style_Index = E_StyleIndex.英文_References

        中文_附录.Style_Index = E_StyleIndex.中文_附录
        中文_附件.Style_Index = E_StyleIndex.中文_附件
        英文_Appendix.Style_Index = E_StyleIndex.英文_Appendix

        中文_注注释.Style_Index = E_StyleIndex.中文_注注释
        中文_例示例.Style_Index = E_StyleIndex.中文_例示例

        中文_日期.Style_Index = E_StyleIndex.中文_日期
        中文_资料数据.Style_Index = E_StyleIndex.中文_资料数据
        中文_作者.Style_Index = E_StyleIndex.中文_作者

        中文_无编号中文短段落.Style_Index = E_StyleIndex.中文_无编号中文短段落

        浮动式图形.Style_Index = E_StyleIndex.浮动式图形
        嵌入式图形.Style_Index = E_StyleIndex.嵌入式图形
        中文_公式.Style_Index = E_StyleIndex.中文_公式
        中文_图标题.Style_Index = E_StyleIndex.中文_图标题
        英文_Fig.Style_Index = E_StyleIndex.英文_Fig
        中文_表标题.Style_Index = E_StyleIndex.中文_表标题
        英文_Tab.Style_Index = E_StyleIndex.英文_Tab

        表格_首行.Style_Index = E_StyleIndex.表格_首行
        表格_内容.Style_Index = E_StyleIndex.表格_内容
        表格_副标题栏2.Style_Index = E_StyleIndex.表格_副标题栏2
        表格_副标题栏1.Style_Index = E_StyleIndex.表格_副标题栏1
        表格_单位.Style_Index = E_StyleIndex.表格_单位
        表格_制表栏.Style_Index = E_StyleIndex.表格_制表栏
        表格_续上表.Style_Index = E_StyleIndex.表格_续上表

        中文_页眉.Style_Index = E_StyleIndex.中文_页眉
        中文_页脚.Style_Index = E_StyleIndex.中文_页脚

        中文_脚注.Style_Index = E_StyleIndex.中文_脚注
        中文_尾注.Style_Index = E_StyleIndex.中文_尾注

        中文_目录.Style_Index = E_StyleIndex.中文_目录
        英文_Contents.Style_Index = E_StyleIndex.英文_Contents
        目录_图表标题.Style_Index = E_StyleIndex.目录_图表标题

        目录_主目录1级.Style_Index = E_StyleIndex.目录_主目录1级
        目录_主目录2级.Style_Index = E_StyleIndex.目录_主目录2级
        目录_主目录3级.Style_Index = E_StyleIndex.目录_主目录3级
        目录_图表目录1级.Style_Index = E_StyleIndex.目录_图表目录1级
        目录_英文1级.Style_Index = E_StyleIndex.目录_英文1级
        目录_英文2级.Style_Index = E_StyleIndex.目录_英文2级
        目录_英文3级.Style_Index = E_StyleIndex.目录_英文3级


        自定义1.Style_Index = E_StyleIndex.自定义1
        自定义2.Style_Index = E_StyleIndex.自定义2
        自定义3.Style_Index = E_StyleIndex.自定义3
        自定义4.Style_Index = E_StyleIndex.自定义4
        自定义5.Style_Index = E_StyleIndex.自定义5
        自定义6.Style_Index = E_StyleIndex.自定义6
        自定义7.Style_Index = E_StyleIndex.自定义7
        自定义8.Style_Index = E_StyleIndex.自定义8
        自定义9.Style_Index = E_StyleIndex.自定义9
        自定义10.Style_Index = E_StyleIndex.自定义10
        自定义11.Style_Index = E_StyleIndex.自定义11
        自定义12.Style_Index = E_StyleIndex.自定义12
        自定义13.Style_Index = E_StyleIndex.自定义13
        自定义14.Style_Index = E_StyleIndex.自定义14
        自定义15.Style_Index = E_StyleIndex.自定义15

        自定义扩展1.Style_Index = E_StyleIndex.自定义扩展1
        自定义扩展2.Style_Index = E_StyleIndex.自定义扩展2
        自定义扩展3.Style_Index = E_StyleIndex.自定义扩展3
        自定义扩展4.Style_Index = E_StyleIndex.自定义扩展4
        自定义扩展5.Style_Index = E_StyleIndex.自定义扩展5
        自定义扩展6.Style_Index = E_StyleIndex.自定义扩展6
        自定义扩展7.Style_Index = E_StyleIndex.自定义扩展7
        自定义扩展8.Style_Index = E_StyleIndex.自定义扩展8
        自定义扩展9.Style_Index = E_StyleIndex.自定义扩展9
        自定义扩展10.Style_Index = E_StyleIndex.自定义扩展10
        自定义扩展11.Style_Index = E_StyleIndex.自定义扩展11
        自定义扩展12.Style_Index = E_StyleIndex.自定义扩展12
        自定义扩展13.Style_Index = E_StyleIndex.自定义扩展13
        自定义扩展14.Style_Index = E_StyleIndex.自定义扩展14
        自定义扩展15.Style_Index = E_StyleIndex.自定义扩展15
        自定义扩展16.Style_Index = E_StyleIndex.自定义扩展16
        自定义扩展17.Style_Index = E_StyleIndex.自定义扩展17
        自定义扩展18.Style_Index = E_StyleIndex.自定义扩展18
        自定义扩展19.Style_Index = E_StyleIndex.自定义扩展19
        自定义扩展20.Style_Index = E_StyleIndex.自定义扩展20
        自定义扩展21.Style_Index = E_StyleIndex.自定义扩展21
        自定义扩展22.Style_Index = E_StyleIndex.自定义扩展22
        自定义扩展23.Style_Index = E_StyleIndex.自定义扩展23
        自定义扩展24.Style_Index = E_StyleIndex.自定义扩展24
        自定义扩展25.Style_Index = E_StyleIndex.自定义扩展25
        自定义扩展26.Style_Index = E_StyleIndex.自定义扩展26
        自定义扩展27.Style_Index = E_StyleIndex.自定义扩展27
        自定义扩展28.Style_Index = E_StyleIndex.自定义扩展28
        自定义扩展29.Style_Index = E_StyleIndex.自定义扩展29
        自定义扩展30.Style_Index = E_StyleIndex.自定义扩展30

        项目符号1.Style_Index = E_StyleIndex.项目符号1
        项目符号2.Style_Index = E_StyleIndex.项目符号2
        项目符号3.Style_Index = E_StyleIndex.项目符号3
        项目符号4.Style_Index = E_StyleIndex.项目符号4
        项目符号5.Style_Index = E_StyleIndex.项目符号5
        项目符号6.Style_Index = E_StyleIndex.项目符号6
        项目符号7.Style_Index = E_StyleIndex.项目符号7
        项目符号8.Style_Index = E_StyleIndex.项目符号8
        项目符号9.Style_Index = E_StyleIndex.项目符号9
        项目符号10.Style_Index = E_StyleIndex.项目符号10
        项目符号11.Style_Index = E_StyleIndex.项目符号11
        项目符号12.Style_Index = E_StyleIndex.项目符号12
        歧义编号低级别1.Style_Index = E_StyleIndex.歧义编号低级别1
        歧义编号低级别2.Style_Index = E_StyleIndex.歧义编号低级别2
        歧义编号低级别3.Style_Index = E_StyleIndex.歧义编号低级别3
        歧义编号低级别4.Style_Index = E_StyleIndex.歧义编号低级别4
        歧义编号低级别5.Style_Index = E_StyleIndex.歧义编号低级别5
        歧义编号低级别6.Style_Index = E_StyleIndex.歧义编号低级别6
        歧义编号低级别7.Style_Index = E_StyleIndex.歧义编号低级别7
        歧义编号低级别8.Style_Index = E_StyleIndex.歧义编号低级别8
        歧义编号低级别9.Style_Index = E_StyleIndex.歧义编号低级别9


        公文_正文文本.Style_Index = E_StyleIndex.公文_正文文本
        公文_密级.Style_Index = E_StyleIndex.公文_密级
        公文_发文机关.Style_Index = E_StyleIndex.公文_发文机关
        公文_发文号.Style_Index = E_StyleIndex.公文_发文号
        公文_文件标题.Style_Index = E_StyleIndex.公文_文件标题
        公文_主送单位.Style_Index = E_StyleIndex.公文_主送单位

        公文_摘要.Style_Index = E_StyleIndex.公文_摘要

        公文_目录.Style_Index = E_StyleIndex.公文_目录
        公文_附件目录.Style_Index = E_StyleIndex.公文_附件目录
        公文_附件标题.Style_Index = E_StyleIndex.公文_附件标题
        公文_附件.Style_Index = E_StyleIndex.公文_附件

        公文_发文日期.Style_Index = E_StyleIndex.公文_发文日期
        公文_主题词.Style_Index = E_StyleIndex.公文_主题词
        公文_抄送及发文机关.Style_Index = E_StyleIndex.公文_抄送及发文机关

        公文_中文一二三.Style_Index = E_StyleIndex.公文_中文一二三
        公文_中文括号一二三.Style_Index = E_StyleIndex.公文_中文括号一二三
        公文_数字123.Style_Index = E_StyleIndex.公文_数字123
        公文_数字括号123.Style_Index = E_StyleIndex.公文_数字括号123

        公文_表标题.Style_Index = E_StyleIndex.公文_表标题
        公文_图标题.Style_Index = E_StyleIndex.公文_图标题

        公文_表首行.Style_Index = E_StyleIndex.公文_表首行
        公文_表内容.Style_Index = E_StyleIndex.公文_表内容


        公文_备注.Style_Index = E_StyleIndex.公文_备注


        数字_5Ji.Name = "数字_5Ji"

        中文_段落.Name = "中文_段落"

        正文处理.Name = "正文处理"
        正文处理不加粗.Name = "正文处理不加粗"
        中文_第X篇.Name = "中文_第X篇"
        中文_第X章.Name = "中文_第X章"
        中文_第X节.Name = "中文_第X节"
        数字_2Ji.Name = "数字_2Ji"
        数字_3Ji.Name = "数字_3Ji"
        数字_4Ji.Name = "数字_4Ji"
        数字_2AJi.Name = "数字_2AJi"
        数字_3AJi.Name = "数字_3AJi"
        数字_4AJi.Name = "数字_4AJi"
        中文_一二三.Name = "中文_一二三"
        中文_单圆括号一二三.Name = "中文_单圆括号一二三"
        中文_双圆括号一二三.Name = "中文_双圆括号一二三"
        中文_双方括号一二三.Name = "中文_双方括号一二三"
        数字_123.Name = "数字_123"
        数字_单圆括号123.Name = "数字_单圆括号123"
        数字_双圆括号123.Name = "数字_双圆括号123"
        数字_双方括号123.Name = "数字_双方括号123"

        英文_ABC.Name = "英文_ABC"
        英文_单圆括号ABC.Name = "英文_单圆括号ABC"
        英文_双圆括号ABC.Name = "英文_双圆括号ABC"
        英文_双方括号ABC.Name = "英文_双方括号ABC"

        英文_小写abc.Name = "英文_小写abc"
        英文_小写单圆括号abc.Name = "英文_小写单圆括号abc"
        英文_小写双圆括号abc.Name = "英文_小写双圆括号abc"
        英文_小写双方括号abc.Name = "英文_小写双方括号abc"


        特殊字符_圈123.Name = "特殊字符_圈123"
        特殊字符_罗马123.Name = "特殊字符_罗马123"

        中文_关键字.Name = "中文_关键字"
        英文_KeyWords.Name = "英文_KeyWords"

        中文_前言序言引言.Name = "中文_前言序言引言"

        英文_Chapter.Name = "英文_Chapter"

        英文_References.Name = "英文_References"
        英文_Appendix.Name = "英文_Appendix"

        中文_附录.Name = "中文_附录"
        中文_附件.Name = "中文_附件"

        中文_注注释.Name = "中文_注注释"
        中文_例示例.Name = "中文_例示例"

        中文_日期.Name = "中文_日期"
        中文_摘要.Name = "中文_摘要"
        英文_Abstract.Name = "英文_Abstract"
        中文_目录.Name = "中文_目录"
        目录_图表标题.Name = "目录_图表标题"
        英文_Contents.Name = "英文_Contents"
        目录_主目录1级.Name = "目录_主目录1级"
        目录_主目录2级.Name = "目录_主目录2级"
        目录_主目录3级.Name = "目录_主目录3级"
        目录_图表目录1级.Name = "目录_图表目录1级"
        目录_英文1级.Name = "目录_英文1级"
        目录_英文2级.Name = "目录_英文2级"
        目录_英文3级.Name = "目录_英文3级"

        中文_图标题.Name = "中文_图标题"

        中文_表标题.Name = "中文_表标题"
        英文_Tab.Name = "英文_Tab"

        英文_Fig.Name = "英文_Fig"
        浮动式图形.Name = "浮动式图形"
        嵌入式图形.Name = "嵌入式图形"

        表格_首行.Name = "表格_首行"
        表格_内容.Name = "表格_内容"
        表格_副标题栏2.Name = "表格_副标题栏2"
        表格_副标题栏1.Name = "表格_副标题栏1"
        表格_单位.Name = "表格_单位"
        表格_制表栏.Name = "表格_制表栏"
        表格_续上表.Name = "表格_续上表"

        中文_公式.Name = "中文_公式"
        中文_无编号中文短段落.Name = "中文_无编号中文短段落"

        中文_参考文献.Name = "中文_参考文献"
        中文_作者.Name = "中文_作者"
        中文_资料数据.Name = "中文_资料数据"

        自定义1.Name = "自定义1"
        自定义2.Name = "自定义2"
        自定义3.Name = "自定义3"
        自定义4.Name = "自定义4"
        自定义5.Name = "自定义5"
        自定义6.Name = "自定义6"
        自定义7.Name = "自定义7"
        自定义8.Name = "自定义8"
        自定义9.Name = "自定义9"
        自定义10.Name = "自定义10"
        自定义11.Name = "自定义11"
        自定义12.Name = "自定义12"
        自定义13.Name = "自定义13"
        自定义14.Name = "自定义14"
        自定义15.Name = "自定义15"

        自定义扩展1.Name = "自定义扩展1"
        自定义扩展2.Name = "自定义扩展2"
        自定义扩展3.Name = "自定义扩展3"
        自定义扩展4.Name = "自定义扩展4"
        自定义扩展5.Name = "自定义扩展5"
        自定义扩展6.Name = "自定义扩展6"
        自定义扩展7.Name = "自定义扩展7"
        自定义扩展8.Name = "自定义扩展8"
        自定义扩展9.Name = "自定义扩展9"
        自定义扩展10.Name = "自定义扩展10"
        自定义扩展11.Name = "自定义扩展11"
        自定义扩展12.Name = "自定义扩展12"
        自定义扩展13.Name = "自定义扩展13"
        自定义扩展14.Name = "自定义扩展14"
        自定义扩展15.Name = "自定义扩展15"
        自定义扩展16.Name = "自定义扩展16"
        自定义扩展17.Name = "自定义扩展17"
        自定义扩展18.Name = "自定义扩展18"
        自定义扩展19.Name = "自定义扩展19"
        自定义扩展20.Name = "自定义扩展20"
        自定义扩展21.Name = "自定义扩展21"
        自定义扩展22.Name = "自定义扩展22"
        自定义扩展23.Name = "自定义扩展23"
        自定义扩展24.Name = "自定义扩展24"
        自定义扩展25.Name = "自定义扩展25"
        自定义扩展26.Name = "自定义扩展26"
        自定义扩展27.Name = "自定义扩展27"
        自定义扩展28.Name = "自定义扩展28"
        自定义扩展29.Name = "自定义扩展29"
        自定义扩展30.Name = "自定义扩展30"

        项目符号1.Name = "项目符号1"
        项目符号2.Name = "项目符号2"
        项目符号3.Name = "项目符号3"
        项目符号4.Name = "项目符号4"
        项目符号5.Name = "项目符号5"
        项目符号6.Name = "项目符号6"
        项目符号7.Name = "项目符号7"
        项目符号8.Name = "项目符号8"
        项目符号9.Name = "项目符号9"
        项目符号10.Name = "项目符号10"
        项目符号11.Name = "项目符号11"
        项目符号12.Name = "项目符号12"
        歧义编号低级别1.Name = "歧义编号低级别1"
        歧义编号低级别2.Name = "歧义编号低级别2"
        歧义编号低级别3.Name = "歧义编号低级别3"
        歧义编号低级别4.Name = "歧义编号低级别4"
        歧义编号低级别5.Name = "歧义编号低级别5"
        歧义编号低级别6.Name = "歧义编号低级别6"
        歧义编号低级别7.Name = "歧义编号低级别7"
        歧义编号低级别8.Name = "歧义编号低级别8"
        歧义编号低级别9.Name = "歧义编号低级别9"

        中文_页眉.Name = "中文_页眉"
        中文_页脚.Name = "中文_页脚"

        中文_脚注.Name = "中文_脚注"
        中文_尾注.Name = "中文_尾注"

        公文_正文文本.Name = "公文_正文文本"

        公文_密级.Name = "公文_密级"
        公文_发文机关.Name = "公文_发文机关"
        公文_发文号.Name = "公文_发文号"
        公文_文件标题.Name = "公文_文件标题"
        公文_主送单位.Name = "公文_主送单位"

        公文_摘要.Name = "公文_摘要"

        公文_目录.Name = "公文_目录"
        公文_附件目录.Name = "公文_附件目录"
        公文_附件标题.Name = "公文_附件标题"
        公文_附件.Name = "公文_附件"

        公文_发文日期.Name = "公文_发文日期"
        公文_主题词.Name = "公文_主题词"
        公文_抄送及发文机关.Name = "公文_抄送及发文机关"

        公文_中文一二三.Name = "公文_中文一二三"
        公文_中文括号一二三.Name = "公文_中文括号一二三"
        公文_数字123.Name = "公文_数字123"
        公文_数字括号123.Name = "公文_数字括号123"

        公文_表首行.Name = "公文_表首行"
        公文_表内容.Name = "公文_表内容"


        公文_备注.Name = "公文_备注"
        公文_表标题.Name = "公文_表标题"
        公文_图标题.Name = "公文_图标题"
    End Sub


End Class
