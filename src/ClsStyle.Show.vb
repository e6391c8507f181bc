Imports System.Data.SQLite
Partial Public Class ClsStyle

    ''' <summary>
    '''名称：字体和段落格式
    '''功能：字体和段落格式
    '''参数：WFS，配置文件信息
    '''                Pub_Path_ConfigDB3, 配置格式库地址，略，现在无用
    '''结果：无
    '''时间：略
    ''' </summary>
    Public Sub 字体和段落格式(WFS1 As ClsSet, Pub_Path_ConfigDB31 As String)
        ' Both fields are set before ShowDialog because the Load event and everything else the
        ' form raises run inside that call, before it returns.
        WFS = WFS1
        Pub_Path_ConfigDB3 = Pub_Path_ConfigDB31

        ' Blocks the caller until the form is closed; since no owner is passed, the currently
        ' active window becomes the owner.
        ShowDialog()
        ' A form shown with ShowDialog is only hidden, not disposed, when it closes, so this frees
        ' its controls and window handle; the instance can't be shown again afterwards, so each
        ' use needs a new ClsStyle.
        Dispose()
    End Sub

End Class
