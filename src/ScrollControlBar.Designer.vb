Partial Class ScrollControlBar
    Inherits System.Windows.Forms.Panel

    Public Sub New()
        AutoScroll = True
    End Sub

    Public Property BorderWidth As Integer = 1
    Public Property ShadowWidth As Integer = 0

End Class

Public Class ScrollControlDesigner
    Inherits System.Windows.Forms.Design.ScrollableControlDesigner
End Class
