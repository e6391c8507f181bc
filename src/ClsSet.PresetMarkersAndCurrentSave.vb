Partial Public Class ClsSet
    ''' <summary>
    ''' Holds the first character of each custom marker text, joined in a fixed order: 自定义1 to
    ''' 自定义12, then 自定义扩展1 to 自定义扩展30. Position n in the string therefore belongs to the nth
    ''' category in that order. It is rebuilt by 段落样式加载后_统一修正处理特征.
    ''' </summary>
    Public Str_全部自定义特征字符串首字 As String

    ''' <summary>
    ''' Runs over the freshly loaded style fields and changes them in place, in three steps. First
    ''' it rewrites marker texts. Next it switches processing on for the fixed categories. Last it
    ''' rebuilds the first-character index of the 42 custom categories. Any exception stops the
    ''' remaining steps, and assignments already made are kept.
    ''' </summary>
    Private Sub 段落样式加载后_统一修正处理特征()
        Try
            中文_表标题.Str_特征字符串 = "表"

            ' The combined marker is swapped for the spaced heading text only on an exact match.
            ' Any other value the user saved is left alone.
            If Me.中文_目录.Str_特征字符串 = "（附/图、表）目录" Then
                Me.中文_目录.Str_特征字符串 = "目  录"
            End If
            ' Same exact-match rule as the contents marker: only the combined text is replaced,
            ' and custom values survive.
            If Me.中文_附件.Str_特征字符串 = "附件附录" Then
                Me.中文_附件.Str_特征字符串 = "附  件"
            End If

            中文_段落.Boolean_是否处理 = True
            正文处理.Boolean_是否处理 = True

            目录_主目录1级.Boolean_是否处理 = True
            目录_主目录2级.Boolean_是否处理 = True
            目录_主目录3级.Boolean_是否处理 = True
            目录_图表目录1级.Boolean_是否处理 = True
            目录_英文1级.Boolean_是否处理 = True
            目录_英文2级.Boolean_是否处理 = True
            目录_英文3级.Boolean_是否处理 = True

            浮动式图形.Boolean_是否处理 = True
            嵌入式图形.Boolean_是否处理 = True

            中文_页眉.Boolean_是否处理 = True
            中文_页脚.Boolean_是否处理 = True

            中文_脚注.Boolean_是否处理 = True
            中文_尾注.Boolean_是否处理 = True

            ' Left gives the first character of each marker, or "" for an empty or Nothing marker.
            ' With all 42 markers non-empty, the result is 42 characters long.
            Me.Str_全部自定义特征字符串首字 = Left(自定义1.Str_特征字符串, 1) & Left(自定义2.Str_特征字符串, 1) & Left(自定义3.Str_特征字符串, 1) &
                                            Left(自定义4.Str_特征字符串, 1) & Left(自定义5.Str_特征字符串, 1) & Left(自定义6.Str_特征字符串, 1) &
                                            Left(自定义7.Str_特征字符串, 1) & Left(自定义8.Str_特征字符串, 1) & Left(自定义9.Str_特征字符串, 1) &
                                            Left(自定义10.Str_特征字符串, 1) & Left(自定义11.Str_特征字符串, 1) & Left(自定义12.Str_特征字符串, 1) &
                                            Left(自定义扩展1.Str_特征字符串, 1) & Left(自定义扩展2.Str_特征字符串, 1) & Left(自定义扩展3.Str_特征字符串, 1) &
                                            Left(自定义扩展4.Str_特征字符串, 1) & Left(自定义扩展5.Str_特征字符串, 1) & Left(自定义扩展6.Str_特征字符串, 1) &
                                            Left(自定义扩展7.Str_特征字符串, 1) & Left(自定义扩展8.Str_特征字符串, 1) & Left(自定义扩展9.Str_特征字符串, 1) &
                                            Left(自定义扩展10.Str_特征字符串, 1) & Left(自定义扩展11.Str_特征字符串, 1) & Left(自定义扩展12.Str_特征字符串, 1) &
                                            Left(自定义扩展13.Str_特征字符串, 1) & Left(自定义扩展14.Str_特征字符串, 1) & Left(自定义扩展15.Str_特征字符串, 1) &
                                            Left(自定义扩展16.Str_特征字符串, 1) & Left(自定义扩展17.Str_特征字符串, 1) & Left(自定义扩展18.Str_特征字符串, 1) &
                                            Left(自定义扩展19.Str_特征字符串, 1) & Left(自定义扩展20.Str_特征字符串, 1) & Left(自定义扩展21.Str_特征字符串, 1) &
                                            Left(自定义扩展22.Str_特征字符串, 1) & Left(自定义扩展23.Str_特征字符串, 1) & Left(自定义扩展24.Str_特征字符串, 1) &
                                            Left(自定义扩展25.Str_特征字符串, 1) & Left(自定义扩展26.Str_特征字符串, 1) & Left(自定义扩展27.Str_特征字符串, 1) &
                                            Left(自定义扩展28.Str_特征字符串, 1) & Left(自定义扩展29.Str_特征字符串, 1) & Left(自定义扩展30.Str_特征字符串, 1)
            ' 42 is the number of custom categories, 12 basic plus 30 extended, at one character
            ' each. The threshold therefore tests whether every category contributed a character.
            If Len(Str_全部自定义特征字符串首字) < 42 Then
                ' Each category whose first character compares equal to "" gets the placeholder
                ' marker "无". The 42 checks are independent, so several categories can be changed
                ' in one pass.
                If Left(自定义1.Str_特征字符串, 1) = "" Then
                    自定义1.Str_特征字符串 = "无"
                End If
                If Left(自定义2.Str_特征字符串, 1) = "" Then
                    自定义2.Str_特征字符串 = "无"
                End If
                If Left(自定义3.Str_特征字符串, 1) = "" Then
                    自定义3.Str_特征字符串 = "无"
                End If
                If Left(自定义4.Str_特征字符串, 1) = "" Then
                    自定义4.Str_特征字符串 = "无"
                End If
                If Left(自定义5.Str_特征字符串, 1) = "" Then
                    自定义5.Str_特征字符串 = "无"
                End If
                If Left(自定义6.Str_特征字符串, 1) = "" Then
                    自定义6.Str_特征字符串 = "无"
                End If
                If Left(自定义7.Str_特征字符串, 1) = "" Then
                    自定义7.Str_特征字符串 = "无"
                End If
                If Left(自定义8.Str_特征字符串, 1) = "" Then
                    自定义8.Str_特征字符串 = "无"
                End If
                If Left(自定义9.Str_特征字符串, 1) = "" Then
                    自定义9.Str_特征字符串 = "无"
                End If
                If Left(自定义10.Str_特征字符串, 1) = "" Then
                    自定义10.Str_特征字符串 = "无"
                End If
                If Left(自定义11.Str_特征字符串, 1) = "" Then
                    自定义11.Str_特征字符串 = "无"
                End If
                If Left(自定义12.Str_特征字符串, 1) = "" Then
                    自定义12.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展1.Str_特征字符串, 1) = "" Then
                    自定义扩展1.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展2.Str_特征字符串, 1) = "" Then
                    自定义扩展2.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展3.Str_特征字符串, 1) = "" Then
                    自定义扩展3.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展4.Str_特征字符串, 1) = "" Then
                    自定义扩展4.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展5.Str_特征字符串, 1) = "" Then
                    自定义扩展5.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展6.Str_特征字符串, 1) = "" Then
                    自定义扩展6.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展7.Str_特征字符串, 1) = "" Then
                    自定义扩展7.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展8.Str_特征字符串, 1) = "" Then
                    自定义扩展8.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展9.Str_特征字符串, 1) = "" Then
                    自定义扩展9.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展10.Str_特征字符串, 1) = "" Then
                    自定义扩展10.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展11.Str_特征字符串, 1) = "" Then
                    自定义扩展11.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展12.Str_特征字符串, 1) = "" Then
                    自定义扩展12.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展13.Str_特征字符串, 1) = "" Then
                    自定义扩展13.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展14.Str_特征字符串, 1) = "" Then
                    自定义扩展14.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展15.Str_特征字符串, 1) = "" Then
                    自定义扩展15.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展16.Str_特征字符串, 1) = "" Then
                    自定义扩展16.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展17.Str_特征字符串, 1) = "" Then
                    自定义扩展17.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展18.Str_特征字符串, 1) = "" Then
                    自定义扩展18.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展19.Str_特征字符串, 1) = "" Then
                    自定义扩展19.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展20.Str_特征字符串, 1) = "" Then
                    自定义扩展20.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展21.Str_特征字符串, 1) = "" Then
                    自定义扩展21.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展22.Str_特征字符串, 1) = "" Then
                    自定义扩展22.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展23.Str_特征字符串, 1) = "" Then
                    自定义扩展23.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展24.Str_特征字符串, 1) = "" Then
                    自定义扩展24.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展25.Str_特征字符串, 1) = "" Then
                    自定义扩展25.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展26.Str_特征字符串, 1) = "" Then
                    自定义扩展26.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展27.Str_特征字符串, 1) = "" Then
                    自定义扩展27.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展28.Str_特征字符串, 1) = "" Then
                    自定义扩展28.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展29.Str_特征字符串, 1) = "" Then
                    自定义扩展29.Str_特征字符串 = "无"
                End If
                If Left(自定义扩展30.Str_特征字符串, 1) = "" Then
                    自定义扩展30.Str_特征字符串 = "无"
                End If
                ' Rebuilt after the placeholders are filled in, so the index reflects the
                ' corrected marker texts. The order matches the first build, which keeps character
                ' positions stable.
                Me.Str_全部自定义特征字符串首字 = Left(自定义1.Str_特征字符串, 1) & Left(自定义2.Str_特征字符串, 1) & Left(自定义3.Str_特征字符串, 1) &
                                                Left(自定义4.Str_特征字符串, 1) & Left(自定义5.Str_特征字符串, 1) & Left(自定义6.Str_特征字符串, 1) &
                                                Left(自定义7.Str_特征字符串, 1) & Left(自定义8.Str_特征字符串, 1) & Left(自定义9.Str_特征字符串, 1) &
                                                Left(自定义10.Str_特征字符串, 1) & Left(自定义11.Str_特征字符串, 1) & Left(自定义12.Str_特征字符串, 1) &
                                                Left(自定义扩展1.Str_特征字符串, 1) & Left(自定义扩展2.Str_特征字符串, 1) & Left(自定义扩展3.Str_特征字符串, 1) &
                                                Left(自定义扩展4.Str_特征字符串, 1) & Left(自定义扩展5.Str_特征字符串, 1) & Left(自定义扩展6.Str_特征字符串, 1) &
                                                Left(自定义扩展7.Str_特征字符串, 1) & Left(自定义扩展8.Str_特征字符串, 1) & Left(自定义扩展9.Str_特征字符串, 1) &
                                                Left(自定义扩展10.Str_特征字符串, 1) & Left(自定义扩展11.Str_特征字符串, 1) & Left(自定义扩展12.Str_特征字符串, 1) &
                                                Left(自定义扩展13.Str_特征字符串, 1) & Left(自定义扩展14.Str_特征字符串, 1) & Left(自定义扩展15.Str_特征字符串, 1) &
                                                Left(自定义扩展16.Str_特征字符串, 1) & Left(自定义扩展17.Str_特征字符串, 1) & Left(自定义扩展18.Str_特征字符串, 1) &
                                                Left(自定义扩展19.Str_特征字符串, 1) & Left(自定义扩展20.Str_特征字符串, 1) & Left(自定义扩展21.Str_特征字符串, 1) &
                                                Left(自定义扩展22.Str_特征字符串, 1) & Left(自定义扩展23.Str_特征字符串, 1) & Left(自定义扩展24.Str_特征字符串, 1) &
                                                Left(自定义扩展25.Str_特征字符串, 1) & Left(自定义扩展26.Str_特征字符串, 1) & Left(自定义扩展27.Str_特征字符串, 1) &
                                                Left(自定义扩展28.Str_特征字符串, 1) & Left(自定义扩展29.Str_特征字符串, 1) & Left(自定义扩展30.Str_特征字符串, 1)
            End If
        Catch er As Exception
            ' The exception is reported in a system-modal box and then swallowed. The caller
            ' carries on with whatever field values were set before the failure.
            MsgBox(er.Message & vbLf & "读取格式参数统一修正处理特征出错，软件已经升级，请另存参数再启动程序，WWW.DOCFORMAT.EXAMPLE！",
                   MsgBoxStyle.SystemModal)
        End Try
    End Sub

    ''' <summary>
    ''' Writes Public_当前使用的格式 as one row of the Style table in the SQLite file at dir, replacing any
    ''' row with the same 名称. It then synchronises 使用格式 from Public_当前使用的格式. The 使用格式 argument is
    ''' only the target of that sync, never the data written. Nothing is written unless the file
    ''' already contains a Style table.
    ''' </summary>
    Public Sub DB3通过Public_当前使用的格式保存(dir As String, 使用格式 As Struct_自定义格式)
        Try
            ' A missing file is created empty first, so the connection below opens an existing
            ' database file.
            If System.IO.File.Exists(dir) = False Then
                System.Data.SQLite.SQLiteConnection.CreateFile(dir)
            End If

            ' The connection string uses only the file path, so dir must not contain characters
            ' that break the Data Source value.
            Using m_dbConnection As New System.Data.SQLite.SQLiteConnection("Data Source=" & dir)

            ' A new connection starts closed. The check just guards the Open call.
            If m_dbConnection.State <> ConnectionState.Open Then
                m_dbConnection.Open()
            End If
            Using command As New System.Data.SQLite.SQLiteCommand()
            command.Connection = m_dbConnection
            ' Looks up the table by name in sqlite_master. The save proceeds only when this lookup
            ' returns "Style", and otherwise the method does nothing further.
            command.CommandText = "SELECT name FROM sqlite_master WHERE  name='Style'"
            Dim result As String = Convert.ToString(command.ExecuteScalar())
            If result = "Style" Then
                ' Deleting by name before inserting makes the save act as a replace. Saving the
                ' same style twice leaves one row, not two.
                command.CommandText = "delete from Style where 名称=?"
                ' A Nothing name is bound as an empty string, so unnamed styles share the "" key.
                command.Parameters.Add(New System.Data.SQLite.SQLiteParameter() With {.Value = If(Public_当前使用的格式.Name, "")})
                command.ExecuteNonQuery()
                ' The same command object is reused for the insert. Clearing removes the delete's
                ' parameter so the insert's positional placeholders are filled from the first
                ' parameter on.
                command.Parameters.Clear()
                ' Placeholders are positional. Parameters added for this statement must follow
                ' this exact column order, or values land in the wrong columns.
                command.CommandText = "INSERT INTO  Style(名称,对齐方式,大纲级别,文本对齐方式,左缩进磅,右缩进磅,字符左缩进,字符右缩进," &
                             "首行缩进磅,字符首行缩进,段前间距磅,段后间距磅,段前间距,段后间距,行距规则,行距,自动调整右缩进," &
                             "不对齐文档网格,孤行控制,与下段同页,段中不分页,段前分页,取消行号,取消断字,按中文习惯控制首尾字符," &
                             " 允许西文在单词中间换行, 允许标点将溢出边界,允许行首标点压缩,自动调整中文与西文的间距," &
                             " 自动调整中文与数字的间距,Color_颜色,Str_Font_西文字体,Str_Font_序号西文字体,Font_中文字体," &
                             "Font_序号中文字体,Boolean_是否显示,Boolean_是否处理,Boolean_忽略处理,Boolean_模糊处理," &
                             "Boolean_序号单独处理,Len_判断长度,Boolean_是否分节,Boolean_段落包含域时处理格式," &
                             " Boolean_与样式关联,Str_特征字符串,Boolean_自动修正序号后空格,Str_序号后空格," &
                             " Boolean_修正序号要求分隔符,Boolean_序号连续出现时处理格式,Boolean_段尾有标点时处理格式," &
                             " Str_段尾标点,Boolean_保留上标, Boolean_保留下标,Boolean_保留斜体,Boolean_保留下划线," &
                             " Boolean_保留加粗,Boolean_保留删除线,Boolean_首个编号分节,Boolean_向下检测1个段落," &
                             "Boolean_向上检测1个段落,Boolean_英文标题,Boolean_段落右对齐不处理,Boolean_段落居中对齐不处理," &
                             "Boolean_段落小于等于设定字号不处理,Boolean_段落大于等于设定字号不处理,Sng_段落小于等于设定字号值," &
                             "Sng_段落大于等于设定字号值,Boolean_段落包含1至2级大纲不处理,Style_段落超过长度时处理格式," &
                             "Style_段尾有标点时处理格式,Style_序号连续出现时处理格式,Style_段落包含域时处理格式,Str_段落制表位位置," &
                             "Str_段落制表位对齐,Boolean_段落添加制表位,Boolean_段落为选择题类型,Boolean_序号前修正制表位," &
                             "Boolean_选择题按长度自动排列,Boolean_选择题强制为一行排列,Boolean_选择题强制为一列排列)" &
                             "values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," &
                             "?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                ' Receives the prepared insert command and the current style to be written. After
                ' it returns, 使用格式 is synchronised from Public_当前使用的格式, in that order, so the sync
                ' happens after the row is saved.
                DB3单个字体段落样式保存(command, Public_当前使用的格式)
                单一结构通过Public_当前使用的格式同步(使用格式)
                ' The command and connection are released here, after both the write and the sync
                ' finish; on any other path the Using blocks release them.
                command.Dispose()
                ' Close runs only if the connection is still open.
                If m_dbConnection.State = ConnectionState.Open Then
                    m_dbConnection.Close()
                End If
            End If
            End Using
            End Using
        Catch er As Exception
            ' Any failure, whether opening the file, querying, deleting, inserting or syncing, is
            ' shown to the user and swallowed. The caller gets no error signal.
            MsgBox(er.Message & vbLf & "，DB3通过Public_当前使用的格式保存失败", MsgBoxStyle.SystemModal)
        End Try
    End Sub

End Class
