' Saves the settings structure through one ClsSet and reads it into a fresh ClsSet from 新设置, so a
' field can only match if it was written to the file. Each test uses its own new temporary file.
' Further tests read a SQLite file with no Com table and a config path that does not exist.
Imports WdFlySet

''' <summary>C_企业化设置 through the SQLite table Com and through the XML key 企业化设置.</summary>
Public Class EnterpriseSettingsTests
    <Fact>
    Public Sub DB3_saved_settings_load_back_after_a_save_from_a_new_file()
        Dim 文件 As String = 临时文件("Setting.db3")
        Dim W As ClsSet = 新设置()
        ' A new file has no Com table, so the two mode texts stay unset and are saved as NULL.
        W.DB3读取参数_企业化设置(文件)
        W.C_企业化设置.插入目录_自定义目录格式 = False
        W.C_企业化设置.插入目录_节位置 = 4
        ' The text mixes full-width and ASCII punctuation, a tab and a non-ASCII character, so the
        ' round trip must keep every character as written.
        W.C_企业化设置.纠错报告_重复标点内容 = "|：:" & vbTab & ChrW(&HF06C)
        W.DB3保存参数_企业化设置(文件)
        Dim R As ClsSet = 新设置()
        R.DB3读取参数_企业化设置(文件)
        Assert.False(R.C_企业化设置.插入目录_自定义目录格式)
        Assert.Equal(4, R.C_企业化设置.插入目录_节位置)
        Assert.Equal("|：:" & vbTab & ChrW(&HF06C), R.C_企业化设置.纠错报告_重复标点内容)
        ' The two mode texts that were saved as NULL are read back as empty strings.
        Assert.Equal("", R.C_企业化设置.一键处理_域转文本_wdField类型)
        Assert.Equal("", R.C_企业化设置.清除设置格式_整体格式设置方式)
    End Sub

    <Fact>
    Public Sub DB3_file_without_Com_table_leaves_settings_as_they_were()
        Dim 文件 As String = 临时文件("Setting.db3")
        执行SQL(文件, "CREATE TABLE Other(ID INTEGER PRIMARY KEY)")
        Dim W As ClsSet = 新设置()
        W.C_企业化设置.用户信息 = "本地用户"
        W.C_企业化设置.插入目录_主目录 = False
        ' A copy of the structure taken before the read; Assert.Equal then compares every field,
        ' so any change made by the read fails the test.
        Dim 之前 As Struct_企业化设置 = W.C_企业化设置
        W.DB3读取参数_企业化设置(文件)
        Assert.Equal(之前, W.C_企业化设置)
    End Sub

    <Fact>
    Public Sub XML_saved_settings_load_back()
        Dim 文件 As String = 临时文件("WdFlySet.config")
        Dim W As ClsSet = 新设置()
        W.XML读取参数_企业化设置(文件)
        W.C_企业化设置.用户信息 = "甲:乙，丙" & vbTab & ChrW(&HF06C)
        W.C_企业化设置.Boolean_是否开启选定区域 = True
        W.C_企业化设置.一键处理_设置脚注 = True
        W.C_企业化设置.插入目录_自定义目录格式 = False
        W.C_企业化设置.纠错报告_数字间半角统一 = False
        W.C_企业化设置.纠错报告_字母间半角统一 = False
        W.C_企业化设置.纠错报告_汉字前后全角统一 = False
        W.C_企业化设置.纠错报告_符号修正包括表格区域 = False
        W.XML保存参数_企业化设置(文件)
        Dim R As ClsSet = 新设置()
        R.XML读取参数_企业化设置(文件)
        ' The whole structure is compared, field by field, after saving to XML and reading into a
        ' new ClsSet.
        Assert.Equal(W.C_企业化设置, R.C_企业化设置)
    End Sub

    <Fact>
    Public Sub XML_missing_file_gives_the_defaults()
        Dim W As ClsSet = 新设置()
        W.XML读取参数_企业化设置(临时文件("WdFlySet.config"))
        Assert.Equal("企业用户", W.C_企业化设置.用户信息)
        Assert.False(W.C_企业化设置.Boolean_是否开启选定区域)
        Assert.True(W.C_企业化设置.插入目录_自定义目录格式)
        Assert.True(W.C_企业化设置.一键处理_设置脚注)
        Assert.True(W.C_企业化设置.纠错报告_数字间半角统一)
        Assert.True(W.C_企业化设置.纠错报告_字母间半角统一)
        Assert.True(W.C_企业化设置.纠错报告_汉字前后全角统一)
        ' With no file, every field keeps its default, including the section position 1 and the
        ' default list of repeated punctuation.
        Assert.Equal(1, W.C_企业化设置.插入目录_节位置)
        Assert.Equal("：:。．.、，,；;", W.C_企业化设置.纠错报告_重复标点内容)
    End Sub
End Class
