Imports WdFlySet

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The caller's part, as the add-in does it: a ClsSet with Word and a progress display.</summary>
Public Module TestSupport
    ''' <summary>A progress display that keeps what it is given.</summary>
    Public Class 记录进度
        Implements Background.IController
        Public ReadOnly 消息 As New List(Of String)

        Public Sub Display(ByVal text As String) Implements Background.IController.Display
            消息.Add(text)
        End Sub

        Public Sub SetPercent(ByVal percent As Integer) Implements Background.IController.SetPercent
        End Sub

        Public Sub 设置总完成量(ByVal text As String) Implements Background.IController.设置总完成量
            消息.Add(text)
        End Sub
    End Class

    Public Function 新设置() As ClsSet
        Dim WFS As New ClsSet
        WFS.oWORD = New Microsoft.Office.Interop.Word.Application
        WFS.mController = New 记录进度
        WFS.初始化_所有原始参数()
        Return WFS
    End Function

    ''' <summary>A path in a new temporary folder; the file itself does not exist yet.</summary>
    Public Function 临时文件(ByVal 名称 As String) As String
        Dim 目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), "WdFlySetTests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(目录)
        Return IO.Path.Combine(目录, 名称)
    End Function

    ''' <summary>Runs SQL on a SQLite file, to make the tables a test starts from; 值 fill its ? in order.</summary>
    Public Sub 执行SQL(ByVal 文件 As String, ByVal sql As String, ByVal ParamArray 值() As Object)
        Using conn As New System.Data.SQLite.SQLiteConnection("Data Source=" & 文件)
            conn.Open()
            Using cmd As New System.Data.SQLite.SQLiteCommand(sql, conn)
                For Each v In 值
                    cmd.Parameters.Add(New System.Data.SQLite.SQLiteParameter With {.Value = v})
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Module
