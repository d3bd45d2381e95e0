''' <summary>
''' Provides a second, light palette for the same ProfessionalColorTable hooks. It uses warm,
''' high-red tones for selected, pressed and checked items and gray-blue tones for strips, margins,
''' borders and separators. The highlight properties delegate through Me in the same pattern as
''' AeroBlack, so the same chains apply. Every color is an opaque FromArgb literal and none is a
''' system color, so the look does not change with the Windows appearance settings. Many sections
''' give begin, middle and end the same value, which makes those gradients flat fills.
''' </summary>
Friend Class CustomColorTable
    Inherits ProfessionalColorTable
    ''' <summary>
    ''' Resolves through the override of ButtonSelectedGradientMiddle, giving (255, 245, 217).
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
    ''' Resolves to ButtonPressedGradientMiddle, which is (255, 232, 166), the same value
    ''' ButtonCheckedHighlight reaches.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return Me.ButtonPressedGradientMiddle
        End Get
    End Property
    ''' <summary>
    ''' Two-step chain: ButtonPressedBorder returns ButtonSelectedBorder, so this ends at (229, 195,
    ''' 101).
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
    ''' Uses the selected border, so selected, pressed and checked buttons all share one border
    ''' color.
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
    ''' Single source for five button border properties: three read it directly, and
    ''' ButtonPressedHighlightBorder reads it through ButtonPressedBorder. MenuItemBorder repeats
    ''' the same literal separately, so keeping menus and buttons matched means editing both.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get

            Return Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    ''' <summary>
    ''' Begin and Middle equal the pressed values (255, 232, 166). End, (255, 252, 242), is the same
    ''' literal as ButtonSelectedGradientBegin.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    ''' <summary>
    ''' The selected gradient keeps red at 255 and lowers blue from 242 through 217 to 181. Its End
    ''' value is repeated in MenuItemSelected.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 245, 217)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    ''' <summary>
    ''' Begin, Middle and End are all (255, 232, 166), so the pressed button background is a flat
    ''' fill.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    ''' <summary>
    ''' The normal and selected check backgrounds are equal, and only the pressed state, (253, 170,
    ''' 96), stands apart.
    ''' </summary>
    Public Overrides ReadOnly Property CheckBackground() As Color
        Get
            Return Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property


    Public Overrides ReadOnly Property CheckSelectedBackground() As Color
        Get
            Return Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property


    Public Overrides ReadOnly Property CheckPressedBackground() As Color
        Get
            Return Color.FromArgb(255, 253, 170, 96)
        End Get
    End Property


    ''' <summary>
    ''' Grip colors pair a darker (126, 138, 154) with a lighter (227, 230, 232).
    ''' </summary>
    Public Overrides ReadOnly Property GripDark() As Color
        Get
            Return Color.FromArgb(255, 126, 138, 154)
        End Get
    End Property

    Public Overrides ReadOnly Property GripLight() As Color
        Get
            Return Color.FromArgb(255, 227, 230, 232)
        End Get
    End Property

    ''' <summary>
    ''' All three image margin values are (223, 236, 239), and all three revealed values below are
    ''' (233, 238, 238), so both margins are flat fills.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    ''' <summary>
    ''' The menu strip gradient moves only slightly, from (162, 176, 202) to (168, 182, 206).
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 162, 176, 202)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 168, 182, 206)
        End Get
    End Property

    ''' <summary>
    ''' The same literal as ButtonSelectedGradientEnd, so a selected menu item matches the deepest
    ''' tone of a selected button.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromArgb(255, 105, 119, 135)
        End Get
    End Property

    ''' <summary>
    ''' The selected menu item runs from (252, 242, 255) to (254, 227, 148).
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 252, 242, 255)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 254, 227, 148)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 207, 211, 218)
        End Get
    End Property

    ''' <summary>
    ''' Middle and End are both (218, 223, 231), the same literal as ToolStripDropDownBackground.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    ''' <summary>
    ''' Begin and End are equal, so the rafting container is a flat (186, 192, 201).
    ''' </summary>
    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromArgb(255, 171, 180, 190)
        End Get
    End Property

    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromArgb(255, 117, 128, 145)
        End Get
    End Property

    ''' <summary>
    ''' The status strip darkens slightly from (128, 140, 162) to (111, 125, 149).
    ''' </summary>
    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 128, 140, 162)
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 111, 125, 149)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromArgb(255, 99, 109, 126)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    ''' <summary>
    ''' Middle and End share (203, 210, 226), so the tool strip changes color only between Begin and
    ''' Middle.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 221, 226, 236)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    ''' <summary>
    ''' Both content panel ends are (137, 148, 163), and both tool strip panel ends below are (156,
    ''' 170, 193), so each panel is a flat fill.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    ''' <summary>
    ''' Begin and Middle are equal at (233, 235, 237), and only End darkens to (208, 213, 217).
    ''' </summary>
    Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 208, 213, 217)
        End Get
    End Property

End Class
