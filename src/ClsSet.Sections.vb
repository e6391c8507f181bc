Imports System
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports System.IO
Imports System.Drawing.Color
Imports System.Drawing

Partial Public Class ClsSet

#Region "篇章节定义参数"
    Public KeyWords As Struct_关键字符串
    Public 中文_第X篇 As Struct_自定义格式
    Public 中文_第X章 As Struct_自定义格式
    Public 中文_第X节 As Struct_自定义格式
    Public C_章与节 As Struct_章与节
    Public C_歧义编号 As Struct_歧义编号
#End Region

#Region "章与节参数"
    ''' <summary>
    ''' Fills C_章与节, C_歧义编号 and the three 中文_第X feature strings from the first row of the Section
    ''' table in the database file at dir. A column is used only when get_db3value returns a value
    ''' above zero; otherwise the default written on the same line applies. If the file or the table
    ''' is missing, the method returns early and every field keeps its current value, so no defaults
    ''' are applied in that case. WFS1 is consulted only for its KeyWords list.
    ''' </summary>
    Public Sub DB3读取参数_章与节(ByVal dir As String, ByVal WFS1 As ClsSet)
        Try
            ' A missing file is created empty, so the table check below finds nothing and the
            ' method exits without assigning any setting.
            If Not File.Exists(dir) Then
                SQLite.SQLiteConnection.CreateFile(dir)
            End If
            Using conn As New SQLite.SQLiteConnection("Data Source=" & dir)
            If conn.State <> ConnectionState.Open Then
                conn.Open()
            End If
            Using mycmd As New SQLite.SQLiteCommand
            mycmd.Connection = conn

            ' ExecuteScalar gives no value when no table is named Section. Convert.ToString turns
            ' that into an empty string, which VB string comparison treats as equal to Nothing, so
            ' the early exit is taken.
            mycmd.CommandText = "SELECT name FROM sqlite_master WHERE  name='Section'"
            Dim qr As String = Convert.ToString(mycmd.ExecuteScalar())
            If qr = Nothing Then
                '没有建立过此表
                Exit Sub
            End If
            mycmd.CommandText = "SELECT *  FROM   Section"
            ' The whole table is loaded, but only Rows(0) is ever read. If the table exists with
            ' no rows, Rows(0) throws and control goes straight to the Catch.
            Using Da1 = New SQLite.SQLiteDataAdapter("select * from Section", conn)
            Dim DS1 = New DataSet()
            Da1.Fill(DS1, "Section")
            Dim DTtable1 As DataTable = DS1.Tables("Section")
            ' Each setting follows the same pattern: look up the column, take Rows(0) at that
            ' position when the result is above zero, otherwise assign the default.
            Dim ID As Integer = get_db3value(DTtable1, "篇识别首字")
            If ID > 0 Then C_章与节.篇识别首字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.篇识别首字 = "第"
            ID = get_db3value(DTtable1, "篇识别次字")
            If ID > 0 Then C_章与节.篇识别次字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.篇识别次字 = "篇卷"
            ID = get_db3value(DTtable1, "章识别首字")
            If ID > 0 Then C_章与节.章识别首字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.章识别首字 = "第"
            ID = get_db3value(DTtable1, "章识别次字")
            If ID > 0 Then C_章与节.章识别次字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.章识别次字 = "章"
            ID = get_db3value(DTtable1, "节识别首字")
            If ID > 0 Then C_章与节.节识别首字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.节识别首字 = "第"
            ID = get_db3value(DTtable1, "节识别次字")
            If ID > 0 Then C_章与节.节识别次字 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.节识别次字 = "节"
            ID = get_db3value(DTtable1, "中文编号长度")
            ' CInt throws on a null or non-numeric cell. The Catch then skips every later setting,
            ' while those already assigned above keep their loaded values.
            If ID > 0 Then C_章与节.中文编号长度 = CInt(DTtable1.Rows(0).Item(ID)) Else C_章与节.中文编号长度 = 8
            ID = get_db3value(DTtable1, "分隔符1")
            ' CChar keeps only the first character of the stored text, so a two-character value
            ' such as "ab" loads as "a"c.
            If ID > 0 Then C_章与节.分隔符1 = CChar(DTtable1.Rows(0).Item(ID)) Else C_章与节.分隔符1 = "."c
            ID = get_db3value(DTtable1, "分隔符2")
            If ID > 0 Then C_章与节.分隔符2 = CChar(DTtable1.Rows(0).Item(ID)) Else C_章与节.分隔符2 = "．"c
            ID = get_db3value(DTtable1, "分隔符间隔长度")
            If ID > 0 Then C_章与节.分隔符间隔长度 = CInt(DTtable1.Rows(0).Item(ID)) Else C_章与节.分隔符间隔长度 = 2

            ID = get_db3value(DTtable1, "该级别前大纲段落强制处理")
            If ID > 0 Then C_章与节.该级别前大纲段落强制处理 = CInt(DTtable1.Rows(0).Item(ID)) Else C_章与节.该级别前大纲段落强制处理 = 3
            ID = get_db3value(DTtable1, "标点_序号检查")
            If ID > 0 Then C_章与节.标点_序号检查 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.标点_序号检查 = "：:。．.、，,；;"
            ID = get_db3value(DTtable1, "颜色_特殊标识")
            ' The colour is stored as the signed integer from ToArgb when saving, and FromArgb
            ' rebuilds the same colour from it.
            If ID > 0 Then C_章与节.颜色_特殊标识 = Color.FromArgb(CInt(DTtable1.Rows(0).Item(ID))) Else C_章与节.颜色_特殊标识 = Color.FromArgb(&HFFFF00FF)

            ID = get_db3value(DTtable1, "中文_一二三编号需要排除的词组")
            If ID > 0 Then C_章与节.中文_一二三编号需要排除的词组 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.中文_一二三编号需要排除的词组 = "达龙号线章节标段车列趟峡川个面百千万亿台套条片辆块场份副股边大楼倍次级成点方般体相些氧聚视是时期贯行类路串册"
            ID = get_db3value(DTtable1, "数字_123编号需要排除的词组")
            If ID > 0 Then C_章与节.数字_123编号需要排除的词组 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.数字_123编号需要排除的词组 = "倍号线章节标段车列个面百千万亿台套条片辆块场份副股边楼倍次级点方相氧视是时期行类路"
            ID = get_db3value(DTtable1, "数字_1点1编号需要排除的词组")
            If ID > 0 Then C_章与节.数字_1点1编号需要排除的词组 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.数字_1点1编号需要排除的词组 = "倍号线章节标段车列个面百千万亿台套条片辆块场份副股边楼倍次级点方相氧视是时期行类路"
            ID = get_db3value(DTtable1, "中文_一二三编号检测量词")
            ' CBool turns any nonzero stored number into True and zero into False.
            If ID > 0 Then C_章与节.中文_一二三编号检测量词 = CBool(DTtable1.Rows(0).Item(ID)) Else C_章与节.中文_一二三编号检测量词 = True
            ID = get_db3value(DTtable1, "数字_123编号检测量词")
            If ID > 0 Then C_章与节.数字_123编号检测量词 = CBool(DTtable1.Rows(0).Item(ID)) Else C_章与节.数字_123编号检测量词 = True
            ID = get_db3value(DTtable1, "数字_1点1编号检测量词")
            If ID > 0 Then C_章与节.数字_1点1编号检测量词 = CBool(DTtable1.Rows(0).Item(ID)) Else C_章与节.数字_1点1编号检测量词 = False

            ' This column is read only when the caller's KeyWords.Str_全部中文量词 equals this exact
            ' built-in list. With any other list, 中文_需要排除的全部量词 is left as it was, even if the
            ' table holds a value.
            If WFS1.KeyWords.Str_全部中文量词 = "旦项事道庄门拉车房文群管首支曲石对世平厚度年月日口号串册丘乘下丈丝两举具美包厘刀分列则剂副些匝队陌陔部出个介令份伙件任倍儋卖亩记双发叠节茎莛荮落蓬蔸巡过进通造遍遭尊头套弓引张弯开床座庹帖帧席常幅幢句台只吊合名吨和味响骑间阕宗客家彪层尾届声扎打扣把抛批抔抱拨担抬拃挂挑挺捆掬排捧掐搭提握摊摞撇撮汪泓泡注浔派湾溜滩滴级纸线组绞统绺综缕缗场块坛垛堵堆堂塔墩回团围圈孔贴点煎熟轮转载辆料卷截户所扇炉炷觉斤笔本朵杆束条杯枚枝柄栋架根桄梃样株桩梭桶棵榀槽犋爿片版歇手拳段沓班替股肩脬腔步武瓣秒秩钟钱铢锊铺锤锭锱章盆盏盘眉眼码砣碗磴票罗畈番窝联缶耦粒索累緉般艘竿筥筒筹篇箱簇角重身躯酲起趟面领顶颗顷袭袋" Then
                ID = get_db3value(DTtable1, "中文_需要排除的全部量词")
                If ID > 0 Then C_章与节.中文_需要排除的全部量词 = DTtable1.Rows(0).Item(ID).ToString Else C_章与节.中文_需要排除的全部量词 = "旦项事道庄门拉车房文群管首支曲石对世平厚度年月日口号串册丘乘下丈丝两举具美包厘刀分列则剂副些匝队陌陔部出个介令份伙件任倍儋卖亩记双发叠节茎莛荮落蓬蔸巡过进通造遍遭尊头套弓引张弯开床座庹帖帧席常幅幢句台只吊合名吨和味响骑间阕宗客家彪层尾届声扎打扣把抛批抔抱拨担抬拃挂挑挺捆掬排捧掐搭提握摊摞撇撮汪泓泡注浔派湾溜滩滴级纸线组绞统绺综缕缗场块坛垛堵堆堂塔墩回团围圈孔贴点煎熟轮转载辆料卷截户所扇炉炷觉斤笔本朵杆束条杯枚枝柄栋架根桄梃样株桩梭桶棵榀槽犋爿片版歇手拳段沓班替股肩脬腔步武瓣秒秩钟钱铢锊铺锤锭锱章盆盏盘眉眼码砣碗磴票罗畈番窝联缶耦粒索累緉般艘竿筥筒筹篇箱簇角重身躯酲起趟面领顶颗顷袭袋"
            End If
            ' The separator codes are cached after loading so they always match the separators
            ' just read. Any later change to 分隔符1 or 分隔符2 must be followed by recomputing them, as
            ' the save method does.
            C_章与节.ASC_分隔符1 = Asc(C_章与节.分隔符1)
            C_章与节.ASC_分隔符2 = Asc(C_章与节.分隔符2)

            ' The widths for 2, 3 and 4 levels are multiples of the separator gap plus one. With
            ' the default gap of 2 they are (2+1)*2=6, 9 and 12.
            C_章与节.分隔符间隔长度_2j = (C_章与节.分隔符间隔长度 + 1) * 2
            C_章与节.分隔符间隔长度_3j = (C_章与节.分隔符间隔长度 + 1) * 3
            C_章与节.分隔符间隔长度_4j = (C_章与节.分隔符间隔长度 + 1) * 4

            中文_第X篇.Str_特征字符串 = C_章与节.篇识别首字 & "×" & C_章与节.篇识别次字
            中文_第X章.Str_特征字符串 = C_章与节.章识别首字 & "×" & C_章与节.章识别次字
            中文_第X节.Str_特征字符串 = C_章与节.节识别首字 & "×" & C_章与节.节识别次字


            ' The ambiguous-numbering flags for Arabic 123 numbering, Chinese 一二三 numbering and
            ' double-parenthesis 一二三 numbering all default to False when their column is absent.
            ID = get_db3value(DTtable1, "数字_123高级别判断条件1")
            If ID > 0 Then C_歧义编号.数字_123高级别判断条件1 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.数字_123高级别判断条件1 = False
            ID = get_db3value(DTtable1, "数字_123高级别判断条件2")
            If ID > 0 Then C_歧义编号.数字_123高级别判断条件2 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.数字_123高级别判断条件2 = False
            ID = get_db3value(DTtable1, "数字_123高级别判断条件3")
            If ID > 0 Then C_歧义编号.数字_123高级别判断条件3 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.数字_123高级别判断条件3 = False
            ID = get_db3value(DTtable1, "数字_123高级别判断条件4")
            If ID > 0 Then C_歧义编号.数字_123高级别判断条件4 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.数字_123高级别判断条件4 = False
            ID = get_db3value(DTtable1, "数字_123高级别判断条件5")
            If ID > 0 Then C_歧义编号.数字_123高级别判断条件5 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.数字_123高级别判断条件5 = False

            ID = get_db3value(DTtable1, "中文_一二三高级别判断条件1")
            If ID > 0 Then C_歧义编号.中文_一二三高级别判断条件1 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_一二三高级别判断条件1 = False
            ID = get_db3value(DTtable1, "中文_一二三高级别判断条件2")
            If ID > 0 Then C_歧义编号.中文_一二三高级别判断条件2 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_一二三高级别判断条件2 = False
            ID = get_db3value(DTtable1, "中文_一二三高级别判断条件3")
            If ID > 0 Then C_歧义编号.中文_一二三高级别判断条件3 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_一二三高级别判断条件3 = False
            ID = get_db3value(DTtable1, "中文_一二三高级别判断条件4")
            If ID > 0 Then C_歧义编号.中文_一二三高级别判断条件4 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_一二三高级别判断条件4 = False
            ID = get_db3value(DTtable1, "中文_一二三高级别判断条件5")
            If ID > 0 Then C_歧义编号.中文_一二三高级别判断条件5 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_一二三高级别判断条件5 = False

            ID = get_db3value(DTtable1, "中文_双圆括号一二三高级别判断条件1")
            If ID > 0 Then C_歧义编号.中文_双圆括号一二三高级别判断条件1 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_双圆括号一二三高级别判断条件1 = False
            ID = get_db3value(DTtable1, "中文_双圆括号一二三高级别判断条件2")
            If ID > 0 Then C_歧义编号.中文_双圆括号一二三高级别判断条件2 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_双圆括号一二三高级别判断条件2 = False
            ID = get_db3value(DTtable1, "中文_双圆括号一二三高级别判断条件3")
            If ID > 0 Then C_歧义编号.中文_双圆括号一二三高级别判断条件3 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_双圆括号一二三高级别判断条件3 = False
            ID = get_db3value(DTtable1, "中文_双圆括号一二三高级别判断条件4")
            If ID > 0 Then C_歧义编号.中文_双圆括号一二三高级别判断条件4 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_双圆括号一二三高级别判断条件4 = False
            ID = get_db3value(DTtable1, "中文_双圆括号一二三高级别判断条件5")
            If ID > 0 Then C_歧义编号.中文_双圆括号一二三高级别判断条件5 = CBool(DTtable1.Rows(0).Item(ID)) Else C_歧义编号.中文_双圆括号一二三高级别判断条件5 = False
            End Using
            End Using
            End Using
        Catch ex As Exception
            ' The error is only shown to the user and not rethrown, so the caller continues with a
            ' partly loaded set of values.
            MsgBox(ex.Message & vbLf & "读取章节参数出错，软件已经升级，请另存参数再启动程序，WWW.PRODUCT-SITE.EXAMPLE！", MsgBoxStyle.SystemModal)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the Section table as a single row holding the current C_章与节 and C_歧义编号 values. It
    ''' also refreshes the derived fields that the loader computes. There is no Try here, so
    ''' database errors reach the caller.
    ''' </summary>
    Public Sub DB3保存参数_章与节(ByVal dir As String)
        ' Saving to a path that does not exist yet creates the file first, so the first save also
        ' sets up the database.
        If Not File.Exists(dir) Then
            SQLite.SQLiteConnection.CreateFile(dir)
        End If
        Using conn As New SQLite.SQLiteConnection("Data Source=" & dir)
        If conn.State <> ConnectionState.Open Then
            conn.Open()
        End If
        Using mycmd As New SQLite.SQLiteCommand
        mycmd.Connection = conn
        ' Dropping and recreating the table makes its columns always match the list below. It also
        ' guarantees that the single row inserted afterwards is the one the loader reads as
        ' Rows(0).
        mycmd.CommandText = "drop table if exists Section"
        mycmd.ExecuteNonQuery()
        ' Any column added here must also be added to the INSERT, to the parameters, and to a
        ' get_db3value read in the loader, or it will never round-trip.
        mycmd.CommandText = "CREATE TABLE Section(ID INTEGER PRIMARY KEY,篇识别首字 VARCHAR(10),篇识别次字 VARCHAR(100),章识别首字 VARCHAR(10),章识别次字 VARCHAR(100),节识别首字 VARCHAR(10),节识别次字 VARCHAR(100),中文编号长度 int,分隔符1 VARCHAR(2),分隔符2 VARCHAR(2),分隔符间隔长度 int,该级别前大纲段落强制处理 int,标点_序号检查 VARCHAR(100),颜色_特殊标识 int ,中文_一二三编号需要排除的词组  VARCHAR(1000),数字_123编号需要排除的词组 VARCHAR(1000) ,数字_1点1编号需要排除的词组 VARCHAR(1000) ,中文_一二三编号检测量词 int ,数字_123编号检测量词 int ,数字_1点1编号检测量词 int,中文_需要排除的全部量词  VARCHAR(1000),数字_123高级别判断条件1 int,数字_123高级别判断条件2 int,数字_123高级别判断条件3 int,数字_123高级别判断条件4 int,数字_123高级别判断条件5 int,中文_一二三高级别判断条件1 int,中文_一二三高级别判断条件2 int,中文_一二三高级别判断条件3 int,中文_一二三高级别判断条件4 int,中文_一二三高级别判断条件5 int,中文_双圆括号一二三高级别判断条件1 int,中文_双圆括号一二三高级别判断条件2 int,中文_双圆括号一二三高级别判断条件3 int,中文_双圆括号一二三高级别判断条件4 int,中文_双圆括号一二三高级别判断条件5 int)"
        mycmd.ExecuteNonQuery()

        ' The 35 positional placeholders are filled in the order of the Parameters.Add calls
        ' below. That order must stay identical to this column list, or values land in the wrong
        ' columns.
        mycmd.CommandText = "INSERT INTO  Section(篇识别首字,篇识别次字,章识别首字,章识别次字,节识别首字,节识别次字,中文编号长度,分隔符1,分隔符2,分隔符间隔长度,该级别前大纲段落强制处理,标点_序号检查,颜色_特殊标识,中文_一二三编号需要排除的词组,数字_123编号需要排除的词组,数字_1点1编号需要排除的词组,中文_一二三编号检测量词,数字_123编号检测量词,数字_1点1编号检测量词,中文_需要排除的全部量词,数字_123高级别判断条件1,数字_123高级别判断条件2,数字_123高级别判断条件3,数字_123高级别判断条件4,数字_123高级别判断条件5,中文_一二三高级别判断条件1,中文_一二三高级别判断条件2,中文_一二三高级别判断条件3,中文_一二三高级别判断条件4,中文_一二三高级别判断条件5,中文_双圆括号一二三高级别判断条件1,中文_双圆括号一二三高级别判断条件2,中文_双圆括号一二三高级别判断条件3,中文_双圆括号一二三高级别判断条件4,中文_双圆括号一二三高级别判断条件5)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"


        ' The insert runs inside this transaction and becomes durable only at the Commit after
        ' ExecuteNonQuery.
        Dim TS As Common.DbTransaction = conn.BeginTransaction()

        mycmd.Parameters.Add("@篇识别首字", DbType.String).Value = C_章与节.篇识别首字
        mycmd.Parameters.Add("@篇识别次字", DbType.String).Value = C_章与节.篇识别次字
        mycmd.Parameters.Add("@章识别首字", DbType.String).Value = C_章与节.章识别首字
        mycmd.Parameters.Add("@章识别次字", DbType.String).Value = C_章与节.章识别次字
        mycmd.Parameters.Add("@节识别首字", DbType.String).Value = C_章与节.节识别首字
        mycmd.Parameters.Add("@节识别次字", DbType.String).Value = C_章与节.节识别次字
        ' Lengths are sent as Int16, so values above 32767 cannot be passed through these
        ' parameters.
        mycmd.Parameters.Add("@中文编号长度", DbType.Int16).Value = C_章与节.中文编号长度
        mycmd.Parameters.Add("@分隔符1", DbType.String).Value = C_章与节.分隔符1
        mycmd.Parameters.Add("@分隔符2", DbType.String).Value = C_章与节.分隔符2
        mycmd.Parameters.Add("@分隔符间隔长度", DbType.Int16).Value = C_章与节.分隔符间隔长度

        mycmd.Parameters.Add("@该级别前大纲段落强制处理", DbType.Int16).Value = C_章与节.该级别前大纲段落强制处理
        mycmd.Parameters.Add("@标点_序号检查", DbType.String).Value = C_章与节.标点_序号检查
        ' ToArgb gives the signed integer that FromArgb in the loader turns back into the same
        ' colour.
        mycmd.Parameters.Add("@颜色_特殊标识", DbType.Int32).Value = C_章与节.颜色_特殊标识.ToArgb
        mycmd.Parameters.Add("@中文_一二三编号需要排除的词组", DbType.String).Value = C_章与节.中文_一二三编号需要排除的词组
        mycmd.Parameters.Add("@数字_123编号需要排除的词组", DbType.String).Value = C_章与节.数字_123编号需要排除的词组
        mycmd.Parameters.Add("@数字_1点1编号需要排除的词组", DbType.String).Value = C_章与节.数字_1点1编号需要排除的词组
        ' Boolean settings are written into int columns, and the loader reads them back with
        ' CBool.
        mycmd.Parameters.Add("@中文_一二三编号检测量词", DbType.Int32).Value = C_章与节.中文_一二三编号检测量词
        mycmd.Parameters.Add("@数字_123编号检测量词", DbType.Int32).Value = C_章与节.数字_123编号检测量词
        mycmd.Parameters.Add("@数字_1点1编号检测量词", DbType.Int32).Value = C_章与节.数字_1点1编号检测量词
        mycmd.Parameters.Add("@中文_需要排除的全部量词", DbType.String).Value = C_章与节.中文_需要排除的全部量词

        ' The derived widths, separator codes and feature strings are recomputed here so that
        ' memory matches what is being saved without reloading. This block adds no parameters, so
        ' it does not disturb the placeholder order.
        C_章与节.分隔符间隔长度_2j = (C_章与节.分隔符间隔长度 + 1) * 2
        C_章与节.分隔符间隔长度_3j = (C_章与节.分隔符间隔长度 + 1) * 3
        C_章与节.分隔符间隔长度_4j = (C_章与节.分隔符间隔长度 + 1) * 4
        C_章与节.ASC_分隔符1 = Asc(C_章与节.分隔符1)
        C_章与节.ASC_分隔符2 = Asc(C_章与节.分隔符2)

        '要改变第X篇、章、节的特征符号这三行要改写代码
        中文_第X篇.Str_特征字符串 = C_章与节.篇识别首字 & "×" & C_章与节.篇识别次字
        中文_第X章.Str_特征字符串 = C_章与节.章识别首字 & "×" & C_章与节.章识别次字
        中文_第X节.Str_特征字符串 = C_章与节.节识别首字 & "×" & C_章与节.节识别次字

        ' These fifteen flags fill placeholders 21 to 35, continuing straight after 中文_需要排除的全部量词.
        mycmd.Parameters.Add("@数字_123高级别判断条件1", DbType.Int32).Value = C_歧义编号.数字_123高级别判断条件1
        mycmd.Parameters.Add("@数字_123高级别判断条件2", DbType.Int32).Value = C_歧义编号.数字_123高级别判断条件2
        mycmd.Parameters.Add("@数字_123高级别判断条件3", DbType.Int32).Value = C_歧义编号.数字_123高级别判断条件3
        mycmd.Parameters.Add("@数字_123高级别判断条件4", DbType.Int32).Value = C_歧义编号.数字_123高级别判断条件4
        mycmd.Parameters.Add("@数字_123高级别判断条件5", DbType.Int32).Value = C_歧义编号.数字_123高级别判断条件5
        mycmd.Parameters.Add("@中文_一二三高级别判断条件1", DbType.Int32).Value = C_歧义编号.中文_一二三高级别判断条件1
        mycmd.Parameters.Add("@中文_一二三高级别判断条件2", DbType.Int32).Value = C_歧义编号.中文_一二三高级别判断条件2
        mycmd.Parameters.Add("@中文_一二三高级别判断条件3", DbType.Int32).Value = C_歧义编号.中文_一二三高级别判断条件3
        mycmd.Parameters.Add("@中文_一二三高级别判断条件4", DbType.Int32).Value = C_歧义编号.中文_一二三高级别判断条件4
        mycmd.Parameters.Add("@中文_一二三高级别判断条件5", DbType.Int32).Value = C_歧义编号.中文_一二三高级别判断条件5
        mycmd.Parameters.Add("@中文_双圆括号一二三高级别判断条件1", DbType.Int32).Value = C_歧义编号.中文_双圆括号一二三高级别判断条件1
        mycmd.Parameters.Add("@中文_双圆括号一二三高级别判断条件2", DbType.Int32).Value = C_歧义编号.中文_双圆括号一二三高级别判断条件2
        mycmd.Parameters.Add("@中文_双圆括号一二三高级别判断条件3", DbType.Int32).Value = C_歧义编号.中文_双圆括号一二三高级别判断条件3
        mycmd.Parameters.Add("@中文_双圆括号一二三高级别判断条件4", DbType.Int32).Value = C_歧义编号.中文_双圆括号一二三高级别判断条件4
        mycmd.Parameters.Add("@中文_双圆括号一二三高级别判断条件5", DbType.Int32).Value = C_歧义编号.中文_双圆括号一二三高级别判断条件5

        ' One execution inserts the single row that the loader will read.
        mycmd.ExecuteNonQuery()
        TS.Commit()
        End Using
        End Using
    End Sub

#End Region
End Class
