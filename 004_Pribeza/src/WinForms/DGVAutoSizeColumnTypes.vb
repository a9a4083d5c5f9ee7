Namespace WinForms
    ''' <summary>
    ''' NotSet is 0, the value of any unassigned field.
    ''' </summary>
    Public Enum DGVAutoSizeColumnTypes As Byte
        NotSet
        Fill
    End Enum
End Namespace
