' Control that runs a search and edits its value, each reporting a Boolean.
Namespace WinForms
    Public Interface IDbSearch
        Function Search() As Boolean
        Function EditValue() As Boolean
    End Interface
End Namespace
