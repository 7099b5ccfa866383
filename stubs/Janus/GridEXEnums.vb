' Stand-in for Janus GridEX (not the vendor's code): the enumerations the program names. Only the values it uses.
Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [False] = 0
        [True] = 1
        [Default] = 2
    End Enum

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2010
        VS2005
    End Enum

    Public Enum EditType
        [Default]
        TextBox
        NoEdit
    End Enum

    Public Enum ColumnType
        Text
    End Enum

    Public Enum NumericEditValueType
        [Integer]
        Int64
        [Double]
        [Decimal]
    End Enum

    Public Enum NumericEditMode
        Value
        DecimalMode
        [Integer]
    End Enum

    Public Enum NumericEditFormatMask
        Numeric
        Currency
    End Enum

    Public Enum ConditionOperator
        Contains
        [Like]
        BeginsWith
    End Enum

    Public Enum FilterConditionOperator
        Contains
    End Enum

    Public Enum FilterEditType
        TextBox
        Combo
        DropDownList
        NumericUpDown
        CheckedCombo
        Editable
        NumericEdit
    End Enum

    Public Enum LogicalOperator
        [And]
        [Or]
        None
    End Enum

    ' The total row and the filter row report values past these two (see GridEXRow).
    Public Enum RowType
        Record
        NewRecord
    End Enum

    Public Enum RowCheckState
        Unchecked
    End Enum

    Public Enum HideSelection
        Highlight
        HighlightInactive
        ParentCellSelected
    End Enum

    Public Enum UpdateMode
        Automatic
        CellEdit
        CellUpdate
        Dynamic
        Inplace
        Never
        OneTimeDirty
        WhenCurrentRowChanged
        WithDataSourceNotifications
    End Enum

    Public Enum RowCheckStateBehavior
        SingleCheck
        SingleCheckBox
        SingleClick
        MultipleSelectedRows
        NoCascade
        SelectCheckedItemRecords
    End Enum

    Public Enum FilterMode
        Manual
        Automatic
    End Enum

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum ColumnAutoSizeMode
        DisplayedCellsAndHeader
        AllCells
        AllCellsAndHeader
    End Enum

    Public Enum RowHeaderContent
        RowIndex
        RowPosition
        Cell
    End Enum

    Public Enum CellLayoutMode
        UseColumns
        UseColumnSets
    End Enum

    Public Enum ScrollBars
        Both
    End Enum

    Public Enum FilterRowUpdateMode
        WhenValueChanges
        WhileTyping
    End Enum

    Public Enum NewRowPosition
        BottomRow
    End Enum

End Namespace
