' Stand-in for ComponentOne's C1Tile, written for ObtaVio: the enumerations the designer code uses.
Namespace C1.Win.C1Tile

    ''' <summary>Which tile text a TextElement shows: its own Text (Unbound) or the tile's Text1..Text9.</summary>
    Public Enum TextSelector
        Unbound = 0
        Text1
        Text2
        Text3
        Text4
        Text5
        Text6
        Text7
        Text8
        Text9
    End Enum

    ''' <summary>Which image an ImageElement shows: its own Image (Unbound) or the tile's Image1..Image9.</summary>
    Public Enum ImageSelector
        Unbound = 0
        Image1
        Image2
        Image3
        Image4
        Image5
        Image6
        Image7
        Image8
        Image9
    End Enum

    ''' <summary>Only Unbound (use the element's own BackColor) is supported.</summary>
    Public Enum BackColorSelector
        Unbound = 0
    End Enum

    ''' <summary>Only Unbound (use the element's own ForeColor) is supported.</summary>
    Public Enum ForeColorSelector
        Unbound = 0
    End Enum

    ''' <summary>Default leaves the font style as it is; True/False switch the style bit on/off.</summary>
    Public Enum ThreeStateBoolean
        [Default] = 0
        [True]
        [False]
    End Enum

    ''' <summary>How an ImageElement places its image (always at natural size).</summary>
    Public Enum ForeImageLayout
        Center = 0
        TopLeft
    End Enum

    ''' <summary>How a PanelElement flows its non-docked children.</summary>
    Public Enum LayoutOrientation
        Horizontal = 0
        Vertical
    End Enum

    ''' <summary>Stored only; the control always scrolls vertically when needed.</summary>
    Public Enum ScrollBarStyle
        Normal = 0
    End Enum

End Namespace
