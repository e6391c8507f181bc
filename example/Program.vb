Imports WdFlySet

''' <summary>
''' Does the caller's part as the add-in would: creates ClsSet, hands in Word and a progress
''' display, fills the built-in defaults, then loads the settings file named on the command line
''' (SQLite).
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

    Function Main(ByVal args() As String) As Integer
        Dim 设置文件 As String = If(args.Length > 0, args(0), "WdFlySet.db3")
        Dim WFS As New ClsSet
        WFS.oWORD = New Microsoft.Office.Interop.Word.Application
        WFS.mController = New 控制台进度
        WFS.初始化_所有原始参数()
        WFS.DB3读取参数_企业化设置(设置文件)
        WFS.DB3读取参数_章与节(设置文件, WFS)
        WFS.DB3读取参数_表格与图形(设置文件)
        WFS.DB3读取参数_页面设置(设置文件)
        WFS.普通DB3所有字体段落格式加载(设置文件)
        Console.WriteLine("loaded: " & 设置文件)
        Return 0
    End Function
End Module
