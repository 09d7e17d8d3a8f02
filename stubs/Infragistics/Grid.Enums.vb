' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinGrid enumerations): a plain stand-in written from the suite's callers =====
Namespace Infragistics.Win.UltraWinGrid

    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum

    Public Enum AllowColMoving
        [Default] = 0
        NotAllowed = 1
        WithinBand = 2
        WithinGroup = 3
    End Enum

    Public Enum AllowColSizing
        [Default] = 0
        None = 1
        Free = 2
        Synchronized = 3
    End Enum

    Public Enum AllowColSwapping
        [Default] = 0
        NotAllowed = 1
        WithinBand = 2
        WithinGroup = 3
    End Enum

    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
        KeepRowsAtBottom = 3
        TemplateOnBottom = 4
        TemplateOnTop = 5
        TemplateOnTopWithTabRepeat = 6
        FixedAddRowOnTop = 7
        FixedAddRowOnBottom = 8
    End Enum

    Public Enum AllowGroupBy
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
        ActivateOnly = 5
    End Enum

    Public Enum RowSizing
        [Default] = 0
        Fixed = 1
        Free = 2
        Synchronized = 3
        AutoFixed = 4
        AutoFree = 5
        Sychronized = 3
    End Enum

    Public Enum RowSizingArea
        [Default] = 0
        RowSelectorsOnly = 1
        RowBordersOnly = 2
        EntireRow = 3
    End Enum

    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
        SingleAutoDrag = 4
        ExtendedAutoDrag = 5
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum

    Public Enum Scrollbars
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
        Both = 4
        Automatic = 5
    End Enum

    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
        Deferred = 2
    End Enum

    Public Enum RowLayoutStyle
        None = 0
        GroupLayout = 1
        ColumnLayout = 2
    End Enum

    Public Enum LabelPosition
        [Default] = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        None = 5
        LabelOnly = 6
    End Enum

    Public Enum Activation
        AllowEdit = 0
        ActivateOnly = 1
        NoEdit = 2
        Disabled = 3
    End Enum

    Public Enum ColumnStyle
        [Default] = 0
        Edit = 1
        EditButton = 2
        CheckBox = 3
        TriStateCheckBox = 4
        DropDown = 5
        DropDownList = 6
        DropDownValidate = 7
        Button = 8
        DropDownCalendar = 9
        [Date] = 10
        DateWithoutDropDown = 11
        DateWithSpin = 12
        DateTime = 13
        DateTimeWithoutDropDown = 14
        DateTimeWithSpin = 15
        Color = 16
        Currency = 17
        [Double] = 18
        DoubleNonNegative = 19
        [Integer] = 20
        IntegerNonNegative = 21
        Image = 22
        URL = 23
        FormattedText = 24
        Time = 25
        TimeWithSpin = 26
        Font = 27
    End Enum

    Public Enum UltraGridAction
        AboveCell = 0
        BelowCell = 1
        NextCell = 2
        PrevCell = 3
        NextCellByTab = 4
        PrevCellByTab = 5
        NextRow = 6
        PrevRow = 7
        AboveRow = 8
        BelowRow = 9
        PageUpCell = 10
        PageDownCell = 11
        PageUpRow = 12
        PageDownRow = 13
        FirstCellInRow = 14
        LastCellInRow = 15
        FirstCellInBand = 16
        LastCellInBand = 17
        FirstCellInGrid = 18
        LastCellInGrid = 19
        FirstRowInBand = 20
        LastRowInBand = 21
        FirstRowInGrid = 22
        LastRowInGrid = 23
        FirstRowInRootBand = 24
        LastRowInRootBand = 25
        EnterEditMode = 44
        ExitEditMode = 27
        EnterEditModeAndDropdown = 28
        ToggleEditMode = 29
        ToggleCellSel = 30
        ToggleRowSel = 31
        ToggleCheckbox = 32
        ToggleDropdown = 33
        ExpandRow = 34
        CollapseRow = 35
        ToggleRowExpansion = 36
        DeleteRows = 37
        DeactivateCell = 38
        ActivateCell = 39
        CommitRow = 40
        UndoCell = 41
        UndoRow = 42
        Undo = 43
        Redo = 26
        CloseDropdown = 45
        FirstColPos = 46
        LastColPos = 47
        NextRegion = 48
        PrevRegion = 49
        NextRowByTab = 50
        PrevRowByTab = 51
        Copy = 52
        Cut = 53
        Paste = 54
        DeleteCells = 55
        NextPage = 56
        PrevPage = 57
        FirstRowInPage = 58
        LastRowInPage = 59
    End Enum

    Public Enum GridRowType
        DataRow = 0
        GroupByRow = 1
    End Enum

    Public Enum SiblingRow
        First = 0
        Last = 1
        [Next] = 2
        Previous = 3
    End Enum

    Public Enum ChildRow
        First = 0
        Last = 1
    End Enum

    Public Enum RefreshRow
        None = 0
        FireInitializeRow = 1
        RefreshDisplay = 2
        ReloadData = 3
    End Enum

    Public Enum HeaderPlacement
        [Default] = 0
        RepeatOnBreak = 1
        OncePerRowIsland = 2
        OncePerGroupedRowIsland = 3
        FixedOnTop = 4
    End Enum

    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
        ExternalSortSingle = 4
        ExternalSortMulti = 5
    End Enum

    Public Enum SortIndicator
        None = 0
        Ascending = 1
        Descending = 2
        Disabled = 3
    End Enum

    Public Enum ViewStyle
        SingleBand = 0
        MultiBand = 1
    End Enum

    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal = 1
        OutlookGroupBy = 2
    End Enum

    Public Enum ShowExpansionIndicator
        [Default] = 0
        Always = 1
        Never = 2
        CheckOnExpand = 3
        CheckOnDisplay = 4
    End Enum

    Public Enum RowSelectorNumberStyle
        [Default] = 0
        None = 1
        RowIndex = 2
        VisibleIndex = 3
        ListIndex = 4
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard = 1
        WindowsXPCommandButton = 2
        XPThemed = 3
        Office2007 = 4
        WindowsVista = 5
    End Enum

    Public Enum SummaryType
        Average = 0
        Count = 1
        Custom = 2
        Formula = 3
        Maximum = 4
        Minimum = 5
        Sum = 6
    End Enum

    ''' <summary>
    ''' The values are powers of two so callers can combine them with Or, but this stub declares no
    ''' Flags attribute, unlike Infragistics, so ToString on a combination gives the number rather
    ''' than a list of names.
    ''' </summary>
    Public Enum SummaryDisplayAreas
        None = 0
        [Default] = 1
        Top = 2
        TopFixed = 4
        Bottom = 8
        BottomFixed = 16
        InGroupByRows = 32
        GroupByRowsFooter = 64
        RootRowsFootersOnly = 128
        HideDataRowFootersForGroupByRows = 256
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default] = 0
        None = 1
        VisibleRows = 2
        SiblingRowsOnly = 3
        AllRowsInBand = 4
    End Enum

    Public Enum TabNavigation
        NextCell = 0
        NextControl = 1
        NextControlOnLastCell = 2
    End Enum

    Public Enum RowConnectorStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Dashed = 3
        Solid = 4
        Inset = 5
        Raised = 6
    End Enum

    Public Enum AllowRowFiltering
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum FilterUIType
        [Default] = 0
        HeaderIcons = 1
        FilterRow = 2
    End Enum


    Public Enum CellDisplayStyle
        [Default] = 0
        FullEditorDisplay = 1
        FormattedText = 2
        PlainText = 3
    End Enum



    Public Enum LoadStyle
        PreloadRows = 0
        LoadOnDemand = 1
    End Enum

    Public Enum UpdateMode
        OnRowChange = 0
        OnCellChange = 1
        OnUpdate = 2
        OnRowChangeOrLostFocus = 3
        OnCellChangeOrLostFocus = 4
    End Enum

    Public Enum EmptyRowStyle
        AlignWithDataRows = 0
        HideRowSelector = 1
        PrefixWithEmptyCell = 2
        ExtendFirstCell = 3
    End Enum


End Namespace
