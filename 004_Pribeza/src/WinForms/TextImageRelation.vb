' Placement of text and image: image first, text first, or overlapping.
Namespace WinForms
    Public Enum TextImageRelation
        ImageBeforeText
        TextBeforeImage
        Overlaped
    End Enum
End Namespace
