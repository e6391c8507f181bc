Partial Public Class ClsSet
    ''' <summary>
    ''' Binds one formatting profile to named parameters on the caller's SQLite command and then
    ''' runs that command once. The caller must already have set the command's connection and SQL
    ''' text, with a placeholder for every name added here. Word paragraph settings are read from
    ''' 格式.Word_Paragraphs first; colour, fonts and the processing switches for headings, numbering,
    ''' tab stops and multiple-choice layout follow. Parameters are only appended and never cleared,
    ''' so a command that already holds parameters from an earlier call keeps them next to the new
    ''' ones.
    ''' </summary>
    Public Sub DB3单个字体段落样式保存(ByVal cmd As System.Data.SQLite.SQLiteCommand, ByVal 格式 As Struct_自定义格式)
        ' 保存段落
        cmd.Parameters.Add("@名称", System.Data.DbType.String).Value = 格式.Name
        ' The With block reads every paragraph value from one object, and enum values such as
        ' alignment and outline level are stored as their integer codes in Int64 columns.
        With 格式.Word_Paragraphs
            cmd.Parameters.Add("@对齐方式", System.Data.DbType.Int64).Value = .Alignment
            cmd.Parameters.Add("@大纲级别", System.Data.DbType.Int64).Value = .OutlineLevel
            cmd.Parameters.Add("@文本对齐方式", System.Data.DbType.Int64).Value = .BaseLineAlignment
            ' Indents are kept in two forms, points and character units, and both are stored as
            ' Single so fractional values survive.
            cmd.Parameters.Add("@左缩进磅", System.Data.DbType.Single).Value = .LeftIndent
            cmd.Parameters.Add("@右缩进磅", System.Data.DbType.Single).Value = .RightIndent
            cmd.Parameters.Add("@字符左缩进", System.Data.DbType.Single).Value = .CharacterUnitLeftIndent
            cmd.Parameters.Add("@字符右缩进", System.Data.DbType.Single).Value = .CharacterUnitRightIndent
            cmd.Parameters.Add("@首行缩进磅", System.Data.DbType.Single).Value = .FirstLineIndent
            cmd.Parameters.Add("@字符首行缩进", System.Data.DbType.Single).Value = .CharacterUnitFirstLineIndent
            ' When spacing before is automatic, the point column gets the fixed marker 9999998
            ' instead of a measurement, stored as Int64 rather than Single, so any reader must
            ' test for this marker before treating the column as points.
            If .SpaceBeforeAuto = True Then
                cmd.Parameters.Add("@段前间距磅", System.Data.DbType.Int64).Value = 9999998
            Else
                cmd.Parameters.Add("@段前间距磅", System.Data.DbType.Single).Value = .SpaceBefore
            End If
            ' Space after follows the same rule, decided by its own auto flag and independently of
            ' the before flag.
            If .SpaceAfterAuto = True Then
                cmd.Parameters.Add("@段后间距磅", System.Data.DbType.Int64).Value = 9999998
            Else
                cmd.Parameters.Add("@段后间距磅", System.Data.DbType.Single).Value = .SpaceAfter
            End If
            ' The line-unit columns follow the same auto flags and receive 0 when spacing is
            ' automatic, so an automatic profile is recognised by the point columns' marker, not
            ' by these zeros.
            If .SpaceBeforeAuto = True Then
                cmd.Parameters.Add("@段前间距", System.Data.DbType.Single).Value = 0
            Else
                cmd.Parameters.Add("@段前间距", System.Data.DbType.Single).Value = .LineUnitBefore
            End If
            If .SpaceAfterAuto = True Then
                cmd.Parameters.Add("@段后间距", System.Data.DbType.Single).Value = 0
            Else
                cmd.Parameters.Add("@段后间距", System.Data.DbType.Single).Value = .LineUnitAfter
            End If
            ' The rule code is saved first because a reader needs it to interpret the @行距 value
            ' stored next.
            cmd.Parameters.Add("@行距规则", System.Data.DbType.Int64).Value = .LineSpacingRule
            If .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceAtLeast Or .LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceExactly Then
                cmd.Parameters.Add("@行距", System.Data.DbType.Single).Value = .LineSpacing
            Else
                ' Every other rule stores the spacing divided by 12, so a LineSpacing of 18 is
                ' saved as 1.5 and 24 as 2, while under the at-least and exact rules an 18 stays 18.
                cmd.Parameters.Add("@行距", System.Data.DbType.Single).Value = .LineSpacing / 12
            End If
            ' Pagination and East Asian typography flags are stored as Int16, and because
            ' parameters are matched by name, their order here need not follow the column order in
            ' the SQL text.
            cmd.Parameters.Add("@自动调整右缩进", System.Data.DbType.Int16).Value = .AutoAdjustRightIndent
            cmd.Parameters.Add("@不对齐文档网格", System.Data.DbType.Int16).Value = .DisableLineHeightGrid
            cmd.Parameters.Add("@孤行控制", System.Data.DbType.Int16).Value = .WidowControl
            cmd.Parameters.Add("@与下段同页", System.Data.DbType.Int16).Value = .KeepWithNext
            cmd.Parameters.Add("@段中不分页", System.Data.DbType.Int16).Value = .KeepTogether
            cmd.Parameters.Add("@段前分页", System.Data.DbType.Int16).Value = .PageBreakBefore
            cmd.Parameters.Add("@取消行号", System.Data.DbType.Int16).Value = .NoLineNumber
            cmd.Parameters.Add("@取消断字", System.Data.DbType.Int16).Value = .Hyphenation
            cmd.Parameters.Add("@按中文习惯控制首尾字符", System.Data.DbType.Int16).Value = .FarEastLineBreakControl
            cmd.Parameters.Add("@允许西文在单词中间换行", System.Data.DbType.Int16).Value = .WordWrap
            cmd.Parameters.Add("@允许标点将溢出边界", System.Data.DbType.Int16).Value = .HangingPunctuation
            cmd.Parameters.Add("@允许行首标点压缩", System.Data.DbType.Int16).Value = .HalfWidthPunctuationOnTopOfLine
            cmd.Parameters.Add("@自动调整中文与西文的间距", System.Data.DbType.Int16).Value = .AddSpaceBetweenFarEastAndAlpha
            cmd.Parameters.Add("@自动调整中文与数字的间距", System.Data.DbType.Int16).Value = .AddSpaceBetweenFarEastAndDigit
        End With

        ' One converter serves both Chinese fonts, which are whole Font objects, while the western
        ' fonts are already plain strings and are saved unchanged.
        Dim myFontConverter As System.ComponentModel.TypeConverter _
               = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        ' ToArgb packs alpha, red, green and blue into one signed 32-bit integer, so opaque
        ' colours are negative, e.g. opaque red gives -65536, and the Int64 column holds that
        ' value without loss.
        cmd.Parameters.Add("@Color_颜色", System.Data.DbType.Int64).Value = 格式.Color_颜色.ToArgb
        cmd.Parameters.Add("@Str_Font_西文字体", System.Data.DbType.String).Value = 格式.Str_Font_西文字体
        cmd.Parameters.Add("@Str_Font_序号西文字体", System.Data.DbType.String).Value = 格式.Str_Font_序号西文字体
        ' ConvertToInvariantString writes the font as culture-independent text, so the same
        ' converter can turn it back into a Font whatever locale the machine uses.
        cmd.Parameters.Add("@Font_中文字体", System.Data.DbType.String).Value = myFontConverter.ConvertToInvariantString(格式.Font_中文字体)
        cmd.Parameters.Add("@Font_序号中文字体", System.Data.DbType.String).Value = myFontConverter.ConvertToInvariantString(格式.Font_序号中文字体)
        ' The processing switches are saved as one Int16 flag per option, and the length threshold
        ' sits among them in an Int64 column.
        cmd.Parameters.Add("@Boolean_是否显示", System.Data.DbType.Int16).Value = 格式.Boolean_是否显示
        cmd.Parameters.Add("@Boolean_是否处理", System.Data.DbType.Int16).Value = 格式.Boolean_是否处理
        cmd.Parameters.Add("@Boolean_忽略处理", System.Data.DbType.Int16).Value = 格式.Boolean_忽略处理
        cmd.Parameters.Add("@Boolean_模糊处理", System.Data.DbType.Int16).Value = 格式.Boolean_模糊处理
        cmd.Parameters.Add("@Boolean_序号单独处理", System.Data.DbType.Int16).Value = 格式.Boolean_序号单独处理
        cmd.Parameters.Add("@Len_判断长度", System.Data.DbType.Int64).Value = 格式.Len_判断长度
        cmd.Parameters.Add("@Boolean_是否分节", System.Data.DbType.Int16).Value = 格式.Boolean_是否分节
        cmd.Parameters.Add("@Boolean_段落包含域时处理格式", System.Data.DbType.Int16).Value = 格式.Boolean_段落包含域时处理格式
        cmd.Parameters.Add("@Boolean_与样式关联", System.Data.DbType.Int16).Value = 格式.Boolean_与样式关联
        ' The feature string, the text after the number and the end-of-paragraph punctuation are
        ' stored as plain text exactly as the profile holds them.
        cmd.Parameters.Add("@Str_特征字符串", System.Data.DbType.String).Value = 格式.Str_特征字符串
        cmd.Parameters.Add("@Boolean_自动修正序号后空格", System.Data.DbType.Int16).Value = 格式.Boolean_自动修正序号后空格
        cmd.Parameters.Add("@Str_序号后空格", System.Data.DbType.String).Value = 格式.Str_序号后空格
        cmd.Parameters.Add("@Boolean_修正序号要求分隔符", System.Data.DbType.Int16).Value = 格式.Boolean_修正序号要求分隔符

        cmd.Parameters.Add("@Boolean_序号连续出现时处理格式", System.Data.DbType.Int16).Value = 格式.Boolean_序号连续出现时处理格式
        cmd.Parameters.Add("@Boolean_段尾有标点时处理格式", System.Data.DbType.Int16).Value = 格式.Boolean_段尾有标点时处理格式
        cmd.Parameters.Add("@Str_段尾标点", System.Data.DbType.String).Value = 格式.Str_段尾标点


        ' These six character-formatting flags are stored independently of each other, each as
        ' Int16.
        cmd.Parameters.Add("@Boolean_保留上标", System.Data.DbType.Int16).Value = 格式.Boolean_保留上标
        cmd.Parameters.Add("@Boolean_保留下标", System.Data.DbType.Int16).Value = 格式.Boolean_保留下标
        cmd.Parameters.Add("@Boolean_保留斜体", System.Data.DbType.Int16).Value = 格式.Boolean_保留斜体
        cmd.Parameters.Add("@Boolean_保留下划线", System.Data.DbType.Int16).Value = 格式.Boolean_保留下划线
        cmd.Parameters.Add("@Boolean_保留加粗", System.Data.DbType.Int16).Value = 格式.Boolean_保留加粗
        cmd.Parameters.Add("@Boolean_保留删除线", System.Data.DbType.Int16).Value = 格式.Boolean_保留删除线


        cmd.Parameters.Add("@Boolean_首个编号分节", System.Data.DbType.Int16).Value = 格式.Boolean_首个编号分节
        cmd.Parameters.Add("@Boolean_向下检测1个段落", System.Data.DbType.Int16).Value = 格式.Boolean_向下检测1个段落
        cmd.Parameters.Add("@Boolean_向上检测1个段落", System.Data.DbType.Int16).Value = 格式.Boolean_向上检测1个段落

        cmd.Parameters.Add("@Boolean_英文标题", System.Data.DbType.Int16).Value = 格式.Boolean_英文标题


        ' The two font-size thresholds are stored as Single next to the flags that switch them on,
        ' so a size value is kept even while its flag is off.
        cmd.Parameters.Add("@Boolean_段落右对齐不处理", System.Data.DbType.Int16).Value = 格式.Boolean_段落右对齐不处理
        cmd.Parameters.Add("@Boolean_段落居中对齐不处理", System.Data.DbType.Int16).Value = 格式.Boolean_段落居中对齐不处理
        cmd.Parameters.Add("@Boolean_段落小于等于设定字号不处理", System.Data.DbType.Int16).Value = 格式.Boolean_段落小于等于设定字号不处理
        cmd.Parameters.Add("@Boolean_段落大于等于设定字号不处理", System.Data.DbType.Int16).Value = 格式.Boolean_段落大于等于设定字号不处理
        cmd.Parameters.Add("@Sng_段落小于等于设定字号值", System.Data.DbType.Single).Value = 格式.Sng_段落小于等于设定字号值
        cmd.Parameters.Add("@Sng_段落大于等于设定字号值", System.Data.DbType.Single).Value = 格式.Sng_段落大于等于设定字号值
        cmd.Parameters.Add("@Boolean_段落包含1至2级大纲不处理", System.Data.DbType.Int16).Value = 格式.Boolean_段落包含1至2级大纲不处理

        ' The Style_ options are stored as Int16 codes, so their values must fit in the Int16
        ' range.
        cmd.Parameters.Add("@Style_段落超过长度时处理格式", System.Data.DbType.Int16).Value = 格式.Style_段落超过长度时处理格式
        cmd.Parameters.Add("@Style_段尾有标点时处理格式", System.Data.DbType.Int16).Value = 格式.Style_段尾有标点时处理格式
        cmd.Parameters.Add("@Style_序号连续出现时处理格式", System.Data.DbType.Int16).Value = 格式.Style_序号连续出现时处理格式
        cmd.Parameters.Add("@Style_段落包含域时处理格式", System.Data.DbType.Int16).Value = 格式.Style_段落包含域时处理格式
        ' Tab stop positions and alignments are each kept as a single string, so a profile with
        ' several tab stops relies on the strings' own format to keep positions and alignments
        ' paired.
        cmd.Parameters.Add("@Str_段落制表位位置", System.Data.DbType.String).Value = 格式.Str_段落制表位位置
        cmd.Parameters.Add("@Str_段落制表位对齐", System.Data.DbType.String).Value = 格式.Str_段落制表位对齐

        cmd.Parameters.Add("@Boolean_段落添加制表位", System.Data.DbType.Int16).Value = 格式.Boolean_段落添加制表位
        ' The three multiple-choice layout flags are saved separately, so the table can hold a
        ' combination with more than one of them set, and this method does not check them against
        ' each other.
        cmd.Parameters.Add("@Boolean_段落为选择题类型", System.Data.DbType.Int16).Value = 格式.Boolean_段落为选择题类型
        cmd.Parameters.Add("@Boolean_序号前修正制表位", System.Data.DbType.Int16).Value = 格式.Boolean_序号前修正制表位
        cmd.Parameters.Add("@Boolean_选择题按长度自动排列", System.Data.DbType.Int16).Value = 格式.Boolean_选择题按长度自动排列
        cmd.Parameters.Add("@Boolean_选择题强制为一行排列", System.Data.DbType.Int16).Value = 格式.Boolean_选择题强制为一行排列
        cmd.Parameters.Add("@Boolean_选择题强制为一列排列", System.Data.DbType.Int16).Value = 格式.Boolean_选择题强制为一列排列
        ' Runs the command once with every parameter bound, and any SQLite error, such as a
        ' missing column, reaches the caller because nothing here catches it.
        cmd.ExecuteNonQuery()
    End Sub


End Class
