Namespace WinForms
    ''' <summary>
    ''' The brackets are only name escapes. Excel is 0 and CSV is 1.
    ''' </summary>
    Public Enum ListViewCopyMode As Byte
        [Excel]
        [CSV]
        ' Tab-separated text, as Excel pastes it.
        FormatText = Excel
    End Enum
End Namespace
