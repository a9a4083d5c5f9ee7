Namespace WinForms
    ''' <summary>
    ''' Three outcomes numbered from zero: Save, NoSave and Cancel.
    ''' </summary>
    Public Enum DBClearValidatingResult
        Save
        NoSave
        Cancel
    End Enum
End Namespace
