Namespace WinForms
    ''' <summary>
    ''' The values have gaps: 4 and 6 are unused, ArgumentException is 5 and DateError is 7.
    ''' </summary>
    Public Enum ValidationFailsReason
        None = 0
        IsRequired
        RelatedFieldNotFound
        TimeError
        ArgumentException = 5
        DateError = 7
    End Enum
End Namespace
