' Stand-in for the add-in's Background.IController, the progress display that the library's caller
' hands in through ClsSet.mController: the interface only.
Namespace Background
    Public Interface IController
        Sub Display(ByVal text As String)
        Sub SetPercent(ByVal percent As Integer)
        Sub 设置总完成量(ByVal text As String)
    End Interface
End Namespace
