' Stand-in for the outside detection engine Service.[Function].CoreService, which is not to be had
' here. coreService returns one line per title found among the paragraphs, in document order, as
' kind & vbTab & text: the kind is 篇, 章 or 节; the level (2, 3, ...) of a separator-joined number; or
' the custom category (自定义1 to 自定义12, 自定义扩展1 to 自定义扩展30) named by the position of the
' paragraph's first character among the custom first characters. coreService2 returns one line per
' section, its first paragraph's text. Texts lose their trailing paragraph marks; lines are joined by
' vbCrLf with none after the last, and no titles or sections give "".
Namespace Service.[Function]
    Public Class CoreService
        Private Const 数字 As String = "0123456789０１２３４５６７８９"
        Private Const 中文数字 As String = "零〇一二三四五六七八九十百千" & 数字

        ''' <summary>
        ''' A paragraph is a title when it starts with a 篇, 章 or 节 first character, a numeral and a
        ''' second character of the same kind (checked in that order); else when it starts with two or
        ''' more digit groups joined by either separator, each group at most 分隔符间隔长度 digits;
        ''' else when its first character is among 自定义特征字符串首字.
        ''' </summary>
        Public Function coreService(ByVal DocStr() As String, ByVal 分隔符1 As String, ByVal 分隔符2 As String, ByVal 分隔符间隔长度 As Integer, _
                                    ByVal 章识别首字 As String, ByVal 章识别次字 As String, ByVal 篇识别首字 As String, ByVal 篇识别次字 As String, _
                                    ByVal 节识别首字 As String, ByVal 节识别次字 As String, ByVal 自定义特征字符串首字 As String) As String
            Dim 标题 As New List(Of String)
            For Each 段落 As String In DocStr
                Dim s As String = 去段落标记(段落)
                Dim 类别 As String = ""
                Dim 级别 As Integer = 编号级别(s, 分隔符1 & 分隔符2, 分隔符间隔长度)
                If 中文编号标题(s, 篇识别首字, 篇识别次字) Then
                    类别 = "篇"
                ElseIf 中文编号标题(s, 章识别首字, 章识别次字) Then
                    类别 = "章"
                ElseIf 中文编号标题(s, 节识别首字, 节识别次字) Then
                    类别 = "节"
                ElseIf 级别 >= 2 Then
                    类别 = CStr(级别)
                ElseIf s.Length > 0 AndAlso InStr(自定义特征字符串首字, s(0)) > 0 Then
                    Dim 位置 As Integer = InStr(自定义特征字符串首字, s(0))
                    类别 = If(位置 <= 12, "自定义" & 位置, "自定义扩展" & (位置 - 12))
                End If
                If 类别 <> "" Then 标题.Add(类别 & vbTab & s)
            Next
            Return String.Join(vbCrLf, 标题)
        End Function

        Public Function coreService2(ByVal SectionFirstParStr() As String) As String
            Return String.Join(vbCrLf, Array.ConvertAll(SectionFirstParStr, AddressOf 去段落标记))
        End Function

        ''' <summary>Drops the paragraph mark and the cell, page and section marks Word ends a text with.</summary>
        Private Function 去段落标记(ByVal s As String) As String
            Return s.TrimEnd(ChrW(13), ChrW(10), ChrW(7), ChrW(12))
        End Function

        Private Function 中文编号标题(ByVal s As String, ByVal 首字 As String, ByVal 次字 As String) As Boolean
            If s.Length < 3 OrElse InStr(首字, s(0)) = 0 Then Return False
            Dim i As Integer = 1
            Do While i < s.Length AndAlso 中文数字.IndexOf(s(i)) >= 0
                i += 1
            Loop
            Return i > 1 AndAlso i < s.Length AndAlso InStr(次字, s(i)) > 0
        End Function

        ''' <summary>The count of digit groups the text starts with, or 0 when a group is too long.</summary>
        Private Function 编号级别(ByVal s As String, ByVal 分隔符 As String, ByVal 分隔符间隔长度 As Integer) As Integer
            Dim 级别 As Integer = 0
            Dim i As Integer = 0
            Do
                Dim 起点 As Integer = i
                Do While i < s.Length AndAlso 数字.IndexOf(s(i)) >= 0
                    i += 1
                Loop
                If i - 起点 > 分隔符间隔长度 Then Return 0
                If i = 起点 Then Return 级别
                级别 += 1
                If i = s.Length OrElse InStr(分隔符, s(i)) = 0 Then Return 级别
                i += 1
            Loop
        End Function
    End Class
End Namespace
