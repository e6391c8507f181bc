Imports Microsoft.Office.Interop
Imports System
Partial Public Class ClsSet
    ''' <summary>
    ''' Copies the shared Public_当前使用的格式 back into whichever named style slot has the same
    ''' Style_Index, so edits made on the current style reach the slot that other code reads. Only
    ''' Style_Index decides the target; no other field of either value is compared, and at most one
    ''' slot is written per call.
    ''' </summary>
    Private Sub 单一结构通过Public_当前使用的格式同步(ByVal 使用格式 As Struct_自定义格式)
        Try
            ' Select Case tests the cases from top to bottom and runs only the first match; each slot
            ' has its own Style_Index. With no match and no Case Else, nothing changes and no message
            ' appears. Example: if
            ' Public_当前使用的格式.Style_Index equals 中文_第X章.Style_Index, only 中文_第X章 is overwritten.
            Select Case Public_当前使用的格式.Style_Index
                ' 正文处理不加粗 is filled by the loader below from 正文处理's data but has no case in this
                ' list, so this sync never updates it.
                Case 正文处理.Style_Index
                    正文处理 = Public_当前使用的格式
                Case 数字_5Ji.Style_Index
                    数字_5Ji = Public_当前使用的格式
                Case 中文_段落.Style_Index
                    中文_段落 = Public_当前使用的格式
                Case 中文_第X篇.Style_Index
                    中文_第X篇 = Public_当前使用的格式
                Case 中文_第X章.Style_Index
                    中文_第X章 = Public_当前使用的格式
                Case 中文_第X节.Style_Index
                    中文_第X节 = Public_当前使用的格式
                Case 数字_2Ji.Style_Index
                    数字_2Ji = Public_当前使用的格式
                Case 数字_3Ji.Style_Index
                    数字_3Ji = Public_当前使用的格式
                Case 数字_4Ji.Style_Index
                    数字_4Ji = Public_当前使用的格式
                Case 数字_2AJi.Style_Index
                    数字_2AJi = Public_当前使用的格式
                Case 数字_3AJi.Style_Index
                    数字_3AJi = Public_当前使用的格式
                Case 数字_4AJi.Style_Index
                    数字_4AJi = Public_当前使用的格式
                Case 中文_一二三.Style_Index
                    中文_一二三 = Public_当前使用的格式
                Case 中文_单圆括号一二三.Style_Index
                    中文_单圆括号一二三 = Public_当前使用的格式
                Case 中文_双圆括号一二三.Style_Index
                    中文_双圆括号一二三 = Public_当前使用的格式
                Case 中文_双方括号一二三.Style_Index
                    中文_双方括号一二三 = Public_当前使用的格式
                Case 数字_123.Style_Index
                    数字_123 = Public_当前使用的格式
                Case 数字_单圆括号123.Style_Index
                    数字_单圆括号123 = Public_当前使用的格式
                Case 数字_双圆括号123.Style_Index
                    数字_双圆括号123 = Public_当前使用的格式
                Case 数字_双方括号123.Style_Index
                    数字_双方括号123 = Public_当前使用的格式
                Case 英文_ABC.Style_Index
                    英文_ABC = Public_当前使用的格式
                Case 英文_单圆括号ABC.Style_Index
                    英文_单圆括号ABC = Public_当前使用的格式
                Case 英文_双圆括号ABC.Style_Index
                    英文_双圆括号ABC = Public_当前使用的格式
                Case 英文_双方括号ABC.Style_Index
                    英文_双方括号ABC = Public_当前使用的格式
                Case 特殊字符_罗马123.Style_Index
                    特殊字符_罗马123 = Public_当前使用的格式
                Case 特殊字符_圈123.Style_Index
                    特殊字符_圈123 = Public_当前使用的格式
                Case 中文_关键字.Style_Index
                    中文_关键字 = Public_当前使用的格式
                Case 英文_KeyWords.Style_Index
                    英文_KeyWords = Public_当前使用的格式
                Case 中文_前言序言引言.Style_Index
                    中文_前言序言引言 = Public_当前使用的格式
                Case 英文_Chapter.Style_Index
                    英文_Chapter = Public_当前使用的格式
                Case 英文_References.Style_Index
                    英文_References = Public_当前使用的格式
                Case 英文_Appendix.Style_Index
                    英文_Appendix = Public_当前使用的格式
                Case 中文_附录.Style_Index
                    中文_附录 = Public_当前使用的格式
                Case 中文_附件.Style_Index
                    中文_附件 = Public_当前使用的格式
                Case 中文_摘要.Style_Index
                    中文_摘要 = Public_当前使用的格式
                Case 英文_Abstract.Style_Index
                    英文_Abstract = Public_当前使用的格式
                Case 中文_注注释.Style_Index
                    中文_注注释 = Public_当前使用的格式
                Case 中文_例示例.Style_Index
                    中文_例示例 = Public_当前使用的格式
                Case 中文_日期.Style_Index
                    中文_日期 = Public_当前使用的格式
                Case 中文_目录.Style_Index
                    中文_目录 = Public_当前使用的格式
                Case 目录_图表标题.Style_Index
                    目录_图表标题 = Public_当前使用的格式
                Case 英文_Contents.Style_Index
                    英文_Contents = Public_当前使用的格式
                Case 目录_主目录1级.Style_Index
                    目录_主目录1级 = Public_当前使用的格式
                Case 目录_主目录2级.Style_Index
                    目录_主目录2级 = Public_当前使用的格式
                Case 目录_主目录3级.Style_Index
                    目录_主目录3级 = Public_当前使用的格式
                Case 目录_图表目录1级.Style_Index
                    目录_图表目录1级 = Public_当前使用的格式
                Case 目录_英文1级.Style_Index
                    目录_英文1级 = Public_当前使用的格式
                Case 目录_英文2级.Style_Index
                    目录_英文2级 = Public_当前使用的格式
                Case 目录_英文3级.Style_Index
                    目录_英文3级 = Public_当前使用的格式
                Case 中文_图标题.Style_Index
                    中文_图标题 = Public_当前使用的格式
                Case 中文_表标题.Style_Index
                    中文_表标题 = Public_当前使用的格式
                Case 英文_Tab.Style_Index
                    英文_Tab = Public_当前使用的格式
                Case 英文_Fig.Style_Index
                    英文_Fig = Public_当前使用的格式
                Case 中文_公式.Style_Index
                    中文_公式 = Public_当前使用的格式
                Case 中文_无编号中文短段落.Style_Index
                    中文_无编号中文短段落 = Public_当前使用的格式
                Case 中文_参考文献.Style_Index
                    中文_参考文献 = Public_当前使用的格式
                Case 中文_作者.Style_Index
                    中文_作者 = Public_当前使用的格式
                Case 中文_资料数据.Style_Index
                    中文_资料数据 = Public_当前使用的格式
                Case 浮动式图形.Style_Index
                    浮动式图形 = Public_当前使用的格式
                Case 嵌入式图形.Style_Index
                    嵌入式图形 = Public_当前使用的格式
                Case 表格_首行.Style_Index
                    表格_首行 = Public_当前使用的格式
                Case 表格_内容.Style_Index
                    表格_内容 = Public_当前使用的格式
                Case 表格_副标题栏2.Style_Index
                    表格_副标题栏2 = Public_当前使用的格式
                Case 表格_副标题栏1.Style_Index
                    表格_副标题栏1 = Public_当前使用的格式
                Case 表格_单位.Style_Index
                    表格_单位 = Public_当前使用的格式
                Case 表格_制表栏.Style_Index
                    表格_制表栏 = Public_当前使用的格式
                Case 表格_续上表.Style_Index
                    表格_续上表 = Public_当前使用的格式
                Case 中文_页眉.Style_Index
                    中文_页眉 = Public_当前使用的格式
                Case 中文_页脚.Style_Index
                    中文_页脚 = Public_当前使用的格式
                Case 中文_脚注.Style_Index
                    中文_脚注 = Public_当前使用的格式
                Case 中文_尾注.Style_Index
                    中文_尾注 = Public_当前使用的格式
                Case 公文_正文文本.Style_Index
                    公文_正文文本 = Public_当前使用的格式
                Case 公文_密级.Style_Index
                    公文_密级 = Public_当前使用的格式
                Case 公文_发文机关.Style_Index
                    公文_发文机关 = Public_当前使用的格式
                Case 公文_发文号.Style_Index
                    公文_发文号 = Public_当前使用的格式
                Case 公文_文件标题.Style_Index
                    公文_文件标题 = Public_当前使用的格式
                Case 公文_主送单位.Style_Index
                    公文_主送单位 = Public_当前使用的格式
                Case 公文_摘要.Style_Index
                    公文_摘要 = Public_当前使用的格式
                Case 公文_目录.Style_Index
                    公文_目录 = Public_当前使用的格式
                Case 公文_附件目录.Style_Index
                    公文_附件目录 = Public_当前使用的格式
                Case 公文_附件标题.Style_Index
                    公文_附件标题 = Public_当前使用的格式
                Case 公文_附件.Style_Index
                    公文_附件 = Public_当前使用的格式
                Case 公文_发文日期.Style_Index
                    公文_发文日期 = Public_当前使用的格式
                Case 公文_主题词.Style_Index
                    公文_主题词 = Public_当前使用的格式
                Case 公文_抄送及发文机关.Style_Index
                    公文_抄送及发文机关 = Public_当前使用的格式
                Case 公文_中文一二三.Style_Index
                    公文_中文一二三 = Public_当前使用的格式
                Case 公文_中文括号一二三.Style_Index
                    公文_中文括号一二三 = Public_当前使用的格式
                Case 公文_数字123.Style_Index
                    公文_数字123 = Public_当前使用的格式
                Case 公文_数字括号123.Style_Index
                    公文_数字括号123 = Public_当前使用的格式
                Case 公文_表标题.Style_Index
                    公文_表标题 = Public_当前使用的格式
                Case 公文_图标题.Style_Index
                    公文_图标题 = Public_当前使用的格式
                Case 公文_表首行.Style_Index
                    公文_表首行 = Public_当前使用的格式
                Case 公文_表内容.Style_Index
                    公文_表内容 = Public_当前使用的格式
                Case 公文_备注.Style_Index
                    公文_备注 = Public_当前使用的格式
                ' The fifteen 自定义 slots and thirty 自定义扩展 slots follow the same first-match rule.
                ' Each can be written only when its Style_Index differs from every slot tested
                ' above it.
                Case 自定义1.Style_Index
                    自定义1 = Public_当前使用的格式
                Case 自定义2.Style_Index
                    自定义2 = Public_当前使用的格式
                Case 自定义3.Style_Index
                    自定义3 = Public_当前使用的格式
                Case 自定义4.Style_Index
                    自定义4 = Public_当前使用的格式
                Case 自定义5.Style_Index
                    自定义5 = Public_当前使用的格式
                Case 自定义6.Style_Index
                    自定义6 = Public_当前使用的格式
                Case 自定义7.Style_Index
                    自定义7 = Public_当前使用的格式
                Case 自定义8.Style_Index
                    自定义8 = Public_当前使用的格式
                Case 自定义9.Style_Index
                    自定义9 = Public_当前使用的格式
                Case 自定义10.Style_Index
                    自定义10 = Public_当前使用的格式
                Case 自定义11.Style_Index
                    自定义11 = Public_当前使用的格式
                Case 自定义12.Style_Index
                    自定义12 = Public_当前使用的格式
                Case 自定义13.Style_Index
                    自定义13 = Public_当前使用的格式
                Case 自定义14.Style_Index
                    自定义14 = Public_当前使用的格式
                Case 自定义15.Style_Index
                    自定义15 = Public_当前使用的格式
                Case 自定义扩展1.Style_Index
                    自定义扩展1 = Public_当前使用的格式
                Case 自定义扩展2.Style_Index
                    自定义扩展2 = Public_当前使用的格式
                Case 自定义扩展3.Style_Index
                    自定义扩展3 = Public_当前使用的格式
                Case 自定义扩展4.Style_Index
                    自定义扩展4 = Public_当前使用的格式
                Case 自定义扩展5.Style_Index
                    自定义扩展5 = Public_当前使用的格式
                Case 自定义扩展6.Style_Index
                    自定义扩展6 = Public_当前使用的格式
                Case 自定义扩展7.Style_Index
                    自定义扩展7 = Public_当前使用的格式
                Case 自定义扩展8.Style_Index
                    自定义扩展8 = Public_当前使用的格式
                Case 自定义扩展9.Style_Index
                    自定义扩展9 = Public_当前使用的格式
                Case 自定义扩展10.Style_Index
                    自定义扩展10 = Public_当前使用的格式
                Case 自定义扩展11.Style_Index
                    自定义扩展11 = Public_当前使用的格式
                Case 自定义扩展12.Style_Index
                    自定义扩展12 = Public_当前使用的格式
                Case 自定义扩展13.Style_Index
                    自定义扩展13 = Public_当前使用的格式
                Case 自定义扩展14.Style_Index
                    自定义扩展14 = Public_当前使用的格式
                Case 自定义扩展15.Style_Index
                    自定义扩展15 = Public_当前使用的格式
                Case 自定义扩展16.Style_Index
                    自定义扩展16 = Public_当前使用的格式
                Case 自定义扩展17.Style_Index
                    自定义扩展17 = Public_当前使用的格式
                Case 自定义扩展18.Style_Index
                    自定义扩展18 = Public_当前使用的格式
                Case 自定义扩展19.Style_Index
                    自定义扩展19 = Public_当前使用的格式
                Case 自定义扩展20.Style_Index
                    自定义扩展20 = Public_当前使用的格式
                Case 自定义扩展21.Style_Index
                    自定义扩展21 = Public_当前使用的格式
                Case 自定义扩展22.Style_Index
                    自定义扩展22 = Public_当前使用的格式
                Case 自定义扩展23.Style_Index
                    自定义扩展23 = Public_当前使用的格式
                Case 自定义扩展24.Style_Index
                    自定义扩展24 = Public_当前使用的格式
                Case 自定义扩展25.Style_Index
                    自定义扩展25 = Public_当前使用的格式
                Case 自定义扩展26.Style_Index
                    自定义扩展26 = Public_当前使用的格式
                Case 自定义扩展27.Style_Index
                    自定义扩展27 = Public_当前使用的格式
                Case 自定义扩展28.Style_Index
                    自定义扩展28 = Public_当前使用的格式
                Case 自定义扩展29.Style_Index
                    自定义扩展29 = Public_当前使用的格式
                Case 自定义扩展30.Style_Index
                    自定义扩展30 = Public_当前使用的格式
                ' The bullet slots 项目符号1 to 12 and the 歧义编号低级别 slots come last, so they lose any
                ' tie on Style_Index with the earlier slots.
                Case 项目符号1.Style_Index
                    项目符号1 = Public_当前使用的格式
                Case 项目符号2.Style_Index
                    项目符号2 = Public_当前使用的格式
                Case 项目符号3.Style_Index
                    项目符号3 = Public_当前使用的格式
                Case 项目符号4.Style_Index
                    项目符号4 = Public_当前使用的格式
                Case 项目符号5.Style_Index
                    项目符号5 = Public_当前使用的格式
                Case 项目符号6.Style_Index
                    项目符号6 = Public_当前使用的格式
                Case 项目符号7.Style_Index
                    项目符号7 = Public_当前使用的格式
                Case 项目符号8.Style_Index
                    项目符号8 = Public_当前使用的格式
                Case 项目符号9.Style_Index
                    项目符号9 = Public_当前使用的格式
                Case 项目符号10.Style_Index
                    项目符号10 = Public_当前使用的格式
                Case 项目符号11.Style_Index
                    项目符号11 = Public_当前使用的格式
                Case 项目符号12.Style_Index
                    项目符号12 = Public_当前使用的格式
                Case 歧义编号低级别1.Style_Index
                    歧义编号低级别1 = Public_当前使用的格式
                Case 歧义编号低级别2.Style_Index
                    歧义编号低级别2 = Public_当前使用的格式
                Case 歧义编号低级别3.Style_Index
                    歧义编号低级别3 = Public_当前使用的格式
                Case 歧义编号低级别4.Style_Index
                    歧义编号低级别4 = Public_当前使用的格式
                Case 歧义编号低级别5.Style_Index
                    歧义编号低级别5 = Public_当前使用的格式
                Case 歧义编号低级别6.Style_Index
                    歧义编号低级别6 = Public_当前使用的格式
                Case 歧义编号低级别7.Style_Index
                    歧义编号低级别7 = Public_当前使用的格式
                Case 歧义编号低级别8.Style_Index
                    歧义编号低级别8 = Public_当前使用的格式
                ' This is the final case. A Style_Index beyond this list falls out of the Select
                ' with no effect.
                Case 歧义编号低级别9.Style_Index
                    歧义编号低级别9 = Public_当前使用的格式

            End Select

        Catch ex As Exception
            ' Only an exception raised while reading a Style_Index or making the assignment lands
            ' here. The slot being written keeps its old value, and SystemModal keeps the message
            ' box above other windows so it is seen while Word has focus.
            MsgBox(ex.Message & vbLf & "，单一结构通过Public_当前使用的格式同步失败", MsgBoxStyle.SystemModal)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a plain, non-bold Word.Font from a System.Drawing font, a System.Drawing color and a
    ''' western font name. The Drawing font supplies the East Asian face, the size and the
    ''' strikethrough, and the string supplies the Latin faces. Every other listed effect is set to
    ''' a fixed plain value. The font is handed back to the caller rather than applied to any range
    ''' here.
    ''' </summary>
    Private Function BAK数字_5Ji不加粗_字体格式(ByVal 中文字体 As Drawing.Font, ByVal 字体颜色 As Drawing.Color, ByVal 西文字体 As String) As Word.Font
        ' With On Error Resume Next, any property assignment that raises an error is skipped and
        ' execution moves to the next line, so the function always reaches Return. A caller can
        ' receive a font with only some of these settings applied and has no error to detect that.
        On Error Resume Next
        Dim 返回字体 As Word.Font = New Word.Font
        With 返回字体
            ' .Name takes the Chinese face first. The next two lines then set the ASCII and
            ' other-script faces to 西文字体, so Latin letters and digits use the western font, and
            ' NameFarEast is set to the Chinese face again for CJK text.
            .Name = 中文字体.Name
            .NameAscii = 西文字体
            .NameOther = 西文字体
            .NameFarEast = 中文字体.Name
            ' System.Drawing.Font.Size is measured in that font's own Unit, so the copied number
            ' is a point size only when the Drawing font was created in points.
            .Size = 中文字体.Size
            ' Bold is forced off whatever 中文字体.Bold holds. Italic and the underline style are not
            ' set here, so they stay as the new object has them.
            .Bold = False
            ' VB's RGB packs the bytes as R + G*256 + B*65536, which is the order Word's Color
            ' expects. For example, pure red (255,0,0) gives 255, and pure blue (0,0,255) gives
            ' 16711680.
            .Color = RGB(字体颜色.R, 字体颜色.G, 字体颜色.B)
            ' Strikeout is the only style flag carried over from the Drawing font.
            ' DoubleStrikeThrough is cleared two lines below, so the single and double forms never
            ' both come from this function.
            .StrikeThrough = 中文字体.Strikeout
            ' Only the underline color is reset to automatic. Whether an underline appears at all
            ' is not decided here.
            .UnderlineColor = Word.WdColor.wdColorAutomatic
            .DoubleStrikeThrough = False
            .Outline = False
            .Emboss = False
            .Hidden = False
            ' SmallCaps, AllCaps and Engrave take 0, which Word reads as False for these
            ' integer-typed properties.
            .SmallCaps = 0
            .AllCaps = 0
            .Engrave = 0
            ' A Scaling of 100 keeps every character at 100% of its normal width.
            .Scaling = 100
            ' Kerning holds the smallest font size, in points, at which Word adjusts kerning
            ' automatically. A value of 1 turns it on for practically every size this font could
            ' have.
            .Kerning = 1
            .Animation = Word.WdAnimation.wdAnimationNone
            ' False leaves the characters aligned to the document's character grid when one is
            ' defined.
            .DisableCharacterSpaceGrid = False
            .EmphasisMark = Word.WdEmphasisMark.wdEmphasisMarkNone
        End With
        Return 返回字体
    End Function

    ''' <summary>
    ''' Reloads the style slots from the store at dir. 段落样式加载前_统一读取样式名称 runs first, and then each
    ''' slot is passed to 提取结构 with dir and replaced by the result. 正文处理不加粗 gets 正文处理 as its
    ''' argument after 正文处理 has itself been reloaded, so both come from the same entry. The call
    ''' order matters only because of that pair and the 中文_表标题 adjustment, which needs the load to
    ''' come first.
    ''' </summary>
    Public Sub XML所有字体段落格式加载(ByVal dir As String)
        ' A single Try covers every load. The first 提取结构 call that throws ends the method at that
        ' point and also skips the 中文_表标题 adjustment below.
        Try
            段落样式加载前_统一读取样式名称()

            中文_段落 = 提取结构(dir, 中文_段落)
            正文处理 = 提取结构(dir, 正文处理)
            正文处理不加粗 = 提取结构(dir, 正文处理)
            正文处理不加粗.Word_Font.Bold = False

            中文_第X篇 = 提取结构(dir, 中文_第X篇)
            中文_第X章 = 提取结构(dir, 中文_第X章)
            中文_第X节 = 提取结构(dir, 中文_第X节)
            数字_2Ji = 提取结构(dir, 数字_2Ji)
            数字_3Ji = 提取结构(dir, 数字_3Ji)
            数字_4Ji = 提取结构(dir, 数字_4Ji)
            数字_2AJi = 提取结构(dir, 数字_2AJi)
            数字_3AJi = 提取结构(dir, 数字_3AJi)
            数字_4AJi = 提取结构(dir, 数字_4AJi)
            中文_一二三 = 提取结构(dir, 中文_一二三)
            中文_单圆括号一二三 = 提取结构(dir, 中文_单圆括号一二三)
            中文_双圆括号一二三 = 提取结构(dir, 中文_双圆括号一二三)
            中文_双方括号一二三 = 提取结构(dir, 中文_双方括号一二三)
            数字_123 = 提取结构(dir, 数字_123)
            数字_单圆括号123 = 提取结构(dir, 数字_单圆括号123)
            数字_双圆括号123 = 提取结构(dir, 数字_双圆括号123)
            数字_双方括号123 = 提取结构(dir, 数字_双方括号123)
            英文_ABC = 提取结构(dir, 英文_ABC)
            英文_单圆括号ABC = 提取结构(dir, 英文_单圆括号ABC)
            英文_双圆括号ABC = 提取结构(dir, 英文_双圆括号ABC)
            英文_双方括号ABC = 提取结构(dir, 英文_双方括号ABC)
            特殊字符_圈123 = 提取结构(dir, 特殊字符_圈123)
            特殊字符_罗马123 = 提取结构(dir, 特殊字符_罗马123)

            中文_关键字 = 提取结构(dir, 中文_关键字)
            英文_KeyWords = 提取结构(dir, 英文_KeyWords)
            中文_前言序言引言 = 提取结构(dir, 中文_前言序言引言)
            中文_附件 = 提取结构(dir, 中文_附件)

            中文_摘要 = 提取结构(dir, 中文_摘要)
            英文_Abstract = 提取结构(dir, 英文_Abstract)

            中文_目录 = 提取结构(dir, 中文_目录)
            目录_图表标题 = 提取结构(dir, 目录_图表标题)
            英文_Contents = 提取结构(dir, 英文_Contents)
            目录_主目录1级 = 提取结构(dir, 目录_主目录1级)
            目录_主目录2级 = 提取结构(dir, 目录_主目录2级)
            目录_主目录3级 = 提取结构(dir, 目录_主目录3级)
            目录_图表目录1级 = 提取结构(dir, 目录_图表目录1级)
            目录_英文1级 = 提取结构(dir, 目录_英文1级)
            目录_英文2级 = 提取结构(dir, 目录_英文2级)
            目录_英文3级 = 提取结构(dir, 目录_英文3级)
            中文_注注释 = 提取结构(dir, 中文_注注释)
            中文_例示例 = 提取结构(dir, 中文_例示例)
            中文_日期 = 提取结构(dir, 中文_日期)

            中文_图标题 = 提取结构(dir, 中文_图标题)
            中文_表标题 = 提取结构(dir, 中文_表标题)
            英文_Tab = 提取结构(dir, 英文_Tab)
            英文_Fig = 提取结构(dir, 英文_Fig)

            表格_首行 = 提取结构(dir, 表格_首行)
            表格_内容 = 提取结构(dir, 表格_内容)

            浮动式图形 = 提取结构(dir, 浮动式图形)
            嵌入式图形 = 提取结构(dir, 嵌入式图形)

            中文_公式 = 提取结构(dir, 中文_公式)
            中文_参考文献 = 提取结构(dir, 中文_参考文献)
            中文_作者 = 提取结构(dir, 中文_作者)
            中文_资料数据 = 提取结构(dir, 中文_资料数据)
            中文_无编号中文短段落 = 提取结构(dir, 中文_无编号中文短段落)
            中文_页眉 = 提取结构(dir, 中文_页眉)
            中文_页脚 = 提取结构(dir, 中文_页脚)
            中文_脚注 = 提取结构(dir, 中文_脚注)
            中文_尾注 = 提取结构(dir, 中文_尾注)

            自定义1 = 提取结构(dir, 自定义1)
            自定义2 = 提取结构(dir, 自定义2)
            自定义3 = 提取结构(dir, 自定义3)
            自定义4 = 提取结构(dir, 自定义4)
            自定义5 = 提取结构(dir, 自定义5)
            自定义6 = 提取结构(dir, 自定义6)
            自定义7 = 提取结构(dir, 自定义7)
            自定义8 = 提取结构(dir, 自定义8)
            自定义9 = 提取结构(dir, 自定义9)
            自定义10 = 提取结构(dir, 自定义10)
            自定义11 = 提取结构(dir, 自定义11)
            自定义12 = 提取结构(dir, 自定义12)
            自定义13 = 提取结构(dir, 自定义13)
            自定义14 = 提取结构(dir, 自定义14)
            自定义15 = 提取结构(dir, 自定义15)

            表格_副标题栏2 = 提取结构(dir, 表格_副标题栏2)
            表格_副标题栏1 = 提取结构(dir, 表格_副标题栏1)
            表格_单位 = 提取结构(dir, 表格_单位)
            表格_制表栏 = 提取结构(dir, 表格_制表栏)
            表格_续上表 = 提取结构(dir, 表格_续上表)

            项目符号1 = 提取结构(dir, 项目符号1)
            项目符号2 = 提取结构(dir, 项目符号2)
            项目符号3 = 提取结构(dir, 项目符号3)
            项目符号4 = 提取结构(dir, 项目符号4)
            项目符号5 = 提取结构(dir, 项目符号5)
            项目符号6 = 提取结构(dir, 项目符号6)
            项目符号7 = 提取结构(dir, 项目符号7)
            项目符号8 = 提取结构(dir, 项目符号8)
            项目符号9 = 提取结构(dir, 项目符号9)
            项目符号10 = 提取结构(dir, 项目符号10)
            项目符号11 = 提取结构(dir, 项目符号11)
            项目符号12 = 提取结构(dir, 项目符号12)

            公文_正文文本 = 提取结构(dir, 公文_正文文本)
            公文_密级 = 提取结构(dir, 公文_密级)
            公文_发文机关 = 提取结构(dir, 公文_发文机关)
            公文_发文号 = 提取结构(dir, 公文_发文号)
            公文_文件标题 = 提取结构(dir, 公文_文件标题)
            公文_主送单位 = 提取结构(dir, 公文_主送单位)
            公文_摘要 = 提取结构(dir, 公文_摘要)
            公文_目录 = 提取结构(dir, 公文_目录)
            公文_附件目录 = 提取结构(dir, 公文_附件目录)
            公文_附件标题 = 提取结构(dir, 公文_附件标题)
            公文_附件 = 提取结构(dir, 公文_附件)
            公文_发文日期 = 提取结构(dir, 公文_发文日期)
            公文_主题词 = 提取结构(dir, 公文_主题词)
            公文_抄送及发文机关 = 提取结构(dir, 公文_抄送及发文机关)
            公文_中文一二三 = 提取结构(dir, 公文_中文一二三)
            公文_中文括号一二三 = 提取结构(dir, 公文_中文括号一二三)
            公文_数字123 = 提取结构(dir, 公文_数字123)
            公文_数字括号123 = 提取结构(dir, 公文_数字括号123)

            公文_表首行 = 提取结构(dir, 公文_表首行)
            公文_表内容 = 提取结构(dir, 公文_表内容)
            公文_备注 = 提取结构(dir, 公文_备注)

            公文_表标题 = 提取结构(dir, 公文_表标题)
            公文_图标题 = 提取结构(dir, 公文_图标题)
            数字_5Ji = 提取结构(dir, 数字_5Ji)
            英文_Chapter = 提取结构(dir, 英文_Chapter)
            英文_References = 提取结构(dir, 英文_References)
            英文_Appendix = 提取结构(dir, 英文_Appendix)
            中文_附录 = 提取结构(dir, 中文_附录)
            自定义扩展1 = 提取结构(dir, 自定义扩展1)
            自定义扩展2 = 提取结构(dir, 自定义扩展2)
            自定义扩展3 = 提取结构(dir, 自定义扩展3)
            自定义扩展4 = 提取结构(dir, 自定义扩展4)
            自定义扩展5 = 提取结构(dir, 自定义扩展5)
            自定义扩展6 = 提取结构(dir, 自定义扩展6)
            自定义扩展7 = 提取结构(dir, 自定义扩展7)
            自定义扩展8 = 提取结构(dir, 自定义扩展8)
            自定义扩展9 = 提取结构(dir, 自定义扩展9)
            自定义扩展10 = 提取结构(dir, 自定义扩展10)
            自定义扩展11 = 提取结构(dir, 自定义扩展11)
            自定义扩展12 = 提取结构(dir, 自定义扩展12)
            自定义扩展13 = 提取结构(dir, 自定义扩展13)
            自定义扩展14 = 提取结构(dir, 自定义扩展14)
            自定义扩展15 = 提取结构(dir, 自定义扩展15)
            自定义扩展16 = 提取结构(dir, 自定义扩展16)
            自定义扩展17 = 提取结构(dir, 自定义扩展17)
            自定义扩展18 = 提取结构(dir, 自定义扩展18)
            自定义扩展19 = 提取结构(dir, 自定义扩展19)
            自定义扩展20 = 提取结构(dir, 自定义扩展20)
            自定义扩展21 = 提取结构(dir, 自定义扩展21)
            自定义扩展22 = 提取结构(dir, 自定义扩展22)
            自定义扩展23 = 提取结构(dir, 自定义扩展23)
            自定义扩展24 = 提取结构(dir, 自定义扩展24)
            自定义扩展25 = 提取结构(dir, 自定义扩展25)
            自定义扩展26 = 提取结构(dir, 自定义扩展26)
            自定义扩展27 = 提取结构(dir, 自定义扩展27)
            自定义扩展28 = 提取结构(dir, 自定义扩展28)
            自定义扩展29 = 提取结构(dir, 自定义扩展29)
            自定义扩展30 = 提取结构(dir, 自定义扩展30)
            歧义编号低级别1 = 提取结构(dir, 歧义编号低级别1)
            歧义编号低级别2 = 提取结构(dir, 歧义编号低级别2)
            歧义编号低级别3 = 提取结构(dir, 歧义编号低级别3)
            歧义编号低级别4 = 提取结构(dir, 歧义编号低级别4)
            歧义编号低级别5 = 提取结构(dir, 歧义编号低级别5)
            歧义编号低级别6 = 提取结构(dir, 歧义编号低级别6)
            歧义编号低级别7 = 提取结构(dir, 歧义编号低级别7)
            歧义编号低级别8 = 提取结构(dir, 歧义编号低级别8)
            歧义编号低级别9 = 提取结构(dir, 歧义编号低级别9)

            ' Runs after 中文_表标题 has been loaded, so a stored feature string of exactly "表×-×" is
            ' replaced by "表" in the field on every load. Any other stored value, including an
            ' empty one, is kept as read.
            If 中文_表标题.Str_特征字符串 = "表×-×" Then 中文_表标题.Str_特征字符串 = "表"

        Catch ex As Exception
            ' Nothing is rolled back before this message. Slots loaded before the failing call
            ' hold new values and the rest keep their previous ones, so the in-memory styles can
            ' be a mix until the user restores the defaults as the message asks.
            MsgBox(ex.Message & vbLf & "XML加载参数失败，请重新打开并锁定文档，然后恢复默认参数！（如果问题持续，请重新安装程序）", MsgBoxStyle.SystemModal)

        End Try
    End Sub
End Class
