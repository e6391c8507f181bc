' Stand-in for Microsoft.Office.Interop.Excel and .PowerPoint, which are not to be had here: only
' the type names of ClsSet's fields; no code of the library calls them.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
    End Class
    Public Class Workbook
    End Class
    Public Class Worksheet
    End Class
    Public Class Range
    End Class
End Namespace

Namespace Microsoft.Office.Interop.PowerPoint
    Public Class Application
    End Class
End Namespace
