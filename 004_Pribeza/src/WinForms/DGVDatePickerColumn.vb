Namespace WinForms

''' <summary>
''' Representa una única columna en la que cada una de las celdas de dentro de la misma representa un DateTimePicker enlazado al control DataGridView, para edición
''' </summary>
Public Class DGVDatePickerColumn
    Inherits DgvColumn

    ''' <summary>
    ''' Cells of this column are DGVDatePickerCell, which edit through DGVDatePickerEditingControl.
    ''' </summary>
    Sub New()
        MyBase.New(New DGVDatePickerCell())
    End Sub

End Class
End Namespace
