' Design-time editor for a RadioBoxGroup's Items that offers only RadioBoxGroupItem and puts each
' new item straight into the edited group.
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design

Namespace WinForms
Friend Class RadioBoxGroupItemCollectionEditor
  Inherits CollectionEditor

  Public Sub New(type As Type)
    MyBase.New(type)
  End Sub

  Protected Overrides Function CreateNewItemTypes() As Type()
    Return New Type() {GetType(RadioBoxGroupItem)}
  End Function

  Protected Overrides Function CreateInstance(ItemType As Type) As Object
    Dim Item As RadioBoxGroupItem = CType(MyBase.CreateInstance(ItemType), RadioBoxGroupItem)
    ' The item is added before its text is set, so Count already includes it: the third item gets
    ' the name "Opcion 3".
    CType(Context.Instance, RadioBoxGroup).Items.Add(Item)
    Item.Text = "Opcion " & CType(Context.Instance, RadioBoxGroup).Items.Count.ToString()
    Return Item
  End Function

  Protected Overrides Function CanSelectMultipleInstances() As Boolean
    Return False
  End Function

  Protected Overrides Function CreateCollectionItemType() As Type
    Return GetType(RadioBoxGroupItem)
  End Function
End Class
End Namespace
