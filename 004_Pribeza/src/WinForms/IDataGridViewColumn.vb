' Gives a grid column the name of its database field.
Namespace WinForms
    Public Interface IDataGridViewColumn
        Property DataBaseField As String
    End Interface
End Namespace
