Namespace WinForms
    ''' <summary>
    ''' The brackets are only name escapes. Excel is 0 and CSV is 1.
    ''' </summary>
    Public Enum ListViewCopyMode As Byte
        [Excel]
        [CSV]
    End Enum
End Namespace
