' Holds one shared, string-keyed dictionary of search windows for the whole project.
Namespace Data
    <HideModuleName()>
    Module Common
        Public SearchChache As New Dictionary(Of String, ISearchWindow)
    End Module
End Namespace
