' Areas of the grid that a hit test can report, stored as a Byte.
Namespace WinForms
    Public Enum DGVHitTypes As Byte
        ControlMargin
        RegularCell
        SummaryCell
        ColumnHeader
        VerticalScrollBar
        HorizontalScrollBar
        ErrorIcon
    End Enum
End Namespace
