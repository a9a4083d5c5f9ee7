' A collection editor for a DGVTextBoxColumn's related-field list that creates one
' DGVColumnFieldRelation at a time. Each new item is added to the column's RelatedFields as soon
' as it is created. It also gets the column as its ColumnaOrigen, which DGVRelatedColumnSelector
' reads to reach the grid.
Imports System.ComponentModel.Design

Namespace WinForms
Friend Class DGVRelatedColumnCollectionEditor
    Inherits System.ComponentModel.Design.CollectionEditor

    Public Sub New(type As Type)
        MyBase.New(type)
    End Sub

    Protected Overrides Function CreateInstance(itemType As System.Type) As Object
        Dim V As DGVColumnFieldRelation = MyBase.CreateInstance(itemType)
        Dim C As DGVTextBoxColumn = CType(Me.Context.Instance, DGVTextBoxColumn)
        C.RelatedFields.Add(V)
        ' DGVRelatedColumnSelector reads ColumnaOrigen to reach the grid, so it must be set before
        ' the item is edited.
        V.ColumnaOrigen = Context.Instance
        Return V
    End Function

    Protected Overrides Function CanSelectMultipleInstances() As Boolean
        Return False
    End Function

    Protected Overrides Function CreateCollectionItemType() As System.Type
        Return GetType(DGVColumnFieldRelation)
    End Function

End Class
End Namespace
