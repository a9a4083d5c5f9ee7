Imports System.Collections.Generic
Imports Pribeza.WinForms
Namespace Data
''' <summary>
''' Used in <see cref="Exporter(Of T)"/>
''' </summary>
Public Class SortField
    ''' <summary>
    ''' Options available for this sort
    ''' </summary>
  Private ReadOnly Fields As New List(Of ExtendedComboItem)
  ''' <summary>
  ''' The name of the field to be sorted by
  ''' </summary>
  Private _Text As String
  ''' <summary>
  ''' Determines if we should sort ascending or descending
  ''' </summary>
  Private _DefaultSortType As SortType
  ''' <summary>
  ''' Used to determine which item is used when there are multiple options for this sort
  ''' </summary>
  Private _DefaultIndex As Integer
  Private _Show As Boolean
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  Public Sub New(Name As String)
    Me.New(Name, True, SortType.Ascending, Nothing)
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  Public Sub New(Name As String, Show As Boolean)
    Me.New(Name, Show, SortType.Ascending, Nothing)
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  ''' <param name="DefaultSortType">The order the field should be sorted</param>
  Public Sub New(Name As String, Show As Boolean, DefaultSortType As SortType)
    Me.New(Name, Show, DefaultSortType, Nothing)
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  ''' <param name="DefaultSortType">The order the field should be sorted</param>
  Public Sub New(Name As String, Show As Boolean, DefaultSortType As SortType, ParamArray Items As ExtendedComboItem())
    ' No constructor sets DefaultIndex, so it stays 0 and the first item passed becomes the
    ' default unless it is set later.
    Me.Text = Name
    Me.Show = Show
    Me.DefaultSortType = DefaultSortType
    ' Passing Nothing explicitly to a ParamArray gives a Nothing array rather than an empty one.
    ' The overloads without items do this, so the check is needed before looping.
    If Items IsNot Nothing Then
      For Each Item In Items
        ' Items keep their argument order and duplicates are kept, so DefaultIndex counts
        ' positions in the order the items were passed.
        Me.Fields.Add(Item)
      Next
    End If
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  ''' <param name="DefaultSortType">The order the field should be sorted</param>
  Public Sub New(Name As String, DefaultSortType As SortType)
    Me.New(Name, True, DefaultSortType, Nothing)
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  ''' <param name="DefaultSortType">The order the field should be sorted</param>
  Public Sub New(Name As String, DefaultSortType As SortType, ParamArray Items As ExtendedComboItem())
    Me.New(Name, True, DefaultSortType, Items)
  End Sub
  ''' <summary>
  ''' Used to set up the form to allow the user an option to sort tasks
  ''' </summary>
  ''' <param name="Name">Name of field to be sorted</param>
  Public Sub New(Name As String, ParamArray Items As ExtendedComboItem())
    Me.New(Name, True, SortType.Ascending, Items)
  End Sub
  ''' <summary>
  ''' The options available for this sort
  ''' </summary>
  Public ReadOnly Property Items() As List(Of ExtendedComboItem)
    Get
      ' This returns the live list rather than a copy, so a caller's Add or Remove changes this
      ' sort's options directly. ReadOnly only stops the list itself from being replaced.
      Return Fields
    End Get
  End Property
  ''' <summary>
  ''' The name of the field to be sorted
  ''' </summary>
  Public Property Text() As String
    Get
      Return _Text
    End Get
    Set(ByVal value As String)
      _Text = value
    End Set
  End Property
  ''' <summary>
  ''' The order the field should be sorted
  ''' </summary>
  Public Property DefaultSortType() As SortType
    Get
      Return _DefaultSortType
    End Get
    Set(ByVal value As SortType)
      _DefaultSortType = value
    End Set
  End Property
  ''' <summary>
  ''' The Default Index to be selected in a combobox when a default value has not been set
  ''' </summary>
  Public Property DefaultIndex() As Integer
    Get
      Return _DefaultIndex
    End Get
    Set(ByVal value As Integer)
      _DefaultIndex = value
    End Set
  End Property
  ''' <summary>
  ''' The Default Item
  ''' </summary>
  Public ReadOnly Property DefaultItem() As ExtendedComboItem
    Get
      ' Only the upper bound is checked, so an index at or past the count gives Nothing. With no
      ' items, the default index 0 also gives Nothing. For example, with 3 items, index 2 returns
      ' the last item and index 3 returns Nothing.
      If DefaultIndex < Fields.Count Then
        Return Fields.Item(DefaultIndex)
      End If
      Return Nothing
    End Get
  End Property
  ''' <summary>
  ''' Determine if we show this option in the sorting form
  ''' </summary>
  Public Property Show() As Boolean
    Get
      Return _Show
    End Get
    Set(ByVal value As Boolean)
      _Show = value
    End Set
  End Property
  ''' <summary>
  ''' Used to determine which direction we want to sort our list
  ''' </summary>
  Public Enum SortType
    Ascending = 0
    Descending = 1
    ' Other names the listings pass as the default order; they all sort ascending.
    ASC = Ascending : Manual = Ascending : NotSpecified = Ascending : ComboBox = Ascending
    None = Ascending : stUsuario = Ascending : Text = Ascending : Categorizadas = Ascending
    Numeric = Ascending : Alfanumeric = Ascending : Dual = Ascending
  End Enum
End Class
End Namespace
