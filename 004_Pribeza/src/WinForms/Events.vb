Namespace WinForms
    ''' <summary>
    ''' Represents a class that gathers all control method definitions
    ''' </summary>
    <HideModuleName>
    Public Module Events
        ''' <summary>
        ''' Events declared in a module are shared by every form, so attached handlers stay until
        ''' they are removed.
        ''' </summary>
        Public Event ConfigureForm(ByVal e As ConfigureFormEventArgs)
        Friend Sub OnConfigureForm(e As ConfigureFormEventArgs)
            RaiseEvent ConfigureForm(e)
        End Sub
    End Module
End Namespace
