Namespace WinForms
    ''' <summary>
    ''' Three outcomes numbered from zero: Save, NoSave and Cancel.
    ''' </summary>
    Public Enum DBClearValidatingResult
        Save
        NoSave
        Cancel
        ' Spanish names the forms use: save first, leave without saving, stay.
        Continuar = Save
        Salir = NoSave
        Cancelar = Cancel
    End Enum
End Namespace
