''' <summary>
''' Supplies a fixed palette for Windows Forms tool strips, menus and status strips by overriding
''' the color properties of ProfessionalColorTable, so a ToolStripProfessionalRenderer given this
''' table paints with these values instead of the system-derived ones. Most properties return a
''' literal opaque color from Color.FromArgb, where the first argument 255 is full alpha and the
''' next three are red, green and blue. The button highlight and border properties instead return
''' other properties of this class, so one literal feeds several of them and changing it moves them
''' together. No state is kept, and each getter builds its color anew on every call.
''' </summary>
Class VisualStudio
    Inherits ProfessionalColorTable

    ''' <summary>
    ''' Returns the selected gradient's middle color, 255,245,217. The call is virtual, so it
    ''' resolves to this class's override and not to the base value.
    ''' </summary>
    Overrides ReadOnly Property ButtonSelectedHighlight() As System.Drawing.Color
        Get
            Return ButtonSelectedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Follows ButtonSelectedBorder, so the selected highlight border and the selected border
    ''' always match.
    ''' </summary>
    Overrides ReadOnly Property ButtonSelectedHighlightBorder() As System.Drawing.Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' Follows ButtonPressedGradientMiddle, currently 255,232,166, which is the same value the
    ''' pressed gradient uses at all three stops.
    ''' </summary>
    Overrides ReadOnly Property ButtonPressedHighlight() As System.Drawing.Color
        Get
            Return ButtonPressedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Chains twice: ButtonPressedBorder returns ButtonSelectedBorder, so this resolves to
    ''' 229,195,101.
    ''' </summary>
    Overrides ReadOnly Property ButtonPressedHighlightBorder() As System.Drawing.Color
        Get
            Return ButtonPressedBorder
        End Get
    End Property

    ''' <summary>
    ''' Follows ButtonCheckedGradientMiddle, 255,232,166, which also equals
    ''' ButtonCheckedGradientBegin.
    ''' </summary>
    Overrides ReadOnly Property ButtonCheckedHighlight() As System.Drawing.Color
        Get
            Return ButtonCheckedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Takes the selected border rather than a checked border, so checked, pressed and selected
    ''' buttons share the one border color from ButtonSelectedBorder.
    ''' </summary>
    Overrides ReadOnly Property ButtonCheckedHighlightBorder() As System.Drawing.Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' Pressed buttons reuse the selected border, and ButtonPressedHighlightBorder reaches the same
    ''' color through this property.
    ''' </summary>
    Overrides ReadOnly Property ButtonPressedBorder() As System.Drawing.Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' The single source for four button border properties. Editing these RGB values changes the
    ''' selected, pressed, pressed highlight and checked highlight borders at once. MenuItemBorder
    ''' holds the same numbers as its own literal and does not follow this property.
    ''' </summary>
    Overrides ReadOnly Property ButtonSelectedBorder() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    ''' <summary>
    ''' Begin and middle are equal, so only the end stop of the checked gradient differs.
    ''' </summary>
    Overrides ReadOnly Property ButtonCheckedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Overrides ReadOnly Property ButtonCheckedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    ''' <summary>
    ''' The end value is the same as ButtonSelectedGradientBegin, but it is written as a separate
    ''' literal.
    ''' </summary>
    Overrides ReadOnly Property ButtonCheckedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    ''' <summary>
    ''' The selected gradient runs 255,252,242, then 255,245,217, then 255,236,181. Red stays at 255
    ''' while blue falls from 242 to 217 to 181, so the fill deepens toward the end.
    ''' </summary>
    Overrides ReadOnly Property ButtonSelectedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    Overrides ReadOnly Property ButtonSelectedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 245, 217)
        End Get
    End Property

    Overrides ReadOnly Property ButtonSelectedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    ''' <summary>
    ''' All three pressed stops hold 255,232,166, so the pressed fill is flat. These stops also
    ''' equal the checked begin and middle stops.
    ''' </summary>
    Overrides ReadOnly Property ButtonPressedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Overrides ReadOnly Property ButtonPressedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Overrides ReadOnly Property ButtonPressedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    ''' <summary>
    ''' The checked and checked-selected backgrounds share one value, and only the pressed state
    ''' below differs.
    ''' </summary>
    Overrides ReadOnly Property CheckBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property

    Overrides ReadOnly Property CheckSelectedBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property

    Overrides ReadOnly Property CheckPressedBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 253, 170, 96)
        End Get
    End Property

    Overrides ReadOnly Property GripDark() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 126, 138, 154)
        End Get
    End Property

    Overrides ReadOnly Property GripLight() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 227, 230, 232)
        End Get
    End Property

    ''' <summary>
    ''' The three image-margin stops are identical, which gives a flat margin. The revealed variant
    ''' below is also flat, with a different value.
    ''' </summary>
    Overrides ReadOnly Property ImageMarginGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Overrides ReadOnly Property ImageMarginGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Overrides ReadOnly Property ImageMarginGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    ''' <summary>
    ''' The menu strip runs from 162,176,202 to 168,182,206, with each component rising by 6 or 4,
    ''' so the gradient is slight.
    ''' </summary>
    Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 162, 176, 202)
        End Get
    End Property

    Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 168, 182, 206)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same RGB as ButtonSelectedGradientEnd, but as a separate literal, so changing one
    ''' does not change the other.
    ''' </summary>
    Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same numbers as ButtonSelectedBorder, written out again rather than referenced.
    ''' </summary>
    Overrides ReadOnly Property MenuItemBorder() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    Overrides ReadOnly Property MenuBorder() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 105, 119, 135)
        End Get
    End Property

    Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 252, 242, 255)
        End Get
    End Property

    Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 254, 227, 148)
        End Get
    End Property

    ''' <summary>
    ''' The middle and end stops match each other and also equal ToolStripDropDownBackground,
    ''' 218,223,231.
    ''' </summary>
    Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 207, 211, 218)
        End Get
    End Property

    Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    ''' <summary>
    ''' Begin and end are equal, so the rafting container is a flat fill.
    ''' </summary>
    Overrides ReadOnly Property RaftingContainerGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    Overrides ReadOnly Property RaftingContainerGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    Overrides ReadOnly Property SeparatorDark() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 171, 180, 190)
        End Get
    End Property

    Overrides ReadOnly Property SeparatorLight() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 117, 128, 145)
        End Get
    End Property

    ''' <summary>
    ''' The status strip gradient runs from 128,140,162 down to 111,125,149, so every component
    ''' falls toward the end.
    ''' </summary>
    Overrides ReadOnly Property StatusStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 128, 140, 162)
        End Get
    End Property

    Overrides ReadOnly Property StatusStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 111, 125, 149)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripBorder() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 99, 109, 126)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    ''' <summary>
    ''' The middle and end stops share 203,210,226, so only the begin stop differs.
    ''' </summary>
    Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 221, 226, 236)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    ''' <summary>
    ''' The content panel here and the tool strip panel below each use equal begin and end values,
    ''' which gives flat fills.
    ''' </summary>
    Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    Overrides ReadOnly Property ToolStripPanelGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    ''' <summary>
    ''' The overflow button holds 233,235,237 for its begin and middle stops, and only the end stop
    ''' changes to 208,213,217.
    ''' </summary>
    Overrides ReadOnly Property OverflowButtonGradientBegin() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Overrides ReadOnly Property OverflowButtonGradientMiddle() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Overrides ReadOnly Property OverflowButtonGradientEnd() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(255, 208, 213, 217)
        End Get
    End Property

End Class
