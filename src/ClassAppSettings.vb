''' <summary>
''' One XML settings file holding many keys, each with a text value:
''' &lt;appSettings&gt;&lt;add key="..."&gt;value&lt;/add&gt;...&lt;/appSettings&gt;.
''' A missing file or key reads as an empty string; a save creates the file when it is missing
''' and keeps the other keys.
''' </summary>
Public Class ClassAppSettings
    Private ReadOnly 文件路径 As String

    Public Sub New(ByVal path As String)
        文件路径 = path
    End Sub

    Private Function 读取文档() As XDocument
        If System.IO.File.Exists(文件路径) Then
            Return XDocument.Load(文件路径)
        Else
            Return New XDocument(New XElement("appSettings"))
        End If
    End Function

    Private Shared Function 查找(ByVal doc As XDocument, ByVal key As String) As XElement
        For Each item As XElement In doc.Root.Elements("add")
            If CStr(item.Attribute("key")) = key Then Return item
        Next
        Return Nothing
    End Function

    Public Function GetSetting(ByVal key As String) As String
        Dim item As XElement = 查找(读取文档(), key)
        If item Is Nothing Then
            Return ""
        Else
            Return item.Value
        End If
    End Function

    Public Sub SaveSetting(ByVal key As String, ByVal value As String)
        Dim doc As XDocument = 读取文档()
        Dim item As XElement = 查找(doc, key)
        If item Is Nothing Then
            item = New XElement("add", New XAttribute("key", key))
            doc.Root.Add(item)
        End If
        item.Value = value
        doc.Save(文件路径)
    End Sub
End Class
