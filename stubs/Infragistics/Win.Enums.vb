' ===== Stand-in for Infragistics (Infragistics.Win): a plain stand-in written from the suite's callers =====
' The look settings the designers set. They are kept as set; painting maps only the plain ones.
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
        BackwardDiagonal = 4
        ForwardDiagonal = 5
        Elliptical = 6
        Rectangular = 7
        Circular = 8
        VerticalBump = 9
        HorizontalBump = 10
        GlassTop37 = 11
        GlassTop50 = 12
        GlassTop20 = 13
        GlassBottom37 = 14
        GlassBottom50 = 15
        GlassLeft37 = 16
        GlassLeft50 = 17
        GlassRight37 = 18
        GlassRight50 = 19
        VerticalWithGlassTop50 = 20
        HorizontalWithGlassLeft50 = 21
        GlassTop37Bright = 22
        GlassTop50Bright = 23
        GlassBottom37Bright = 24
        GlassBottom50Bright = 25
        GlassLeft37Bright = 26
        GlassLeft50Bright = 27
        GlassRight37Bright = 28
        GlassRight50Bright = 29
        VerticalWithGlassBottom50 = 30
        VerticalWithGlassLeft50 = 31
        VerticalWithGlassRight50 = 32
        HorizontalWithGlassTop50 = 33
        HorizontalWithGlassBottom50 = 34
        HorizontalWithGlassRight50 = 35
        Overlay = 36
        GlassTop = 37
        GlossyVertical = 38
        PercentVertical = 39
        VerticalRightFlatCenter = 40
        RadialFromUpperLeft = 41
        RadialFromLowerLeft = 42
        VerticalSmooth = 43
        Rectangle = 44
    End Enum

    Public Enum Alpha
        [Default] = 0
        Opaque = 1
        Transparent = 2
        UseAlphaLevel = 3
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Flat = 1
        PopupBorderless = 2
        Button = 3
        Button3D = 4
        Borderless = 5
        ButtonSoft = 6
        ButtonSoftExtended = 7
        ButtonControl = 8
        WindowsXPButton = 9
        OfficeXPToolbarButton = 10
        VisualStudio2005Button = 11
        VisualStudio2005Toolbar = 12
        Office2003ToolbarButton = 13
        Office2007RibbonButton = 14
        ScenicRibbonButton = 15
        WindowsVistaButton = 16
        WindowsVistaToolbarButton = 17
        Office2010Button = 18
        Office2010TabItemButton = 19
        ButtonProfessional = 20
        WindowsVista = 21
        RoundedFlat = 22
        Button3DOld = 23
        Office2013Button = 24
        Windows8Button = 25
        Win7Button = 26
        OfficeXPButton = 27
        Office2010RibbonFluentButton = 28
        Office2010CommandButton = 29
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Dashed = 3
        Solid = 4
        Inset = 5
        Raised = 6
        InsetSoft = 7
        RaisedSoft = 8
        Etched = 9
        Rounded1 = 10
        Rounded1Etched = 11
        Rounded4 = 12
        Rounded4Thick = 13
        TwoColor = 14
        WindowsVista = 15
        Rounded3 = 16
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
        WordWithLineLimit = 7
    End Enum

    Public Enum TextRenderingMode
        [Default] = 0
        GDI = 1
        GDIPlus = 2
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
        Office2000 = 2
        OfficeXP = 3
        Office2003 = 4
        VisualStudio2005 = 5
        Office2007 = 6
        WindowsVista = 7
        ScenicRibbon = 8
        Office2010 = 9
    End Enum

    Public Enum ButtonDisplayStyle
        [Default] = 0
        Always = 1
        OnMouseEnter = 2
        OnCellActivate = 3
        OnRowActivate = 4
        Never = 5
        OnMouseEnterAndCellActivate = 6
    End Enum

    Public Enum DropDownStyle
        [Default] = 0
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum ValueListDisplayStyle
        [Default] = 0
        DisplayText = 1
        DataValue = 2
        Picture = 3
        DisplayTextAndPicture = 4
        DataValueAndPicture = 5
    End Enum

    Public Enum ScrollBarDisplayStyle
        [Default] = 0
        Always = 1
        Never = 2
        Automatic = 3
    End Enum

    Public Enum ImageTransparentColor
        [Default] = 0
    End Enum

    Public Enum ShowInkButton
        [Default] = 0
        Never = 1
        Always = 2
        WhenInkAvailable = 3
    End Enum

End Namespace
