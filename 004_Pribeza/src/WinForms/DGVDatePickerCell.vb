' A cell for nullable dates. It edits with DGVDatePickerEditingControl and starts new rows empty.
' It shows its value as day/month/year, or as empty text when there is no value.
Namespace WinForms

Public Class DGVDatePickerCell
    Inherits DGVCell

    Public Overrides ReadOnly Property EditType As Type
        Get
            Return GetType(DGVDatePickerEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType As Type
        Get
            Return GetType(Date?)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue As Object
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Function FormattedValue() As String
        If Me.Value Is Nothing Then Return String.Empty
        Return Format(Me.Value, "dd/MM/yyyy")
    End Function

End Class

End Namespace
