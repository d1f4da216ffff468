' Stand-in for the DevExpress.Data and DevExpress.Export namespaces (DevExpress WinForms), which no
' registry here serves: the enums that the program's grid code passes around.
Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum SummaryItemType
        None
        Sum
        Min
        Max
        Count
        Average
        Custom
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace

Namespace DevExpress.Export
    Public Enum ExportType
        [Default]
        WYSIWYG
    End Enum
End Namespace
