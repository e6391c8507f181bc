Imports WdFlySet

''' <summary>The SQLite settings file after each load and save: nothing keeps it open.</summary>
Public Class SettingsFileTests
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function readlink(ByVal path As String, ByVal buf As Byte(), ByVal size As Integer) As Integer
    End Function

    ''' <summary>How many of this process's open files (Linux's /proc/self/fd) are 文件.</summary>
    Private Shared Function 打开次数(ByVal 文件 As String) As Integer
        Dim n As Integer = 0
        For Each fd In IO.Directory.GetFiles("/proc/self/fd")
            Dim b(4095) As Byte
            Dim k As Integer = readlink(fd, b, b.Length)
            If k > 0 AndAlso Text.Encoding.UTF8.GetString(b, 0, k) = 文件 Then n += 1
        Next
        Return n
    End Function

    <Fact>
    Public Sub Every_load_and_save_lets_go_of_the_file()
        Dim 文件 As String = 临时文件("Setting.db3")
        Dim W As ClsSet = 新设置()
        W.XML所有字体段落格式加载(IO.Path.ChangeExtension(文件, ".xml"))
        W.Public_当前使用的格式 = W.中文_第X章
        Dim 仍打开 As New List(Of String)
        ' First on a file without the tables, then after the saves have made them.
        For Each 轮 In {"without tables", "with tables"}
            W.DB3读取参数_企业化设置(文件)
            W.DB3读取参数_章与节(文件, W)
            W.DB3读取参数_表格与图形(文件)
            W.DB3读取参数_页面设置(文件)
            W.普通DB3所有字体段落格式加载(文件)
            W.最快DB3所有字体段落格式加载(文件)
            W.DB3通过Public_当前使用的格式保存(文件, W.Public_当前使用的格式)
            If 打开次数(文件) > 0 Then 仍打开.Add("loads " & 轮)
            W.DB3保存参数_企业化设置(文件)
            W.DB3保存参数_章与节(文件)
            W.DB3保存参数_表格与图形(文件)
            W.DB3所有字体段落格式保存(文件)
            If 打开次数(文件) > 0 Then 仍打开.Add("saves " & 轮)
        Next
        Assert.Empty(仍打开)
    End Sub
End Class
