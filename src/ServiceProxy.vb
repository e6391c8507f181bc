''' <summary>
''' Forwards detection requests to a CoreService instance and returns its string results unchanged,
''' with no processing of its own.
''' </summary>
Public Class ServiceProxy

    Private ReadOnly coreServiceInstance As New Global.Service.[Function].CoreService

    ''' <summary>
    ''' Callers that go through this shared instance all use the same CoreService object.
    ''' </summary>
    Public Shared ReadOnly service As New ServiceProxy

    ''' <summary>
    ''' Passes the document paragraph texts, together with the separator, part, chapter and section
    ''' marker characters and the separator spacing, to coreService in the same order.
    ''' </summary>
    Public Overloads Function Set_GetDocstr_Title(ByVal DocStr() As String, ByVal Str_C_章与节_分隔符1 As String, _
                                                  ByVal Str_C_章与节_分隔符2 As String, ByVal Int_C_章与节_分隔符间隔长度 As Integer, _
                                                  ByVal Str_C_章与节_章识别首字 As String, ByVal Str_C_章与节_章识别次字 As String, _
                                                  ByVal Str_C_章与节_篇识别首字 As String, ByVal Str_C_章与节_篇识别次字 As String, _
                                                  ByVal Str_C_章与节_节识别首字 As String, ByVal Str_C_章与节_节识别次字 As String, ByVal Str_全部自定义特征字符串首字 As String) As String
        Return coreServiceInstance.coreService(DocStr, Str_C_章与节_分隔符1, Str_C_章与节_分隔符2, Int_C_章与节_分隔符间隔长度, Str_C_章与节_章识别首字, Str_C_章与节_章识别次字, Str_C_章与节_篇识别首字, _
                                    Str_C_章与节_篇识别次字, Str_C_章与节_节识别首字, Str_C_章与节_节识别次字, Str_全部自定义特征字符串首字)
    End Function

    ''' <summary>
    ''' Sends the first-paragraph text of each section to coreService2 and returns its result
    ''' unchanged.
    ''' </summary>
    Public Overloads Function Set_GetHeaderFooterString(ByVal SectionFirstParStr() As String) As String
        Return coreServiceInstance.coreService2(SectionFirstParStr)
    End Function
End Class
