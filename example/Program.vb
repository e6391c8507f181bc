Imports WdFlySet
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Does the caller's part as the add-in would: creates ClsSet, hands in Word and a progress
''' display, fills the built-in defaults, loads the settings file named on the command line (SQLite)
''' and its XML companion (the same path with the extension .xml), writing the presets to a new
''' settings file first; then opens the format dialog on the preset named second on the command line
''' (中文_第X章 when none is named), saves all presets when the dialog copied to 自定义13-15, and
''' prints that preset as the settings file holds it afterwards.
''' </summary>
Module Program
    ''' <summary>The add-in's progress display, printing what it is given.</summary>
    Private Class 控制台进度
        Implements Background.IController

        Public Sub Display(ByVal text As String) Implements Background.IController.Display
            Console.WriteLine(text)
        End Sub

        Public Sub SetPercent(ByVal percent As Integer) Implements Background.IController.SetPercent
            Console.WriteLine(percent & "%")
        End Sub

        Public Sub 设置总完成量(ByVal text As String) Implements Background.IController.设置总完成量
            Console.WriteLine(text)
        End Sub
    End Class

    Private Function 加载(ByVal 设置文件 As String) As ClsSet
        Dim XML文件 As String = IO.Path.ChangeExtension(设置文件, ".xml")
        Dim 新文件 As Boolean = Not IO.File.Exists(设置文件)
        Dim WFS As New ClsSet
        WFS.oWORD = New Word.Application
        WFS.mController = New 控制台进度
        WFS.初始化_所有原始参数()
        WFS.XML读取参数_企业化设置(XML文件)
        WFS.XML所有字体段落格式加载(XML文件)
        WFS.DB3读取参数_企业化设置(设置文件)
        WFS.DB3读取参数_章与节(设置文件, WFS)
        WFS.DB3读取参数_表格与图形(设置文件)
        WFS.DB3读取参数_页面设置(设置文件)
        WFS.普通DB3所有字体段落格式加载(设置文件)
        If 新文件 Then WFS.DB3所有字体段落格式保存(设置文件)
        Return WFS
    End Function

    Function Main(ByVal args() As String) As Integer
        Console.OutputEncoding = Text.Encoding.UTF8
        Dim 设置文件 As String = If(args.Length > 0, args(0), "WdFlySet.db3")
        Dim 名称 As String = If(args.Length > 1, args(1), "中文_第X章")
        Dim 预设 As Reflection.FieldInfo = GetType(ClsSet).GetField(名称)
        Dim WFS As ClsSet = 加载(设置文件)

        ' Word's selection holds a formatted paragraph, for 文中提取 and the colour menu.
        Dim 段落 As New Word.Range With {.Text = "第一章 总则" & vbCr, .HighlightColorIndex = 7}
        段落.Font = New Word.Font With {.Name = "宋体", .NameAscii = "Times New Roman", .Size = 16, .Bold = -1, .Color = RGB(192, 0, 0)}
        段落.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        段落.ParagraphFormat.OutlineLevel = Word.WdOutlineLevel.wdOutlineLevel1
        段落.ParagraphFormat.SpaceBefore = 12
        WFS.oWORD.Selection.Range = 段落
        WFS.Public_当前使用的格式 = 预设.GetValue(WFS)
        Dim 对话框 As New ClsStyle
        对话框.字体和段落格式(WFS, 设置文件)
        If WFS.Bol_自定义123被修改 Then WFS.DB3所有字体段落格式保存(设置文件)

        Dim 格式 As Struct_自定义格式 = 预设.GetValue(加载(设置文件))
        Dim 字体 As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        Console.WriteLine("dialog: " & 对话框.DialogResult.ToString)
        Console.WriteLine(格式.Name & " in " & 设置文件 & ":")
        Console.WriteLine("  特征字符串 " & 格式.Str_特征字符串 & ", 字体 " & 字体.ConvertToInvariantString(格式.Font_中文字体) & " / " & 格式.Str_Font_西文字体 & ", 颜色 " & Hex(格式.Color_颜色.ToArgb))
        With 格式.Word_Paragraphs
            Console.WriteLine("  对齐 " & .Alignment.ToString & ", 大纲 " & .OutlineLevel.ToString & ", 缩进 " & .LeftIndent & "/" & .CharacterUnitFirstLineIndent & "/" & .FirstLineIndent & _
                              ", 段前 " & .SpaceBefore & ", 段后 " & .SpaceAfter & ", 行距 " & .LineSpacingRule.ToString & " " & .LineSpacing & _
                              ", 制表位 " & 格式.Str_段落制表位位置 & " " & 格式.Str_段落制表位对齐)
        End With
        Return 0
    End Function
End Module
