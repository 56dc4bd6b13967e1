Partial Class ScrollControlBar
    Inherits System.Windows.Forms.Panel

    ''' <summary>
    ''' ctrl references the container itself until MyInit walks its children.
    ''' </summary>
    Public Sub New()
        AutoScroll = True
        ctrl = Me
    End Sub

    Public Property BorderWidth As Integer = 1
    Public Property ShadowWidth As Integer = 0

End Class

Public Class ScrollControlDesigner
    Inherits System.Windows.Forms.Design.ScrollableControlDesigner
End Class
