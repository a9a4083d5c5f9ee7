' Border looks numbered from zero: Sunken 0, Raised 1, Regular 2.
Namespace WinForms
    Public Enum BorderStyle
        Sunken
        Raised
        Regular
    End Enum
End Namespace
