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
        If System.IO.File.Exists(文件路径) Then Return XDocument.Load(文件路径, LoadOptions.PreserveWhitespace)
        Return New XDocument(New XElement("appSettings"))
    End Function

    Private Shared Function 查找(ByVal doc As XDocument, ByVal key As String) As XElement
        Return doc.Root.Elements("add").FirstOrDefault(Function(x) CStr(x.Attribute("key")) = key)
    End Function

    Public Function GetSetting(ByVal key As String) As String
        Dim item As XElement = 查找(读取文档(), key)
        Return If(item Is Nothing, "", item.Value)
    End Function

    Public Sub SaveSetting(ByVal key As String, ByVal value As String)
        Dim doc As XDocument = 读取文档()
        Dim item As XElement = 查找(doc, key)
        If item Is Nothing Then
            item = New XElement("add", New XAttribute("key", key))
            doc.Root.Add(item)
        End If
        item.Value = value
        ' Line breaks are written as character references, so CR and CR LF come back as saved.
        Using w As Xml.XmlWriter = Xml.XmlWriter.Create(文件路径, New Xml.XmlWriterSettings With {.Indent = True, .NewLineHandling = Xml.NewLineHandling.Entitize})
            doc.Save(w)
        End Using
    End Sub
End Class
