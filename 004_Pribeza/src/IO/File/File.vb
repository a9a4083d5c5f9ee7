' Asks the Windows shell, through SHGetFileInfo, for a file's small or large icon or its type
' description. When the call throws, it falls back to a generic document icon or to a default
' supplied by the caller.
Namespace IO.File
Public Module File
    Private Const SHGFI_ICON = &H100&
    Private Const SHGFI_SMALLICON = &H1&
    Private Const SHGFI_LARGEICON = &H0&
    Private Const SHGFI_TYPENAME = &H400&
    Private Const SHGFI_USEFILEATTRIBUTES = &H10&

    Private Declare Auto Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>
    ''' Icon.FromHandle does not own the handle, so a clone is taken and the shell's native icon is
    ''' destroyed in Finally, even when cloning fails.
    ''' </summary>
    Private Function TakeIcon(ByVal hIcon As IntPtr) As Icon
        Try
            Return CType(Icon.FromHandle(hIcon).Clone(), Icon)
        Finally
            If hIcon <> IntPtr.Zero Then DestroyIcon(hIcon)
        End Try
    End Function

    ''' <summary>
    ''' SHGFI_USEFILEATTRIBUTES makes the shell answer from the name's extension alone, so the file
    ''' need not exist.
    ''' </summary>
    Public Function GetSmallIconFromFilename(ByVal FileName As String) As Icon
        Dim info As New NativeMethods.NativeMethods.SHFILEINFO
        info.szDisplayName = New String(vbNullChar, 260)
        info.szTypeName = New String(vbNullChar, 80)

        Try
            NativeMethods.NativeMethods.SHGetFileInfo(FileName, 0, info, Runtime.InteropServices.Marshal.SizeOf(info), SHGFI_ICON Or SHGFI_SMALLICON Or SHGFI_USEFILEATTRIBUTES)
            Return TakeIcon(info.hIcon)
        Catch ex As Exception
            Return My.Resources.Generic_Document
        End Try
    End Function
    ''' <summary>
    ''' Without SHGFI_USEFILEATTRIBUTES, the shell looks at the actual file at this path rather than
    ''' just its extension.
    ''' </summary>
    Public Function GetBigIconFromFilename(ByVal FileName As String) As Icon
        Dim info As New NativeMethods.NativeMethods.SHFILEINFO

        Try
            NativeMethods.NativeMethods.SHGetFileInfo(FileName, 0, info, Runtime.InteropServices.Marshal.SizeOf(info), SHGFI_ICON Or SHGFI_LARGEICON)
            Return TakeIcon(info.hIcon)
        Catch ex As Exception
            Return My.Resources.Generic_Document
        End Try
    End Function
    ''' <summary>
    ''' Returns the shell's type description for the name's extension; Default is used only when the
    ''' call throws, not when the shell returns no type.
    ''' </summary>
    Public Function GetFileTypeFromFileName(ByVal FileName As String, ByVal [Default] As String) As String
        Dim info As New NativeMethods.NativeMethods.SHFILEINFO
        info.szDisplayName = New String(vbNullChar, 260)
        info.szTypeName = New String(vbNullChar, 80)

        Try
            NativeMethods.NativeMethods.SHGetFileInfo(FileName, 0, info, Runtime.InteropServices.Marshal.SizeOf(info), SHGFI_TYPENAME Or SHGFI_USEFILEATTRIBUTES)
            Return info.szTypeName
        Catch ex As Exception
            Return [Default]
        End Try
    End Function
    Public Function GetFileTypeFromFileName(ByVal FileName As String) As String
        Return GetFileTypeFromFileName(FileName, String.Empty)
    End Function
End Module
End Namespace
