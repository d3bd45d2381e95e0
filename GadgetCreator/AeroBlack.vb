''' <summary>
''' Supplies a dark gray-and-black palette for Windows Forms strips by overriding
''' ProfessionalColorTable, whose properties a ToolStripProfessionalRenderer reads when it paints
''' menus, tool strips, status strips and drop-downs. Each getter builds or looks up its Color on
''' every call, and the class holds no fields, so one instance can serve any number of renderers.
''' Most values are opaque FromArgb literals. The rest come from Color.FromName: names such as
''' Control and ControlLight give system colors that follow the user's Windows appearance settings,
''' while Black and Silver are fixed named colors. The highlight properties at the top reach other
''' overrides through Me, so they return whatever those later properties return.
''' </summary>
Class AeroBlack
    Inherits ProfessionalColorTable
#Region "Properties"
    ''' <summary>
    ''' Resolves through the override of ButtonSelectedGradientMiddle below, so this returns (3, 50,
    ''' 82) and follows any change made there.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
        Get
            Return Me.ButtonSelectedGradientMiddle
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property
    ''' <summary>
    ''' Reads the pressed gradient's middle, which is Black, so pressed highlights are black.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return Me.ButtonPressedGradientMiddle
        End Get
    End Property
    ''' <summary>
    ''' Two-step chain: ButtonPressedBorder returns ButtonSelectedBorder, so this ends at (114, 114,
    ''' 114).
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
        Get
            Return Me.ButtonPressedBorder
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
        Get
            Return Me.ButtonCheckedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Uses the selected border, so selected, pressed and checked buttons all draw the one border
    ''' color set in ButtonSelectedBorder.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedBorder() As Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' Single source for the button borders. ButtonSelectedHighlightBorder,
    ''' ButtonCheckedHighlightBorder and ButtonPressedBorder return it directly, and
    ''' ButtonPressedHighlightBorder returns it through ButtonPressedBorder, so changing this
    ''' literal recolors all five properties.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get

            Return Color.FromArgb(255, 114, 114, 114)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 176, 179, 179)
        End Get
    End Property

    ''' <summary>
    ''' Middle and End of the checked gradient are both the named color Black, and
    ''' ButtonCheckedHighlight reads this property, so the checked highlight is black too.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromName("Black")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromName("Black")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            ' (133, 154, 165) is also written out in MenuItemBorder,
            ' MenuItemSelectedGradientBegin, MenuItemPressedGradientBegin and
            ' ToolStripContentPanelGradientEnd. These are separate literals, so retinting this
            ' accent means editing each of them.
            Return Color.FromArgb(255, 133, 154, 165)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            ' (3, 50, 82) is repeated in MenuItemSelectedGradientEnd and
            ' MenuItemPressedGradientEnd, and ButtonSelectedHighlight returns this property.
            Return Color.FromArgb(255, 3, 50, 82)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            ' (82, 167, 203) is repeated in MenuItemPressedGradientMiddle, so button and menu
            ' selection share the same three accent values.
            Return Color.FromArgb(255, 82, 167, 203)
        End Get
    End Property

    ''' <summary>
    ''' The pressed gradient starts at a 77 gray and uses Black for both Middle and End.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 77, 77, 77)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromName("Black")
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromName("Black")
        End Get
    End Property

    ''' <summary>
    ''' CheckBackground is 167 gray, one step above the 166 gray used for the selected and pressed
    ''' check backgrounds.
    ''' </summary>
    Public Overrides ReadOnly Property CheckBackground() As Color
        Get
            Return Color.FromArgb(255, 167, 167, 167)
        End Get
    End Property


    Public Overrides ReadOnly Property CheckSelectedBackground() As Color
        Get
            Return Color.FromArgb(255, 166, 166, 166)
        End Get
    End Property


    Public Overrides ReadOnly Property CheckPressedBackground() As Color
        Get
            Return Color.FromArgb(255, 166, 166, 166)
        End Get
    End Property


    Public Overrides ReadOnly Property GripDark() As Color
        Get
            Return Color.FromArgb(255, 147, 147, 147)
        End Get
    End Property

    Public Overrides ReadOnly Property GripLight() As Color
        Get
            ' This is a system color, so unlike the fixed literals around it, its value changes
            ' with the user's Windows color settings.
            Return Color.FromName("ControlLight")
        End Get
    End Property

    ''' <summary>
    ''' The margin ramp darkens through 148, 95 and 42 gray. The 148 matches both separator colors,
    ''' and the 42 matches ToolStripPanelGradientEnd.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 148, 148, 148)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 95, 95, 95)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 42, 42, 42)
        End Get
    End Property

    ''' <summary>
    ''' The revealed margin uses only system colors (ControlLightLight twice, then Menu), so its
    ''' look depends on the Windows appearance settings.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
        Get
            Return Color.FromName("ControlLightLight")
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
        Get
            Return Color.FromName("ControlLightLight")
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
        Get
            Return Color.FromName("Menu")
        End Get
    End Property

    ''' <summary>
    ''' The same begin and end values as ToolStripGradientBegin and ToolStripGradientEnd, so menu
    ''' strips and tool strips share the ramp from 168 gray down to (19, 20, 21).
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 168, 168, 168)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 19, 20, 21)
        End Get
    End Property

    ''' <summary>
    ''' The selected item is a flat 74 gray, while its border and gradient use the accent values
    ''' shared with the buttons.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(255, 74, 74, 74)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(255, 133, 154, 165)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromName("ControlDark")
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 133, 154, 165)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 3, 50, 82)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 133, 154, 165)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 82, 167, 203)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 3, 50, 82)
        End Get
    End Property

    ''' <summary>
    ''' Both ends are the system Control color, so this gradient is a flat, theme-dependent fill.
    ''' </summary>
    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return Color.FromName("Control")
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return Color.FromName("Control")
        End Get
    End Property

    ''' <summary>
    ''' Dark and light separator colors are equal (148 gray), so a separator draws in one shade.
    ''' </summary>
    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromArgb(255, 148, 148, 148)
        End Get
    End Property

    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromArgb(255, 148, 148, 148)
        End Get
    End Property

    ''' <summary>
    ''' The status strip uses only system colors, so it does not share the dark palette.
    ''' </summary>
    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromName("ControlLight")
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromName("Control")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromName("ControlDark")
        End Get
    End Property

    ''' <summary>
    ''' Silver is a fixed named color, not a system color, so drop-downs stay the same gray under
    ''' any Windows theme.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromName("Silver")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 168, 168, 168)
        End Get
    End Property

    ''' <summary>
    ''' The middle value, 86 gray, sits between the 168 gray begin and the near-black end shared
    ''' with MenuStripGradientEnd.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 86, 86, 86)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 19, 20, 21)
        End Get
    End Property

    ''' <summary>
    ''' Begin is the system AppWorkspace color and End is the fixed accent (133, 154, 165), so one
    ''' end of this gradient depends on the theme and the other does not.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return Color.FromName("AppWorkspace")
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 133, 154, 165)
        End Get
    End Property

    ''' <summary>
    ''' The panel gradient runs from 153 gray to 42 gray and ends on the same value as
    ''' ImageMarginGradientEnd.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 153, 153, 153)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 42, 42, 42)
        End Get
    End Property

    ''' <summary>
    ''' The overflow button uses only system colors, stepping from ControlLightLight through
    ''' ControlLight to Control.
    ''' </summary>
    Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
        Get
            Return Color.FromName("ControlLightLight")
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
        Get
            Return Color.FromName("ControlLight")
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
        Get
            Return Color.FromName("Control")
        End Get
    End Property
#End Region
End Class
