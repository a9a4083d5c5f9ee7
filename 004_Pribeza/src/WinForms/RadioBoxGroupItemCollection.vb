' Keeps the ordered items of one RadioBoxGroup and keeps three things in step on every change: the
' internal list, each item's owner reference, and the group's Controls holding the item's button.
' Adding, inserting or replacing copies the group's TabStop onto the button and attaches a handler
' that forces it back whenever it changes; each removal detaches that handler. Every change ends
' with PerformLayout on the group, which repositions the buttons, renumbers their TabIndex and
' recomputes SelectedIndex from the checked button. The non-generic IList members cast to
' RadioBoxGroupItem and forward to the typed public members.
Imports System.Windows.Forms

Namespace WinForms
''' <summary>
''' Colección de items de un control <see cref="RadioBoxGroup"/>
''' Los elementos que forman la colección son objetos de la clase <see cref="RadioBoxGroupItem"/>
''' </summary>
Public Class RadioBoxGroupItemCollection
  Inherits BaseCollection
  Implements IList

  ''' <summary>
  ''' Display order; the position of an item here is its SelectedIndex value and the TabIndex the
  ''' layout gives its button.
  ''' </summary>
  Private ReadOnly Lista As ArrayList = New ArrayList
  Private ReadOnly Parent As RadioBoxGroup

  ''' <summary>
  ''' The group passes itself, so every change here reaches its Controls and its layout for the life
  ''' of the collection.
  ''' </summary>
  Friend Sub New(Parent As RadioBoxGroup)
    MyBase.New()
    Me.Parent = Parent
  End Sub

  ''' <summary>
  ''' Runs when an item's button has its TabStop changed and sets it back to the group's value, so
  ''' single buttons cannot diverge from the group.
  ''' </summary>
  Private Sub CheckTabStop(sender As Object, e As EventArgs)
    ' sender is typed Object, so this property set is resolved at run time.
    sender.TabStop = Parent.TabStop
  End Sub

  Private Function IList_Add(value As Object) As Integer Implements IList.Add
    Return Add(CType(value, RadioBoxGroupItem))
  End Function
  Public Shadows Function Add(item As RadioBoxGroupItem) As Integer
    ' An item belongs to at most one group; to move it, Remove it from the other group first,
    ' which clears its owner.
    If item.RadioBoxGroup IsNot Nothing Then
      Throw New InvalidOperationException("El item que desea agregar ya pertenece a una colección")
    Else
      item._RadioBoxGroup = Parent

      item.RadioButton.TabStop = Parent.TabStop
      Lista.Add(item)
      ' As a child of the group the button is drawn inside the group box, and the layout that
      ' follows places it using the widest and tallest button.
      Parent.Controls.Add(item.RadioButton)
      Parent.PerformLayout()
      AddHandler item.RadioButton.TabStopChanged, AddressOf CheckTabStop

      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' The parameterless form keeps the items usable; only Clear(True) also disposes them.
  ''' </summary>
  Public Shadows Sub Clear() Implements IList.Clear
    Clear(False)
  End Sub
  Public Shadows Sub Clear(DisposeItems As Boolean)
    ' Undoes for each item what Add did: handler, owner and the button's place in Controls.
    For Each Element As RadioBoxGroupItem In Lista
      RemoveHandler Element.RadioButton.TabStopChanged, AddressOf CheckTabStop
      Element._RadioBoxGroup = Nothing
      Parent.Controls.Remove(Element.RadioButton)

      If DisposeItems Then Element.Dispose()
    Next
    Lista.Clear()
    ' With no items left, the layout resets SelectedIndex to -1 and finds no checked button, so it
    ' stays -1 without raising SelectedIndexChanged.
    Parent.PerformLayout()
  End Sub

  Private Function IList_Contains(value As Object) As Boolean Implements IList.Contains
    Return Lista.Contains(value)
  End Function
  Public Function Contains(item As RadioBoxGroupItem) As Boolean
    Return Lista.Contains(item)
  End Function

  Private Function IList_IndexOf(value As Object) As Integer Implements IList.IndexOf
    Return Lista.IndexOf(value)
  End Function
  Public Function IndexOf(item As RadioBoxGroupItem) As Integer
    Return Lista.IndexOf(item)
  End Function

  Private Sub IList_Insert(index As Integer, value As Object) Implements IList.Insert
    Insert(index, CType(value, RadioBoxGroupItem))
  End Sub
  ''' <summary>
  ''' Same steps as Add but at a position; later items move up one place, so inserting at 0 into
  ''' three items turns the old item 0 into index 1 and the layout renumbers TabIndex to match.
  ''' </summary>
  Public Sub Insert(index As Integer, item As RadioBoxGroupItem)
    If item.RadioBoxGroup IsNot Nothing Then
      Throw New InvalidOperationException("El item que desea agregar ya pertenece a una colección")
    Else
      item._RadioBoxGroup = Parent
      item.RadioButton.TabStop = Parent.TabStop
      Lista.Insert(index, item)
      Parent.Controls.Add(item.RadioButton)
      Parent.PerformLayout()
      AddHandler item.RadioButton.TabStopChanged, AddressOf CheckTabStop
    End If
  End Sub

  Private ReadOnly Property IList_IsFixedSize As Boolean Implements IList.IsFixedSize
    Get
      Return False
    End Get
  End Property

  Private ReadOnly Property IList_IsReadOnly As Boolean Implements IList.IsReadOnly
    Get
      Return False
    End Get
  End Property

  ''' <summary>
  ''' Reads go straight to the list; writes go through the typed indexer so a replacement follows
  ''' the same rules.
  ''' </summary>
  Private Property IList_Item(index As Integer) As Object Implements IList.Item
    Get
      Return Lista.Item(index)
    End Get
    Set(value As Object)
      Me(index) = CType(value, RadioBoxGroupItem)
    End Set
  End Property
  Default Public Shadows Property Item(index As Integer) As RadioBoxGroupItem
    Get
      Return CType(Lista.Item(index), RadioBoxGroupItem)
    End Get
    Set(value As RadioBoxGroupItem)
      ' Nothing throws, and assigning the item already at that index does nothing. An item that
      ' belongs to any group, as in Add, throws.
      If value Is Nothing Then
        Throw New InvalidOperationException("El objeto no puede ser Nulo")
      Else
        If Not value.Equals(Lista.Item(index)) Then
          If value._RadioBoxGroup IsNot Nothing Then
            Throw New InvalidOperationException("El item indicado ya pertenece a la lista")
          Else
            ' The outgoing item is fully released, handler, owner and button, before the new one
            ' is attached, so it can later be added to another group.
            RemoveHandler CType(Lista.Item(index), RadioBoxGroupItem).RadioButton.TabStopChanged, AddressOf CheckTabStop
            CType(Lista.Item(index), RadioBoxGroupItem)._RadioBoxGroup = Nothing
            Parent.Controls.Remove(CType(Lista.Item(index), RadioBoxGroupItem).RadioButton)

            value._RadioBoxGroup = Parent
            value.RadioButton.TabStop = Parent.TabStop
            Parent.Controls.Add(value.RadioButton)
            Lista.Item(index) = value

            ' If the replaced item held the checked button, the layout finds no checked button and
            ' sets SelectedIndex to -1 unless the new button is checked.
            Parent.PerformLayout()
            AddHandler value.RadioButton.TabStopChanged, AddressOf CheckTabStop
          End If
        End If
      End If
    End Set
  End Property

  Private Sub IList_Remove(value As Object) Implements IList.Remove
    Remove(CType(value, RadioBoxGroupItem))
  End Sub
  ''' <summary>
  ''' An item not in the list throws ArgumentException instead of being ignored as ArrayList.Remove
  ''' would.
  ''' </summary>
  Public Sub Remove(item As RadioBoxGroupItem)
    If Not Lista.Contains(item) Then
      Throw New ArgumentException("El item indicado no se encuentra en la lista")
    Else
      RemoveHandler item.RadioButton.TabStopChanged, AddressOf CheckTabStop
      item._RadioBoxGroup = Nothing
      Parent.Controls.Remove(item.RadioButton)
      Lista.RemoveAt(Lista.IndexOf(item))
      ' Removing the checked item at index 1 of three leaves no button checked, so the layout
      ' writes -1 directly into the index and no SelectedIndexChanged is raised.
      Parent.PerformLayout()
    End If
  End Sub

  Public Sub RemoveAt(index As Integer) Implements IList.RemoveAt
    If index >= Lista.Count Then
      Throw New ArgumentOutOfRangeException("El valor de Index debe ser un número entre 0 y Count")
    Else
      RemoveHandler CType(Lista.Item(index), RadioBoxGroupItem).RadioButton.TabStopChanged, AddressOf CheckTabStop
      CType(Lista.Item(index), RadioBoxGroupItem)._RadioBoxGroup = Nothing
      Parent.Controls.Remove(CType(Lista.Item(index), RadioBoxGroupItem).RadioButton)

      Lista.RemoveAt(index)
      Parent.PerformLayout()
    End If
  End Sub

  ''' <summary>
  ''' Counts this class's own list, which is the one every member here changes.
  ''' </summary>
  Public Overrides ReadOnly Property Count As Integer
    Get
      Return Lista.Count
    End Get
  End Property

  ''' <summary>
  ''' Gives BaseCollection the same ArrayList, so base members that work through List, such as
  ''' enumeration, see these items.
  ''' </summary>
  Protected Overrides ReadOnly Property List As ArrayList
    Get
      Return Lista
    End Get
  End Property
End Class
End Namespace
