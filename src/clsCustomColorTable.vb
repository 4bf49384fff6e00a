' Supplies the colors a ToolStripProfessionalRenderer uses to paint tool strips, menus, status
' strips and their buttons, by overriding ProfessionalColorTable properties. Each getter returns a
' fixed named, system or ARGB color, except the highlight and border getters. Those return other
' properties of this class, so they follow whatever those properties return. Any property not
' overridden keeps the base class value. The class has no access modifier, so it is Friend and
' usable only inside its assembly.
Imports System.Drawing
Imports System.Windows.Forms
Class clsCustomColorTable
    Inherits ProfessionalColorTable
    ''' <summary>
    ''' The three highlight colors reuse the matching gradient middle, and the calls dispatch to
    ''' this class's overrides: ButtonSelectedHighlight comes out White, ButtonPressedHighlight
    ''' Purple and ButtonCheckedHighlight Green.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
        Get
            Return ButtonSelectedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' ButtonSelectedHighlightBorder, ButtonCheckedHighlightBorder and ButtonPressedBorder all
    ''' return ButtonSelectedBorder. ButtonPressedHighlightBorder returns ButtonPressedBorder, so
    ''' the single Gray below sets all five borders.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return ButtonPressedGradientMiddle
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
        Get
            Return ButtonPressedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
        Get
            Return ButtonCheckedGradientMiddle
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' Changing this color changes every button border that reads through it above.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get
            Return Color.FromName("Gray")
        End Get
    End Property

    ''' <summary>
    ''' Begin, middle and end are equal, so a checked button is filled flat Green rather than
    ''' shaded.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.FromName("Green")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromName("Green")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromName("Green")
        End Get
    End Property

    ''' <summary>
    ''' The selected button stays White through the start and middle and turns Yellow only toward
    ''' the end.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromName("Yellow")
        End Get
    End Property

    ''' <summary>
    ''' Pressed buttons are flat Purple, and ButtonPressedHighlight also reads this color through
    ''' ButtonPressedGradientMiddle.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromName("Purple")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromName("Purple")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromName("Purple")
        End Get
    End Property

    Public Overrides ReadOnly Property CheckBackground() As Color
        Get
            Return Color.FromName("Yellow")
        End Get
    End Property

    Public Overrides ReadOnly Property CheckSelectedBackground() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property CheckPressedBackground() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    ''' <summary>
    ''' Both grip colors are White, so the grip's dark and light dots look the same.
    ''' </summary>
    Public Overrides ReadOnly Property GripDark() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property GripLight() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    ''' <summary>
    ''' FromArgb with alpha 128 keeps the named color's RGB at about half opacity. The margin
    ''' therefore blends from Tomato into LavenderBlush over whatever lies behind it.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(128, Color.Tomato)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
        Get
            Return Color.FromName("Gray")
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
        Get
            Return Color.FromName("Gray")
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
        Get
            Return Color.FromName("Gray")
        End Get
    End Property

    ''' <summary>
    ''' The menu strip and the selected menu item share half-transparent Black, and the equal begin
    ''' and end leave the strip unshaded.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(128, Color.Black)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(128, Color.Black)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(128, Color.Black)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    ''' <summary>
    ''' Selected and pressed menu items use the same half-transparent LavenderBlush, so pressing an
    ''' item does not change its look.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(128, Color.LavenderBlush)
        End Get
    End Property

    ''' <summary>
    ''' ButtonFace is a system color that follows the Windows settings, while the end is the fixed
    ''' opaque RGB (2, 64, 111). Status strips use the same pair.
    ''' </summary>
    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return Color.FromName("ButtonFace")
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 2, 64, 111)
        End Get
    End Property

    ''' <summary>
    ''' SeparatorDark is White, while SeparatorLight uses the ButtonHighlight system color.
    ''' </summary>
    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromName("white")
        End Get
    End Property

    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromName("ButtonHighlight")
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromName("ButtonFace")
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 2, 64, 111)
        End Get
    End Property

    ''' <summary>
    ''' Red is used for this border and for both the content panel and panel gradients, each with
    ''' equal begin and end.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property

    ''' <summary>
    ''' Drop-down menus get a half-transparent LightSkyBlue background.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromArgb(128, Color.LightSkyBlue)
        End Get
    End Property

    ''' <summary>
    ''' The tool strip background is flat White across all three stops.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromName("White")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property

    ''' <summary>
    ''' The overflow button runs from the opaque RGB (67, 90, 108), through (2, 64, 111), which also
    ''' ends the status strip gradient, to Red.
    ''' </summary>
    Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 67, 90, 108)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 2, 64, 111)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
        Get
            Return Color.FromName("Red")
        End Get
    End Property


End Class
