' Stand-in for the outside detection engine Service.[Function].CoreService, which is not to be had
' here.
Namespace Service.[Function]
    Public Class CoreService
        Public Function coreService(ByVal DocStr() As String, ByVal 分隔符1 As String, ByVal 分隔符2 As String, ByVal 分隔符间隔长度 As Integer, _
                                    ByVal 章识别首字 As String, ByVal 章识别次字 As String, ByVal 篇识别首字 As String, ByVal 篇识别次字 As String, _
                                    ByVal 节识别首字 As String, ByVal 节识别次字 As String, ByVal 自定义特征字符串首字 As String) As String
            Return ""
        End Function

        Public Function coreService2(ByVal SectionFirstParStr() As String) As String
            Return ""
        End Function
    End Class
End Namespace
