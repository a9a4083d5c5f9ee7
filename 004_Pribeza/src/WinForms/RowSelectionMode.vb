' Row scope stored as a Byte: Selected 0 or All 1.
Namespace WinForms
    Public Enum RowSelectionMode As Byte
        Selected
        All
    End Enum
End Namespace
