' Where a header control sits: in the Content area or in the Header.
Namespace WinForms
    Public Enum HeaderControlLocation
        Content
        Header
    End Enum
End Namespace
