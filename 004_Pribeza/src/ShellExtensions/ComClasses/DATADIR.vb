Imports System.ComponentModel

Namespace ShellExtensions.ComClasses

    ''' <summary>
    ''' These values, 1 and 2, are passed to IDataObject.EnumFormatEtc as dwDirection.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Enum DATADIR
        ''' <summary>
        ''' Get the data.
        ''' </summary>
        DATADIR_GET = 1
        ''' <summary>
        ''' Set the data.
        ''' </summary>
        DATADIR_SET = 2
    End Enum
End Namespace
