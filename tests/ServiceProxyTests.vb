' Checks two ServiceProxy.service calls over paragraph texts. One tags title paragraphs by kind
' using default chapter-and-section settings, and the other gives each section's first paragraph.
Imports WdFlySet

Public Class ServiceProxyTests
    ''' <summary>A ClsSet whose chapter and section settings are loaded from a Section table with no setting columns, so all take their defaults.</summary>
    Private Function 默认章节设置() As ClsSet
        Dim WFS As ClsSet = 新设置()
        Dim 文件 As String = 临时文件("set.db3")
        执行SQL(文件, "CREATE TABLE Section(ID INTEGER PRIMARY KEY)")
        执行SQL(文件, "INSERT INTO Section(ID) VALUES (?)", 1)
        WFS.DB3读取参数_章与节(文件, WFS)
        Return WFS
    End Function

    Private Function 标题(ByVal WFS As ClsSet, ByVal ParamArray 段落() As String) As String
        With WFS.C_章与节
            Return ServiceProxy.service.Set_GetDocstr_Title(段落, .分隔符1, .分隔符2, .分隔符间隔长度, .章识别首字, .章识别次字,
                                                           .篇识别首字, .篇识别次字, .节识别首字, .节识别次字, WFS.Str_全部自定义特征字符串首字)
        End With
    End Function

    <Fact>
    Public Sub Set_GetDocstr_Title_gives_exactly_the_titles()
        Dim 结果 As String = 标题(默认章节设置(), "第一篇 总论" & vbCr, "第一章 概述" & vbCr, "本章说明适用范围。" & vbCr, "1.1 范围" & vbCr,
                                 "1.1.1 适用对象" & vbCr, vbCr, "第二章 设计" & vbCr, "第1节 基本规定" & vbCr)
        ' 篇, 章 and 节 titles are tagged by kind and numbered titles by depth, so 1.1 is 2 and 1.1.1
        ' is 3. Body and empty paragraphs are dropped, and there is no line break at the end.
        Assert.Equal("篇" & vbTab & "第一篇 总论" & vbCrLf & "章" & vbTab & "第一章 概述" & vbCrLf & "2" & vbTab & "1.1 范围" & vbCrLf &
                     "3" & vbTab & "1.1.1 适用对象" & vbCrLf & "章" & vbTab & "第二章 设计" & vbCrLf & "节" & vbTab & "第1节 基本规定", 结果)
    End Sub

    <Fact>
    Public Sub Set_GetHeaderFooterString_gives_each_sections_first_paragraph_without_its_mark()
        ' ChrW(12) is cut like vbCr, and a paragraph that is only a mark gives an empty line.
        Assert.Equal("第一章 概述" & vbCrLf & "附录" & vbCrLf & "",
                     ServiceProxy.service.Set_GetHeaderFooterString({"第一章 概述" & vbCr, "附录" & ChrW(12), vbCr}))
    End Sub
End Class
