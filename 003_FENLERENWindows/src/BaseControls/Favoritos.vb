Imports System.Windows.Forms
Imports System.Collections
Imports Pribeza.Data

Namespace BaseControls
Public Class Favoritos

    Inherits ListView

    ''' <summary>
    ''' Orders items by their current index, so sorting keeps the list in insertion order rather
    ''' than by text.
    ''' </summary>
    Private Class ItemSorter
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Return x.Index.CompareTo(y.Index)
        End Function
    End Class

    Public Sub New()
        MyBase.ListViewItemSorter = New ItemSorter
    End Sub

    ''' <summary>
    ''' Sorts the items with ListViewItemSorter, as ListView.Sort does; the base control's by-column
    ''' Sort overloads hide that one.
    ''' </summary>
    Public Overloads Sub Sort()
        DirectCast(Me, System.Windows.Forms.ListView).Sort()
    End Sub

End Class
End Namespace
