Namespace WinForms
    ''' <summary>
    ''' Controls expose the database field they map to through DataBaseField.
    ''' </summary>
    Public Interface IDbControl
        Property DataBaseField As String
        Sub ClearData()
    End Interface
End Namespace
