' Component bound by field name to a value, which ClearData resets.
Namespace WinForms
    Public Interface IDbControl
        Inherits System.ComponentModel.IComponent
        Property DataBaseField As String
        Property DataBaseValue As Object
        Sub ClearData()
    End Interface
End Namespace
