Imports Microsoft.Office.Interop
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SQLite
Partial Public Class ClsSet
    ''' <summary>
    ''' Fills the shared C_页面设置 settings with page-layout values for four layouts (A4 portrait, A4
    ''' landscape, A3 portrait, A3 landscape), taken from the first row of a table named Page in a
    ''' SQLite file. DB3读取参数_页面设置 opens the file or creates it, checks that a Page object exists,
    ''' and loads the whole table into a DataTable. It then asks get_db3value for a position for
    ''' each named column. A setting takes the value at that position in row 0 when the position is
    ''' above zero, and a fixed default otherwise. C_页面设置 is the only state written here, and it is
    ''' left untouched when Page is absent.
    ''' </summary>
    Public C_页面设置 As Struct_页面设置

#Region "DB3读取参数_页面设置"
    ''' <summary>
    ''' dir is the full path of the SQLite file. The method returns nothing: its whole effect lands
    ''' in C_页面设置, and every exception is caught and shown to the user rather than passed back to
    ''' the caller.
    ''' </summary>
    Public Sub DB3读取参数_页面设置(ByVal dir As String)
        Try
            ' A missing file is created as an empty database. The Page lookup below then finds
            ' nothing, so a first run changes no setting.
            If Not System.IO.File.Exists(dir) Then
                SQLiteConnection.CreateFile(dir)
            End If
            Dim cmd As SQLiteCommand
            ' The adapter below runs its query on this same connection, so it must be open before
            ' the lookup and the Fill.
            Using Con As New SQLiteConnection("Data Source=" & dir)
            If Con.State <> ConnectionState.Open Then Con.Open()

            cmd = New SQLiteCommand
            Using cmd
            cmd.Connection = Con
            ' sqlite_master lists every schema object, so the check matches on name alone. Any
            ' object named Page, whether a table or a view, lets it pass.
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE  name='Page'"
            ' ExecuteScalar yields the first column of the first row, or Nothing when no object
            ' matched, and CStr passes Nothing through unchanged.
            Dim strTableName As String = CStr(cmd.ExecuteScalar())
            ' When Page is absent nothing is assigned. C_页面设置 keeps whatever it already held, and
            ' the defaults below are not applied either.
            If strTableName = Nothing Then
            Else
                cmd.CommandText = "SELECT *  FROM Page"
                Dim ds As DataSet
                Dim dt As DataTable
                ' All rows and columns of Page are copied into memory at once. Only row 0 is read
                ' afterwards, so any further rows have no effect.
                Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter("select * from Page", Con)
                ds = New DataSet
                ' Fill stores the result under the name "Page" inside ds, and that name is the key
                ' used to fetch the table on the next line.
                adapter.Fill(ds, "Page")
                dt = ds.Tables("Page")
                'A4_竖
                Dim aa As Integer = get_db3value(dt, "A4竖向_纸张高度")
                ' get_db3value is given dt and a column name and returns an Integer. Here a result
                ' above zero is used as the column position, and anything else selects the
                ' default. For example, a result of 3 makes the A4 portrait paper height
                ' dt.Rows(0).Item(3), while 0 or a negative number gives 297. The same pattern
                ' repeats for every setting below.
                If aa > 0 Then
                    ' Item returns Object, and the assignment converts it to the field's type. A
                    ' stored value that cannot be converted throws and jumps to the Catch, so
                    ' every later setting is left unread.
                    C_页面设置.A4竖向_纸张高度 = dt.Rows(0).Item(aa)
                Else
                    ' Defaults are in millimetres, and A4 portrait falls back to 297 high by 210
                    ' wide.
                    C_页面设置.A4竖向_纸张高度 = 297
                End If
                ' aa is reassigned for each name, so a position found for one column never carries
                ' over to the next.
                aa = get_db3value(dt, "A4竖向_纸张宽度")
                If aa > 0 Then
                    C_页面设置.A4竖向_纸张宽度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_纸张宽度 = 210
                End If
                aa = get_db3value(dt, "A4竖向_页面上边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页面上边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_页面上边距 = 25
                End If
                aa = get_db3value(dt, "A4竖向_页面下边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页面下边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_页面下边距 = 30
                End If
                aa = get_db3value(dt, "A4竖向_页面左边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页面左边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_页面左边距 = 30
                End If
                aa = get_db3value(dt, "A4竖向_页面右边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页面右边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_页面右边距 = 30
                End If
                aa = get_db3value(dt, "A4竖向_页眉边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页眉边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_页眉边距 = 21
                End If
                aa = get_db3value(dt, "A4竖向_页脚边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_页脚边距 = dt.Rows(0).Item(aa)
                Else
                    ' 17.5 is the only fractional default in each block. The header 21 and footer
                    ' 17.5 pair is the same in all four layouts.
                    C_页面设置.A4竖向_页脚边距 = 17.5
                End If
                aa = get_db3value(dt, "A4竖向_文档行网格")
                If aa > 0 Then
                    C_页面设置.A4竖向_文档行网格 = dt.Rows(0).Item(aa)
                Else
                    ' A4 portrait defaults to a line grid of 26 and a character grid of 32.
                    C_页面设置.A4竖向_文档行网格 = 26
                End If
                aa = get_db3value(dt, "A4竖向_文档字符网格")
                If aa > 0 Then
                    C_页面设置.A4竖向_文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_文档字符网格 = 32
                End If
                aa = get_db3value(dt, "A4竖向_装订线边距")
                If aa > 0 Then
                    C_页面设置.A4竖向_装订线边距 = dt.Rows(0).Item(aa)
                Else
                    ' The gutter defaults to 0 in every layout, and column spacing defaults to 30.
                    C_页面设置.A4竖向_装订线边距 = 0
                End If
                aa = get_db3value(dt, "A4竖向_分栏间距")
                If aa > 0 Then
                    C_页面设置.A4竖向_分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_分栏间距 = 30
                End If
                aa = get_db3value(dt, "A4竖向_使用页面设置")
                If aa > 0 Then
                    C_页面设置.A4竖向_使用页面设置 = dt.Rows(0).Item(aa)
                Else
                    ' The switches are assigned straight from the stored column, so a stored value
                    ' must convert to Boolean. For A4 portrait, page settings and both grids
                    ' default to True and column spacing to False.
                    C_页面设置.A4竖向_使用页面设置 = True
                End If
                aa = get_db3value(dt, "A4竖向_使用文档行网格")
                If aa > 0 Then
                    C_页面设置.A4竖向_使用文档行网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_使用文档行网格 = True
                End If
                aa = get_db3value(dt, "A4竖向_使用文档字符网格")
                If aa > 0 Then
                    C_页面设置.A4竖向_使用文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_使用文档字符网格 = True
                End If
                aa = get_db3value(dt, "A4竖向_使用分栏间距")
                If aa > 0 Then
                    C_页面设置.A4竖向_使用分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4竖向_使用分栏间距 = False
                End If

                'A4_横
                aa = get_db3value(dt, "A4横向_纸张高度")
                ' The A4 landscape block swaps the paper defaults to 210 high by 297 wide and uses
                ' a line grid of 16. Its margins match the portrait ones.
                If aa > 0 Then
                    C_页面设置.A4横向_纸张高度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_纸张高度 = 210
                End If
                aa = get_db3value(dt, "A4横向_纸张宽度")
                If aa > 0 Then
                    C_页面设置.A4横向_纸张宽度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_纸张宽度 = 297
                End If
                aa = get_db3value(dt, "A4横向_页面上边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页面上边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页面上边距 = 25
                End If
                aa = get_db3value(dt, "A4横向_页面下边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页面下边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页面下边距 = 30
                End If
                aa = get_db3value(dt, "A4横向_页面左边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页面左边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页面左边距 = 30
                End If
                aa = get_db3value(dt, "A4横向_页面右边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页面右边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页面右边距 = 30
                End If
                aa = get_db3value(dt, "A4横向_页眉边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页眉边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页眉边距 = 21
                End If
                aa = get_db3value(dt, "A4横向_页脚边距")
                If aa > 0 Then
                    C_页面设置.A4横向_页脚边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_页脚边距 = 17.5
                End If
                aa = get_db3value(dt, "A4横向_文档行网格")
                If aa > 0 Then
                    C_页面设置.A4横向_文档行网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_文档行网格 = 16
                End If
                aa = get_db3value(dt, "A4横向_文档字符网格")
                If aa > 0 Then
                    C_页面设置.A4横向_文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_文档字符网格 = 32
                End If
                aa = get_db3value(dt, "A4横向_装订线边距")
                If aa > 0 Then
                    C_页面设置.A4横向_装订线边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_装订线边距 = 0
                End If
                aa = get_db3value(dt, "A4横向_分栏间距")
                If aa > 0 Then
                    C_页面设置.A4横向_分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_分栏间距 = 30
                End If
                aa = get_db3value(dt, "A4横向_使用页面设置")
                If aa > 0 Then
                    C_页面设置.A4横向_使用页面设置 = dt.Rows(0).Item(aa)
                Else
                    ' All four A4 landscape switches default to False, unlike A4 portrait, where
                    ' three default to True.
                    C_页面设置.A4横向_使用页面设置 = False
                End If
                aa = get_db3value(dt, "A4横向_使用文档行网格")
                If aa > 0 Then
                    C_页面设置.A4横向_使用文档行网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_使用文档行网格 = False
                End If
                aa = get_db3value(dt, "A4横向_使用文档字符网格")
                If aa > 0 Then
                    C_页面设置.A4横向_使用文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_使用文档字符网格 = False
                End If
                aa = get_db3value(dt, "A4横向_使用分栏间距")
                If aa > 0 Then
                    C_页面设置.A4横向_使用分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A4横向_使用分栏间距 = False
                End If

                'A3_竖
                aa = get_db3value(dt, "A3竖向_纸张高度")
                ' The A3 portrait block defaults to 420 high by 297 wide, with left and right
                ' margins of 40 instead of 30.
                If aa > 0 Then
                    C_页面设置.A3竖向_纸张高度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_纸张高度 = 420
                End If
                aa = get_db3value(dt, "A3竖向_纸张宽度")
                If aa > 0 Then
                    C_页面设置.A3竖向_纸张宽度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_纸张宽度 = 297
                End If
                aa = get_db3value(dt, "A3竖向_页面上边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页面上边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页面上边距 = 25
                End If
                aa = get_db3value(dt, "A3竖向_页面下边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页面下边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页面下边距 = 30
                End If
                aa = get_db3value(dt, "A3竖向_页面左边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页面左边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页面左边距 = 40
                End If
                aa = get_db3value(dt, "A3竖向_页面右边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页面右边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页面右边距 = 40
                End If
                aa = get_db3value(dt, "A3竖向_页眉边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页眉边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页眉边距 = 21
                End If
                aa = get_db3value(dt, "A3竖向_页脚边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_页脚边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_页脚边距 = 17.5
                End If
                aa = get_db3value(dt, "A3竖向_文档行网格")
                If aa > 0 Then
                    C_页面设置.A3竖向_文档行网格 = dt.Rows(0).Item(aa)
                Else
                    ' A3 portrait grids default to 36 lines and 21 characters, the only block
                    ' whose character grid is not 32.
                    C_页面设置.A3竖向_文档行网格 = 36
                End If
                aa = get_db3value(dt, "A3竖向_文档字符网格")
                If aa > 0 Then
                    C_页面设置.A3竖向_文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_文档字符网格 = 21
                End If
                aa = get_db3value(dt, "A3竖向_装订线边距")
                If aa > 0 Then
                    C_页面设置.A3竖向_装订线边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_装订线边距 = 0
                End If
                aa = get_db3value(dt, "A3竖向_分栏间距")
                If aa > 0 Then
                    C_页面设置.A3竖向_分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_分栏间距 = 30
                End If
                aa = get_db3value(dt, "A3竖向_使用页面设置")
                If aa > 0 Then
                    C_页面设置.A3竖向_使用页面设置 = dt.Rows(0).Item(aa)
                Else
                    ' Every A3 portrait switch defaults to False.
                    C_页面设置.A3竖向_使用页面设置 = False
                End If
                aa = get_db3value(dt, "A3竖向_使用文档行网格")
                If aa > 0 Then
                    C_页面设置.A3竖向_使用文档行网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_使用文档行网格 = False
                End If
                aa = get_db3value(dt, "A3竖向_使用文档字符网格")
                If aa > 0 Then
                    C_页面设置.A3竖向_使用文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_使用文档字符网格 = False
                End If
                aa = get_db3value(dt, "A3竖向_使用分栏间距")
                If aa > 0 Then
                    C_页面设置.A3竖向_使用分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3竖向_使用分栏间距 = False
                End If

                'A3_横
                aa = get_db3value(dt, "A3横向_纸张高度")
                ' The A3 landscape block defaults to 297 high by 420 wide, the reverse of the A3
                ' portrait pair, and keeps the side margins of 40.
                If aa > 0 Then
                    C_页面设置.A3横向_纸张高度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_纸张高度 = 297
                End If
                aa = get_db3value(dt, "A3横向_纸张宽度")
                If aa > 0 Then
                    C_页面设置.A3横向_纸张宽度 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_纸张宽度 = 420
                End If
                aa = get_db3value(dt, "A3横向_页面上边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页面上边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页面上边距 = 25
                End If
                aa = get_db3value(dt, "A3横向_页面下边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页面下边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页面下边距 = 30
                End If
                aa = get_db3value(dt, "A3横向_页面左边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页面左边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页面左边距 = 40
                End If
                aa = get_db3value(dt, "A3横向_页面右边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页面右边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页面右边距 = 40
                End If
                aa = get_db3value(dt, "A3横向_页眉边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页眉边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页眉边距 = 21
                End If
                aa = get_db3value(dt, "A3横向_页脚边距")
                If aa > 0 Then
                    C_页面设置.A3横向_页脚边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_页脚边距 = 17.5
                End If
                aa = get_db3value(dt, "A3横向_文档行网格")
                If aa > 0 Then
                    C_页面设置.A3横向_文档行网格 = dt.Rows(0).Item(aa)
                Else
                    ' A3 landscape grid defaults are 26 lines and 32 characters, the same as A4
                    ' portrait.
                    C_页面设置.A3横向_文档行网格 = 26
                End If
                aa = get_db3value(dt, "A3横向_文档字符网格")
                If aa > 0 Then
                    C_页面设置.A3横向_文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_文档字符网格 = 32
                End If
                aa = get_db3value(dt, "A3横向_装订线边距")
                If aa > 0 Then
                    C_页面设置.A3横向_装订线边距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_装订线边距 = 0
                End If
                aa = get_db3value(dt, "A3横向_分栏间距")
                If aa > 0 Then
                    C_页面设置.A3横向_分栏间距 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_分栏间距 = 30
                End If
                aa = get_db3value(dt, "A3横向_使用页面设置")
                If aa > 0 Then
                    C_页面设置.A3横向_使用页面设置 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_使用页面设置 = False
                End If
                aa = get_db3value(dt, "A3横向_使用文档行网格")
                If aa > 0 Then
                    C_页面设置.A3横向_使用文档行网格 = dt.Rows(0).Item(aa)
                Else
                    ' Among the A3 landscape switches, only the two grid switches default to True.
                    C_页面设置.A3横向_使用文档行网格 = True
                End If
                aa = get_db3value(dt, "A3横向_使用文档字符网格")
                If aa > 0 Then
                    C_页面设置.A3横向_使用文档字符网格 = dt.Rows(0).Item(aa)
                Else
                    C_页面设置.A3横向_使用文档字符网格 = True
                End If
                aa = get_db3value(dt, "A3横向_使用分栏间距")
                If aa > 0 Then
                    C_页面设置.A3横向_使用分栏间距 = dt.Rows(0).Item(aa)
                Else
                    ' This is the last setting read. Any column of Page not named in these four
                    ' blocks is loaded into dt but never used.
                    C_页面设置.A3横向_使用分栏间距 = False
                End If
                End Using
            End If
            End Using
            End Using
        Catch ex As Exception
            ' Any failure above, from opening the file to converting a single value, ends here.
            ' Settings assigned before the failing step keep their new values, and the rest keep
            ' their old ones. The message is system-modal so it stays above other windows, and it
            ' appends a fixed note to the exception text.
            MsgBox(ex.Message & vbLf & "读取页面参数出错，软件已经升级，请另存参数再启动程序，www.software.example！", MsgBoxStyle.SystemModal)
        End Try
    End Sub
#End Region
End Class
