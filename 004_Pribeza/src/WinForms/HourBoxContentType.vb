Namespace WinForms
    ''' <summary>
    ''' Byte values 0 to 4 in order. String is the default, 0.
    ''' </summary>
    Public Enum HourBoxContentType As Byte
        [String]
        Minutes
        Seconds
        DateTime
        TimeSpan
        ' Hour boxes bound to datetime columns.
        Time = DateTime : Hours = DateTime : Hour24 = DateTime
    End Enum
End Namespace
