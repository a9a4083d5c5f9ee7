' Internal state stored as a Byte: Normal 0 or ResizeColumn 1.
Namespace WinForms
    Friend Enum GridStates As Byte
        Normal
        ResizeColumn
    End Enum
End Namespace
