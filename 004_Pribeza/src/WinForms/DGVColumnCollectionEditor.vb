' Design-time collection editor for the grid's columns. It offers five column types, adds each new
' column directly to the grid being edited, titles the column with its site name, and forces the
' dialog to allow changes.
Imports System.ComponentModel.Design
Imports System.Reflection

Namespace WinForms
Class DGVColumnCollectionEditor
    Inherits CollectionEditor

    Public Sub New(ByVal type As Type)
        MyBase.New(type)
    End Sub

    Protected Overrides Function CreateCollectionForm() As CollectionForm
        Dim Form As CollectionForm = MyBase.CreateCollectionForm
        ' CollectionEditable is non-public on the form, so it is set through reflection to let the
        ' dialog add and remove items.
        Form.GetType.GetProperty("CollectionEditable", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, True, Nothing)
        Return Form
    End Function

    Protected Overrides Function CreateNewItemTypes() As Type()
        Dim arr As Type() = {GetType(DGVTextBoxColumn), GetType(DGVNumericColumn), GetType(DGVDatePickerColumn), GetType(DGVComboBoxColumn), GetType(DGVCheckBoxColumn)}
        ' Replacing the fifth entry leaves text, numeric, date-picker, combo-box and hour-box
        ' columns on offer.
        arr(4) = GetType(DGVHourBoxColumn)
        Return arr
    End Function

    Protected Overrides Function CreateInstance(ByVal itemType As System.Type) As Object
        Dim Result As DgvColumn = CType(MyBase.CreateInstance(itemType), DgvColumn)
        CType(Context.Instance, DGV).Columns.Add(Result)
        Result.ColumnTitle = Result.Site.Name
        Return Result
    End Function

    Protected Overrides Function CanSelectMultipleInstances() As Boolean
        Return False
    End Function

    Protected Overrides Function CreateCollectionItemType() As System.Type
        Return GetType(DgvColumn)
    End Function

End Class
End Namespace
