Imports System.ComponentModel


<Designer(GetType(ScrollControlDesigner)), ToolboxBitmap(GetType(System.Windows.Forms.VScrollBar))> _
Public Class ScrollControlBar
    <Browsable(True), Description("This hides all the child controls when resizing and lets you know the total height each child needs. Adjust your design then turn back on to fine tune it.")> Property ProgrammingMode As Boolean
        Get
            Return pm
        End Get
        Set(ByVal value As Boolean)
            pm = value
            ' Changing the mode immediately recomputes the sizes and hides or shows every child.
            MyInit()
        End Set
    End Property

    Dim pm As Boolean = False
    Dim tw, th As Integer
    Dim ctrl As Control
    Dim cvsh As Integer
    Dim cvsw As Integer
    ''' <summary>
    ''' Running sum of the heights of the children already visited in the current loop.
    ''' </summary>
    Dim alc As Integer
    Dim aw As Integer
    Dim ah As Integer


    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableWidth As Integer
        Get
            Return aw
        End Get

    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableHeight As Integer
        Get

            Return ah
        End Get

    End Property


    ''' <summary>
    ''' Recomputes AvailableWidth and AvailableHeight from the children of this container.
    ''' </summary>
    Public Sub MyInit()
        ' Totals restart at zero so repeated calls do not pile up.
        alc = 0
        ah = 0
        aw = 0
        tw = 0
        th = 0
        cvsw = Me.Width
        If pm = True Then
            'see what controls need what
            For Each ctrl In Me.Controls
                ' The height needed is the largest child Bottom minus the heights of the children
                ' before it, plus 10; with bottoms 50 and 100 and heights 20 and 30 this gives 60,
                ' then 100-20+10=90.
                ah = Math.Max(ah, ctrl.Bottom - alc + 10)
                aw = Math.Max(aw, ctrl.Width + 16)
                alc += ctrl.Height
                ' Children stay hidden while ProgrammingMode is on.
                ctrl.Visible = False
            Next
        Else
            'size them all like they show at runtime
            ah = 0
            aw = 0
            alc = 0

            For Each ctrl In Me.Controls
                ' Each child's Top moves up by the current vertical scroll offset before it is
                ' measured.
                ctrl.Top -= Me.VerticalScroll.Value


                ah = Math.Max(ah, ctrl.Bottom - alc + 10)
                ' The width needed here adds BorderWidth, 2 and ShadowWidth instead of the fixed
                ' 16 used in programming mode.
                aw = Math.Max(aw, ctrl.Width + BorderWidth + 2 + ShadowWidth)
                alc += ctrl.Height
                ctrl.Visible = True
            Next
        End If
    End Sub

End Class
