' Answers the native list view's owner-data callbacks so a virtual-mode list can show groups,
' translating item and group positions through the parent ListView's virtual rows and group
' tables.
Namespace WinForms
Friend Class DataCallBackImplementation
    Implements IOwnerDataCallback
    Private Parent As ListView
    Public Sub New(ByVal Parent As ListView)
        Me.Parent = Parent
    End Sub

    Public Sub GetItemPosition(ByVal i As Integer, ByRef pt As Pribeza.NativeMethods.NativeMethods.POINT) Implements IOwnerDataCallback.GetItemPosition
        Throw New NotSupportedException
    End Sub

    Public Sub SetItemPosition(ByVal t As Integer, ByVal pt As Pribeza.NativeMethods.NativeMethods.POINT) Implements IOwnerDataCallback.SetItemPosition
        Throw New NotSupportedException
    End Sub

    Public Sub GetItemInGroup(groupIndex As Integer, n As Integer, ByRef itemIndex As Integer) Implements IOwnerDataCallback.GetItemInGroup
        ' Example: group 2, item 0 takes the key at position 2 of _GroupKeys, picks that group's
        ' first row, and returns the row's index in VirtualData.Rows.
        itemIndex = Parent.VirtualData.Rows.IndexOf(Parent._Grupos.Item(Parent._GroupKeys.Item(groupIndex)).Items.Item(n))
    End Sub

    Public Sub GetItemGroup(itemIndex As Integer, occurrenceCount As Integer, ByRef groupIndex As Integer) Implements IOwnerDataCallback.GetItemGroup
        groupIndex = Parent._RowGroup.Item(Parent.VirtualData.Rows.Item(itemIndex))
    End Sub

    Public Sub GetItemGroupCount(itemIndex As Integer, ByRef occurrenceCount As Integer) Implements IOwnerDataCallback.GetItemGroupCount
        ' Each row belongs to exactly one group.
        occurrenceCount = 1
    End Sub

    Public Sub OnCacheHint(i As Pribeza.NativeMethods.NativeMethods.LVITEMINDEX, j As Pribeza.NativeMethods.NativeMethods.LVITEMINDEX) Implements IOwnerDataCallback.OnCacheHint
    End Sub
End Class
End Namespace
