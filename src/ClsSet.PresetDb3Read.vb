Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Math

Partial Public Class ClsSet
    ''' <summary>
    ''' 加载web2.db文件中单个字体段落样式
    ''' </summary>
    Private Function DB3单个字体段落样式读取(ByVal mytable As System.Data.DataTable, ByVal 格式 As Struct_自定义格式) As Struct_自定义格式
        ' mindex is the position of this format's row and stays fixed for the whole method. cindex
        ' is reused for each column looked up by name. Every read below takes the form
        ' Rows(mindex).Item(cindex).
        Dim mindex As Integer, cindex As Integer
        ' Rows.Find needs the table to have a primary key and matches on the incoming 格式.Name. If
        ' no row matches, Find returns Nothing, IndexOf gives -1, and the first Rows(mindex)
        ' access throws. So callers must pass a name that exists in the table.
        mindex = mytable.Rows.IndexOf(mytable.Rows.Find(格式.Name))
        ' The status text shows the Str_特征字符串 the caller passed in, because that field is only
        ' reloaded from the table further down.
        mController.Display("加载格式..." & 格式.Str_特征字符串)
        ' Pri_BiLi is a shared progress counter that moves forward by 2 on each format loaded and
        ' stops at 100. For example, 96 is shown and becomes 98, then 98 is shown and becomes 100,
        ' and later calls show nothing.
        If Pri_BiLi < 100 Then
            mController.SetPercent(Pri_BiLi) : Pri_BiLi += 2
        End If
        ' The 名称 column is read without the presence check used elsewhere. Name is overwritten
        ' with the stored value, and the later default for Str_特征字符串 uses that new value.
        cindex = get_db3value(mytable, "名称")
        格式.Name = mytable.Rows(mindex).Item(cindex).ToString
        ' The Font TypeConverter parses strings such as "宋体, 14pt" into System.Drawing.Font
        ' objects. It is used for both the body font and the numbering font.
        Dim MyFontConverter As System.ComponentModel.TypeConverter
        MyFontConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
        '颜色
        cindex = get_db3value(mytable, "Color_颜色")
        ' The pattern used throughout: a positive index from get_db3value means the column exists
        ' and its value is used; any other result falls back to a hard-coded default. The colour
        ' is stored as a packed ARGB integer, and the default FromArgb(-16777216) is opaque black.
        If cindex > 0 Then
            格式.Color_颜色 = System.Drawing.Color.FromArgb(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Color_颜色 = System.Drawing.Color.FromArgb(-16777216)
        End If
        '西文字体名
        cindex = get_db3value(mytable, "Str_Font_西文字体")
        ' The Western font name is copied as raw text and is not validated. Missing columns
        ' default to Times New Roman.
        If cindex > 0 Then
            格式.Str_Font_西文字体 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_Font_西文字体 = "Times New Roman"
        End If
        '序号西文字体名
        cindex = get_db3value(mytable, "Str_Font_序号西文字体")
        ' The numbering Western font is kept apart from the body Western font so that numbers can
        ' use a different Latin typeface. It has the same default.
        If cindex > 0 Then
            格式.Str_Font_序号西文字体 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_Font_序号西文字体 = "Times New Roman"
        End If
        ' mFontStr holds the full "family, size" text. mStr_Font holds only the family part cut
        ' out of it, for comparison with the name the parsed Font reports.
        Dim mStr_Font As String, mFontStr As String
        ' If the column is missing, mFontStr becomes "宋体, 14pt", so the comma parsing below always
        ' has a comma to find in the default case.
        cindex = get_db3value(mytable, "Font_中文字体")
        If cindex > 0 Then
            '如果存在，则赋值
            mFontStr = mytable.Rows(mindex).Item(cindex).ToString
        Else
            '如果不存在，则赋缺省值：宋体, 14pt
            mFontStr = "宋体, 14pt"
        End If
        格式.Font_中文字体 = MyFontConverter.ConvertFromString(mFontStr)  '添加出现的格式
        ' InStr finds the first comma and Mid keeps everything before it. For "仿宋_GB2312, 16pt"
        ' that is "仿宋_GB2312". A stored value with no comma makes InStr return 0, and Mid with
        ' length -1 throws.
        mStr_Font = Mid(mFontStr, 1, InStr(mFontStr, ",") - 1)
        ' When the parsed Font reports a different family name than the one written, the string is
        ' rewritten and parsed once more. The result of that second parse is not compared again.
        If String.Compare(mStr_Font, 格式.Font_中文字体.Name) <> 0 Then
            '名字的表示和标准字体名不一致，这时需要转换
            Select Case mStr_Font
                Case "仿宋_GB2312"
                    mFontStr = mFontStr.Replace("仿宋_GB2312", "仿宋")
                Case "楷体_GB2312"
                    mFontStr = mFontStr.Replace("楷体_GB2312", "楷体")
                Case "仿宋"
                    mFontStr = mFontStr.Replace("仿宋", "仿宋_GB2312")
                Case "楷体"
                    mFontStr = mFontStr.Replace("楷体", "楷体_GB2312")
                Case Else
                    mFontStr = mFontStr.Replace(mStr_Font, "宋体")
            End Select
            '重新赋值格式
            格式.Font_中文字体 = MyFontConverter.ConvertFromString(mFontStr)
            '转换成Word格式
            格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
        Else
            格式.Word_Font = 读取Word字体格式(格式.Font_中文字体, 格式.Color_颜色, 格式.Str_Font_西文字体, 格式)
        End If
        ' The numbering font goes through the same parse-and-rename steps as the body font. It
        ' differs in two ways when converted to Word below: the colour comes from C_章与节.颜色_特殊标识
        ' instead of the format's own colour, and the Western font is Str_Font_序号西文字体.
        Dim mNum_Font As String
        cindex = get_db3value(mytable, "Font_序号中文字体")
        If cindex > 0 Then
            mNum_Font = mytable.Rows(mindex).Item(cindex).ToString
        Else
            mNum_Font = "宋体, 14pt"
        End If
        格式.Font_序号中文字体 = MyFontConverter.ConvertFromString(mNum_Font)  '添加出现的格式
        ' The same comma split as for the body font, applied to the numbering font string. A value
        ' with no comma throws here as well.
        mStr_Font = Mid(mNum_Font, 1, InStr(mNum_Font, ",") - 1)
        If String.Compare(mStr_Font, 格式.Font_序号中文字体.Name) <> 0 Then
            '名字的表示和标准字体名不一致，这时需要转换
            Select Case mStr_Font
                Case "仿宋_GB2312"
                    mNum_Font = mNum_Font.Replace("仿宋_GB2312", "仿宋")
                Case "楷体_GB2312"
                    mNum_Font = mNum_Font.Replace("楷体_GB2312", "楷体")
                Case "仿宋"
                    mNum_Font = mNum_Font.Replace("仿宋", "仿宋_GB2312")
                Case "楷体"
                    mNum_Font = mNum_Font.Replace("楷体", "楷体_GB2312")
                Case Else
                    mNum_Font = mNum_Font.Replace(mStr_Font, "宋体")
            End Select
            格式.Font_序号中文字体 = MyFontConverter.ConvertFromString(mNum_Font)
            格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, C_章与节.颜色_特殊标识, 格式.Str_Font_序号西文字体, 格式)
        Else
            格式.Word_序号Font = 读取Word字体格式(格式.Font_序号中文字体, C_章与节.颜色_特殊标识, 格式.Str_Font_序号西文字体, 格式)
        End If
        '是否显示
        cindex = get_db3value(mytable, "Boolean_是否显示")
        ' CBool converts whatever the cell holds, for example 0/1 or True/False. Unlike most flags
        ' here, a missing column makes the format visible (True).
        If cindex > 0 Then
            格式.Boolean_是否显示 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_是否显示 = True
        End If
        '是否处理
        cindex = get_db3value(mytable, "Boolean_是否处理")
        ' Most processing flags below default to False when their column is missing. Older tables
        ' without these columns therefore leave the extra behaviours switched off.
        If cindex > 0 Then
            格式.Boolean_是否处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_是否处理 = False
        End If
        cindex = get_db3value(mytable, "Boolean_忽略处理")
        If cindex > 0 Then
            格式.Boolean_忽略处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_忽略处理 = False
        End If
        cindex = get_db3value(mytable, "Boolean_模糊处理")
        If cindex > 0 Then
            格式.Boolean_模糊处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_模糊处理 = False
        End If
        '是否单独处理序号
        cindex = get_db3value(mytable, "Boolean_序号单独处理")
        If cindex > 0 Then
            格式.Boolean_序号单独处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_序号单独处理 = False
        End If
        '判断长度
        cindex = get_db3value(mytable, "Len_判断长度")
        ' Len_判断长度 is read as an integer. The default 0 applies when the table has no such column.
        If cindex > 0 Then
            格式.Len_判断长度 = CInt(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Len_判断长度 = 0
        End If
        '是否分节
        cindex = get_db3value(mytable, "Boolean_是否分节")
        If cindex > 0 Then
            格式.Boolean_是否分节 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_是否分节 = False
        End If
        '段落包含域时处理格式
        cindex = get_db3value(mytable, "Boolean_段落包含域时处理格式")
        If cindex > 0 Then
            格式.Boolean_段落包含域时处理格式 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落包含域时处理格式 = False
        End If
        '与样式关联。享用样式之便利
        cindex = get_db3value(mytable, "Boolean_与样式关联")
        If cindex > 0 Then
            格式.Boolean_与样式关联 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_与样式关联 = False
        End If
        '特征字符串
        cindex = get_db3value(mytable, "Str_特征字符串")
        ' When the column is missing, the signature string falls back to the Name just loaded from
        ' 名称.
        If cindex > 0 Then
            格式.Str_特征字符串 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_特征字符串 = 格式.Name
        End If
        '校正后空空格
        cindex = get_db3value(mytable, "Boolean_自动修正序号后空格")
        If cindex > 0 Then
            格式.Boolean_自动修正序号后空格 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_自动修正序号后空格 = False
        End If
        ' The text to put after a sequence number defaults to one ordinary space. It is copied as
        ' stored, so an empty cell gives an empty string.
        cindex = get_db3value(mytable, "Str_序号后空格")
        If cindex > 0 Then
            格式.Str_序号后空格 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_序号后空格 = " "
        End If
        '修正序号要求分隔符
        cindex = get_db3value(mytable, "Boolean_修正序号要求分隔符")
        If cindex > 0 Then
            格式.Boolean_修正序号要求分隔符 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_修正序号要求分隔符 = False
        End If
        '序号连续出现时处理格式
        cindex = get_db3value(mytable, "Boolean_序号连续出现时处理格式")
        If cindex > 0 Then
            格式.Boolean_序号连续出现时处理格式 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_序号连续出现时处理格式 = False
        End If
        '段落尾有标点时处理格式
        cindex = get_db3value(mytable, "Boolean_段尾有标点时处理格式")
        If cindex > 0 Then
            格式.Boolean_段尾有标点时处理格式 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段尾有标点时处理格式 = False
        End If
        '段尾标点
        cindex = get_db3value(mytable, "Str_段尾标点")
        ' The default end-of-paragraph punctuation set lists full-width and half-width forms of
        ' the same marks side by side. A paragraph ending in either form then counts.
        If cindex > 0 Then
            格式.Str_段尾标点 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_段尾标点 = "：:。．.、，,；;>》!！"
        End If
        '保留上标
        cindex = get_db3value(mytable, "Boolean_保留上标")
        ' Superscript, subscript and italic are kept by default (True). Underline, bold and
        ' strikethrough default to False.
        If cindex > 0 Then
            格式.Boolean_保留上标 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留上标 = True
        End If
        '保留下标
        cindex = get_db3value(mytable, "Boolean_保留下标")
        If cindex > 0 Then
            格式.Boolean_保留下标 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留下标 = True
        End If
        '保留斜体
        cindex = get_db3value(mytable, "Boolean_保留斜体")
        If cindex > 0 Then
            格式.Boolean_保留斜体 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留斜体 = True
        End If
        '保留下划线
        cindex = get_db3value(mytable, "Boolean_保留下划线")
        If cindex > 0 Then
            格式.Boolean_保留下划线 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留下划线 = False
        End If
        '保留加粗
        cindex = get_db3value(mytable, "Boolean_保留加粗")
        If cindex > 0 Then
            格式.Boolean_保留加粗 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留加粗 = False
        End If
        '保留删除线
        cindex = get_db3value(mytable, "Boolean_保留删除线")
        If cindex > 0 Then
            格式.Boolean_保留删除线 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_保留删除线 = False
        End If
        '首个编号分节
        cindex = get_db3value(mytable, "Boolean_首个编号分节")
        If cindex > 0 Then
            格式.Boolean_首个编号分节 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_首个编号分节 = False
        End If
        '当前段落向下检查标题规则
        cindex = get_db3value(mytable, "Boolean_向下检测1个段落")
        If cindex > 0 Then
            格式.Boolean_向下检测1个段落 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_向下检测1个段落 = False
        End If
        '当前段落向上检查标题规则
        cindex = get_db3value(mytable, "Boolean_向上检测1个段落")
        If cindex > 0 Then
            格式.Boolean_向上检测1个段落 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_向上检测1个段落 = False
        End If
        '英文标题
        cindex = get_db3value(mytable, "Boolean_英文标题")
        If cindex > 0 Then
            格式.Boolean_英文标题 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_英文标题 = False
        End If
        '段落右对齐不处理
        cindex = get_db3value(mytable, "Boolean_段落右对齐不处理")
        If cindex > 0 Then
            格式.Boolean_段落右对齐不处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落右对齐不处理 = False
        End If
        '段落居中对齐不处理
        cindex = get_db3value(mytable, "Boolean_段落居中对齐不处理")
        If cindex > 0 Then
            格式.Boolean_段落居中对齐不处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落居中对齐不处理 = False
        End If
        '段落小于等于设定字号不处理
        cindex = get_db3value(mytable, "Boolean_段落小于等于设定字号不处理")
        If cindex > 0 Then
            格式.Boolean_段落小于等于设定字号不处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落小于等于设定字号不处理 = False
        End If
        '段落大于等于设定字号不处理
        cindex = get_db3value(mytable, "Boolean_段落大于等于设定字号不处理")
        If cindex > 0 Then
            格式.Boolean_段落大于等于设定字号不处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落大于等于设定字号不处理 = False
        End If
        '段落小于等于设定字号值
        cindex = get_db3value(mytable, "Sng_段落小于等于设定字号值")
        ' The two font-size thresholds are in points, with defaults 10 and 18. They pair with the
        ' two Boolean_段落…设定字号不处理 flags read just above.
        If cindex > 0 Then
            格式.Sng_段落小于等于设定字号值 = CSng(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Sng_段落小于等于设定字号值 = 10
        End If
        '段落大于等于设定字号值
        cindex = get_db3value(mytable, "Sng_段落大于等于设定字号值")
        If cindex > 0 Then
            格式.Sng_段落大于等于设定字号值 = CSng(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Sng_段落大于等于设定字号值 = 18
        End If
        '段落包含1至2级大纲不处理
        cindex = get_db3value(mytable, "Boolean_段落包含1至2级大纲不处理")
        If cindex > 0 Then
            格式.Boolean_段落包含1至2级大纲不处理 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落包含1至2级大纲不处理 = False
        End If
        '段落超过长度时处理格式
        cindex = get_db3value(mytable, "Style_段落超过长度时处理格式")
        ' The Style_ columns hold integer indices, and the defaults are E_StyleIndex members.
        ' Three of these rules default to 正文处理; the field-containing rule below defaults to 忽略处理.
        If cindex > 0 Then
            格式.Style_段落超过长度时处理格式 = CInt(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Style_段落超过长度时处理格式 = E_StyleIndex.正文处理
        End If
        '段尾有标点时处理格式
        cindex = get_db3value(mytable, "Style_段尾有标点时处理格式")
        If cindex > 0 Then
            格式.Style_段尾有标点时处理格式 = CInt(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Style_段尾有标点时处理格式 = E_StyleIndex.正文处理
        End If
        '序号连续出现时处理格式
        cindex = get_db3value(mytable, "Style_序号连续出现时处理格式")
        If cindex > 0 Then
            格式.Style_序号连续出现时处理格式 = CInt(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Style_序号连续出现时处理格式 = E_StyleIndex.正文处理
        End If
        '段落包含域时处理格式
        cindex = get_db3value(mytable, "Style_段落包含域时处理格式")
        ' This is the only Style_ default that differs from the others: paragraphs containing
        ' fields default to 忽略处理.
        If cindex > 0 Then
            格式.Style_段落包含域时处理格式 = CInt(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Style_段落包含域时处理格式 = E_StyleIndex.忽略处理
        End If
        '制表位位置
        cindex = get_db3value(mytable, "Str_段落制表位位置")
        ' Tab positions are a comma-separated list in centimetres. The default "5.5,9.5" gives two
        ' stops, once the tab loop below runs.
        If cindex > 0 Then
            格式.Str_段落制表位位置 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_段落制表位位置 = "5.5,9.5"
        End If
        'Str_段落制表位对齐
        cindex = get_db3value(mytable, "Str_段落制表位对齐")
        ' The alignment is stored as a Chinese word and mapped to a WdTabAlignment value further
        ' down. Unrecognised words end up as left alignment.
        If cindex > 0 Then
            格式.Str_段落制表位对齐 = mytable.Rows(mindex).Item(cindex).ToString
        Else
            格式.Str_段落制表位对齐 = "左对齐"
        End If
        '段落添加制表位
        cindex = get_db3value(mytable, "Boolean_段落添加制表位")
        ' This flag decides whether the tab list above is applied or every tab stop is cleared.
        ' That choice is made at the end of the method.
        If cindex > 0 Then
            格式.Boolean_段落添加制表位 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落添加制表位 = False
        End If
        '段落是否选择题类型
        cindex = get_db3value(mytable, "Boolean_段落为选择题类型")
        If cindex > 0 Then
            格式.Boolean_段落为选择题类型 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_段落为选择题类型 = False
        End If
        '序号前编辑允许修正制表位
        cindex = get_db3value(mytable, "Boolean_序号前修正制表位")
        If cindex > 0 Then
            格式.Boolean_序号前修正制表位 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_序号前修正制表位 = False
        End If
        '选择题按长度自动排列
        cindex = get_db3value(mytable, "Boolean_选择题按长度自动排列")
        If cindex > 0 Then
            格式.Boolean_选择题按长度自动排列 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_选择题按长度自动排列 = False
        End If
        '选择题强制为一行排列
        cindex = get_db3value(mytable, "Boolean_选择题强制为一行排列")
        If cindex > 0 Then
            格式.Boolean_选择题强制为一行排列 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_选择题强制为一行排列 = False
        End If
        '选择题强制为一列排列
        cindex = get_db3value(mytable, "Boolean_选择题强制为一列排列")
        If cindex > 0 Then
            格式.Boolean_选择题强制为一列排列 = CBool(mytable.Rows(mindex).Item(cindex))
        Else
            格式.Boolean_选择题强制为一列排列 = False
        End If
        ' A standalone ParagraphFormat is created through the Word interop class and filled
        ' property by property. At the end it is stored on 格式.Word_Paragraphs, so later code can
        ' apply it as a whole.
        Dim mParagraphFormat As New ParagraphFormat
        With mParagraphFormat
            ' Enum-valued columns hold the integer enum value, which is assigned straight to the
            ' Word property by implicit conversion. A missing alignment column gives distributed
            ' alignment.
            cindex = get_db3value(mytable, "对齐方式")
            If cindex > 0 Then
                .Alignment = mytable.Rows(mindex).Item(cindex)
            Else
                .Alignment = WdParagraphAlignment.wdAlignParagraphDistribute
            End If
            cindex = get_db3value(mytable, "大纲级别")
            If cindex > 0 Then
                .OutlineLevel = mytable.Rows(mindex).Item(cindex)
            Else
                .OutlineLevel = WdOutlineLevel.wdOutlineLevelBodyText
            End If
            cindex = get_db3value(mytable, "文本对齐方式")
            If cindex > 0 Then
                .BaseLineAlignment = mytable.Rows(mindex).Item(cindex)
            Else
                .BaseLineAlignment = WdBaselineAlignment.wdBaselineAlignAuto
            End If
            ' The point-based indent is written first and the matching character-unit indent
            ' (字符左缩进 and the others) after it. Each one comes from its own column and defaults to
            ' 0.
            cindex = get_db3value(mytable, "左缩进磅")
            If cindex > 0 Then
                .LeftIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .LeftIndent = 0
            End If

            cindex = get_db3value(mytable, "右缩进磅")
            If cindex > 0 Then
                .RightIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .RightIndent = 0
            End If
            cindex = get_db3value(mytable, "字符左缩进")
            If cindex > 0 Then
                .CharacterUnitLeftIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .CharacterUnitLeftIndent = 0
            End If
            cindex = get_db3value(mytable, "字符右缩进")
            If cindex > 0 Then
                .CharacterUnitRightIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .CharacterUnitRightIndent = 0
            End If
            '首行缩进
            cindex = get_db3value(mytable, "首行缩进磅")
            If cindex > 0 Then
                .FirstLineIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .FirstLineIndent = 0
            End If
            cindex = get_db3value(mytable, "字符首行缩进")
            If cindex > 0 Then
                .CharacterUnitFirstLineIndent = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .CharacterUnitFirstLineIndent = 0
            End If


            ' The spacing in line units is set first. The point values read next can then override
            ' it, and for the auto case they zero it.
            cindex = get_db3value(mytable, "段前间距")
            If cindex > 0 Then
                .LineUnitBefore = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .LineUnitBefore = 0
            End If
            cindex = get_db3value(mytable, "段后间距")
            If cindex > 0 Then
                .LineUnitAfter = CSng(mytable.Rows(mindex).Item(cindex))
            Else
                .LineUnitAfter = 0
            End If
            '段前间距磅
            cindex = get_db3value(mytable, "段前间距磅")
            ' A stored value of exactly 9999998 switches on automatic spacing and zeroes both the
            ' point and line-unit values. For example, 9999998 gives SpaceBefore 0, LineUnitBefore
            ' 0 and SpaceBeforeAuto True, while 6 gives SpaceBefore 6 with auto off. CInt is used
            ' only for this comparison.
            If cindex > 0 Then
                If CInt(mytable.Rows(mindex).Item(cindex)) = 9999998 Then
                    .SpaceBefore = 0 : .LineUnitBefore = 0
                    .SpaceBeforeAuto = True
                Else
                    .SpaceBefore = CSng(mytable.Rows(mindex).Item(cindex))
                    .SpaceBeforeAuto = False
                End If
            Else
                .SpaceBefore = 0
                .SpaceBeforeAuto = False
            End If
            ' The space after the paragraph uses the same 9999998 auto switch as the space before.
            ' It also overrides the LineUnitAfter value written a few lines earlier.
            cindex = get_db3value(mytable, "段后间距磅")
            If cindex > 0 Then
                If CInt(mytable.Rows(mindex).Item(cindex)) = 9999998 Then
                    .SpaceAfter = 0 : .LineUnitAfter = 0
                    .SpaceAfterAuto = True
                Else
                    .SpaceAfter = CSng(mytable.Rows(mindex).Item(cindex))
                    .SpaceAfterAuto = False
                End If
            Else
                .SpaceAfter = 0
                .SpaceAfterAuto = False
            End If

            ' The rule has to be assigned before 行距 is read, because the next check reads
            ' .LineSpacingRule back to decide how to scale the stored spacing.
            cindex = get_db3value(mytable, "行距规则")
            If cindex > 0 Then
                .LineSpacingRule = mytable.Rows(mindex).Item(cindex)
            Else
                .LineSpacingRule = WdLineSpacing.wdLineSpaceMultiple
            End If

            'LineSpacing 这要注意固定值，倍数  行距
            If .LineSpacingRule = WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then
                ' For the at-least and exactly rules, 行距 is taken as points and used unchanged.
                ' For example, 20 means 20 pt.
                cindex = get_db3value(mytable, "行距")
                If cindex > 0 Then
                    .LineSpacing = CSng(mytable.Rows(mindex).Item(cindex))
                Else
                    .LineSpacing = 1
                End If
            Else
                ' For all other rules, 行距 is stored as a number of lines and multiplied by 12,
                ' since Word expresses multiple spacing in points with 12 pt equal to one line.
                ' For example, 1.5 becomes 18.
                cindex = get_db3value(mytable, "行距")
                If cindex > 0 Then
                    .LineSpacing = CSng(mytable.Rows(mindex).Item(cindex)) * 12
                Else
                    .LineSpacing = 12
                End If
            End If


            ' The following Word layout switches are integer-typed in the interop. The stored cell
            ' goes through CInt, so 0 and -1 pass through as Word's false and true. The defaults
            ' mix the literal 1 with False, and False converts to 0.
            cindex = get_db3value(mytable, "自动调整右缩进")

            If cindex > 0 Then
                .AutoAdjustRightIndent = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .AutoAdjustRightIndent = 1
            End If
            cindex = get_db3value(mytable, "不对齐文档网格")
            If cindex > 0 Then
                .DisableLineHeightGrid = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .DisableLineHeightGrid = 1
            End If
            ' Widow control, keep with next, keep together and page break before all default to
            ' False (0) when their columns are missing.
            cindex = get_db3value(mytable, "孤行控制")

            If cindex > 0 Then
                .WidowControl = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .WidowControl = False
            End If
            '与下段同页
            cindex = get_db3value(mytable, "与下段同页")

            If cindex > 0 Then
                .KeepWithNext = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .KeepWithNext = False
            End If
            cindex = get_db3value(mytable, "段中不分页")

            If cindex > 0 Then
                .KeepTogether = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .KeepTogether = False
            End If
            cindex = get_db3value(mytable, "段前分页")

            If cindex > 0 Then
                .PageBreakBefore = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .PageBreakBefore = False
            End If
            cindex = get_db3value(mytable, "取消行号")

            If cindex > 0 Then
                .NoLineNumber = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .NoLineNumber = False
            End If
            ' The hyphenation, East Asian line-break control and hanging punctuation columns are
            ' named after the UI option and passed straight to the Word property. Their defaults
            ' are 1.
            cindex = get_db3value(mytable, "取消断字")

            If cindex > 0 Then
                .Hyphenation = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .Hyphenation = 1
            End If
            cindex = get_db3value(mytable, "按中文习惯控制首尾字符")

            If cindex > 0 Then
                .FarEastLineBreakControl = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .FarEastLineBreakControl = 1
            End If

            ' Word wrap and half-width punctuation at line start default to False. The spacing
            ' between Chinese and Latin text or digits below defaults to 1.
            cindex = get_db3value(mytable, "允许西文在单词中间换行")

            If cindex > 0 Then
                .WordWrap = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .WordWrap = False
            End If
            cindex = get_db3value(mytable, "允许标点将溢出边界")

            If cindex > 0 Then
                .HangingPunctuation = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .HangingPunctuation = 1
            End If
            cindex = get_db3value(mytable, "允许行首标点压缩")

            If cindex > 0 Then
                .HalfWidthPunctuationOnTopOfLine = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .HalfWidthPunctuationOnTopOfLine = False
            End If
            cindex = get_db3value(mytable, "自动调整中文与西文的间距")

            If cindex > 0 Then
                .AddSpaceBetweenFarEastAndAlpha = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .AddSpaceBetweenFarEastAndAlpha = 1
            End If
            cindex = get_db3value(mytable, "自动调整中文与数字的间距")

            If cindex > 0 Then
                .AddSpaceBetweenFarEastAndDigit = CInt(mytable.Rows(mindex).Item(cindex))
            Else
                .AddSpaceBetweenFarEastAndDigit = 1
            End If
            '添加制表位
            If 格式.Boolean_段落添加制表位 Then
                ' The tab alignment word, with or without the dialog's "制表位" prefix, is mapped onto
                ' WdTabAlignment. "竖线" and "条" both map to wdAlignTabBar.
                Dim mstyle As WdTabAlignment
                Select Case 格式.Str_段落制表位对齐
                    Case "左对齐", "制表位左对齐"
                        mstyle = WdTabAlignment.wdAlignTabLeft
                    Case "居中", "制表位居中"
                        mstyle = WdTabAlignment.wdAlignTabCenter
                    Case "右对齐", "制表位右对齐"
                        mstyle = WdTabAlignment.wdAlignTabRight
                    Case "小数点", "制表位小数点", "制表位小数点对齐"
                        mstyle = WdTabAlignment.wdAlignTabDecimal
                    Case "竖线", "制表位竖线对齐"
                        mstyle = WdTabAlignment.wdAlignTabBar
                    Case "条", "制表位条对齐"
                        mstyle = WdTabAlignment.wdAlignTabBar
                    Case Else
                        mstyle = WdTabAlignment.wdAlignTabLeft
                End Select
                ' Split on commas gives the position strings. Each one is checked on its own; a
                ' blank or non-numeric entry is skipped instead of stopping the list.
                Dim mStr() As String = Split(格式.Str_段落制表位位置, ",")
                Dim n As Integer
                With .TabStops
                    ' Any exception ends the loop. Stops already added stay on the format, and the
                    ' error is not reported.
                    Try
                        ' A stop is added for the first numeric entry. After that, a stop is added
                        ' only when the entry is larger than the entry just before it in the
                        ' string, not the last stop added. For example, "5.5,3,9.5" adds 5.5 and
                        ' 9.5, because 9.5 > 3. Sng_段落制表位最大值 ends as the last position added.
                        For n = 0 To UBound(mStr)
                            ' An entry after a non-numeric one is added: "5.5,abc,9.5" adds 5.5
                            ' and 9.5.
                            If IsNumeric(mStr(n)) Then
                                If n = 0 Then
                                    格式.Sng_段落制表位最大值 = CSng(mStr(n))
                                    ' Positions are converted from centimetres to points with the
                                    ' Word Application's CentimetersToPoints, because TabStops.Add
                                    ' takes points. Space is always used as the leader character.
                                    .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), mstyle, WdTabLeader.wdTabLeaderSpaces)
                                ElseIf Not IsNumeric(mStr(n - 1)) OrElse CSng(mStr(n)) > CSng(mStr(n - 1)) Then
                                    格式.Sng_段落制表位最大值 = CSng(mStr(n))
                                    .Add(.Application.CentimetersToPoints(格式.Sng_段落制表位最大值), mstyle, WdTabLeader.wdTabLeaderSpaces)
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try

                End With
            Else
                ' With tab stops turned off, the format explicitly clears every tab stop. Applying
                ' the format therefore removes existing stops instead of keeping them.
                .TabStops.ClearAll()
            End If

        End With
        格式.Word_Paragraphs = mParagraphFormat
        ' 格式 is passed ByVal and changed throughout, so callers must use the returned value to see
        ' the loaded fields.
        Return 格式
    End Function

End Class
