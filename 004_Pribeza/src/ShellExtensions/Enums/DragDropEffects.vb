Namespace ShellExtensions.Enums
    ''' <summary>
    ''' Drop effect (DROPEFFECT) that IDropTarget writes back to the shell in pdwEffect.
    ''' </summary>
    <Flags()>
    Public Enum DragDropEffects As Integer
        None = 0
        Copy = 1
        Move = 2
        Link = 4
        Scroll = &H80000000
    End Enum
End Namespace
