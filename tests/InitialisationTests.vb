' Checks that 初始化_所有原始参数 sets display flags, bullet feature characters and graphics defaults,
' overwriting a graphics value set before the call.
Imports WdFlySet

Public Class InitialisationTests
    <Fact>
    Public Sub 初始化_所有原始参数_sets_display_flags_bullets_and_graphics()
        Dim WFS As New ClsSet
        WFS.C_表格与图形处理.浮动式图形_处理文本框内文字 = True
        WFS.初始化_所有原始参数()
        Assert.True(WFS.中文_第X章.Boolean_是否显示)
        Assert.True(WFS.中文_资料数据.Boolean_是否显示)
        Assert.False(WFS.自定义1.Boolean_是否显示)
        Assert.Equal(ChrW(&HF06C), WFS.项目符号1.Str_特征字符串)
        Assert.Equal(ChrW(&HF0B2), WFS.项目符号6.Str_特征字符串)
        Assert.False(WFS.C_表格与图形处理.浮动式图形_处理文本框内文字)
        Assert.Equal("不处理", WFS.C_表格与图形处理.浮动式图形_图形版式)
    End Sub
End Class
