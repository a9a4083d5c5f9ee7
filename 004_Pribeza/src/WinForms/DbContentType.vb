Namespace WinForms
    ''' <summary>
    ''' Numbered 0 to 4 in order and stored as a Byte.
    ''' </summary>
    Public Enum DbContentType As Byte
        [String]
        Index
        ForeignKey
        NullForeignKey
        NullableIndex
    End Enum
End Namespace
