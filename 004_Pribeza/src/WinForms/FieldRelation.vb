' Stores a column's field relations while keeping each relation's ColumnaOrigen pointing at the
' owning column. Add and Insert refuse a relation that already has an owner and then claim it; the
' indexer, Remove, RemoveAt and Clear release the relations they drop by resetting ColumnaOrigen
' to Nothing. Each relation also holds a field name, a related column and an overwrite flag for
' the designer.
Namespace WinForms
Public Class DGVColumnFieldRelationCollection : Inherits ObjectModel.Collection(Of DGVColumnFieldRelation)

    Private ReadOnly Parent As DgvColumn

    Public Sub New(ByVal Column As DgvColumn)
        MyBase.New()
        Parent = Column
    End Sub

    ''' <summary>
    ''' These members are declared Overloads rather than overriding InsertItem, SetItem and
    ''' RemoveItem, so the back-reference bookkeeping runs only when callers hold this collection's
    ''' own type; calls made through Collection(Of T) or IList reach the base behaviour directly.
    ''' </summary>
    Default Public Overloads Property Item(ByVal Index As Integer) As DGVColumnFieldRelation
        Get
            Return MyBase.Item(Index)
        End Get
        Set(ByVal value As DGVColumnFieldRelation)
            If value Is Nothing Then Throw New ArgumentException("El valor de la colección no puede ser Nulo")
            If Index >= Count Then Throw New ArgumentException("El índice indicado no existe en la colección")
            ' Assigning the same instance changes nothing; otherwise the new relation is claimed
            ' by this column and the one it replaces is released.
            If Not value.Equals(Me.Item(Index)) Then
                value.ColumnaOrigen = Parent
                Me.Item(Index).ColumnaOrigen = Nothing
                MyBase.Item(Index) = value
            End If
        End Set
    End Property

    Public Overloads Sub Add(ByVal item As DGVColumnFieldRelation)
        If item.ColumnaOrigen IsNot Nothing Then Throw New ArgumentException("La relación ya está incluida en otra Columna")
        MyBase.Add(item)
        item.ColumnaOrigen = Parent
    End Sub

    Public Overloads Sub Insert(ByVal index As Short, ByVal Item As DGVColumnFieldRelation)
        If Item.ColumnaOrigen IsNot Nothing Then
            Throw New ArgumentException("La relación ya está incluida en otra Columna")
        End If
        MyBase.Insert(index, Item)
        Item.ColumnaOrigen = Parent
    End Sub

    Public Overloads Sub Clear()
        For Each item As DGVColumnFieldRelation In Items
            item.ColumnaOrigen = Nothing
        Next
        MyBase.Clear()
    End Sub

    Public Overloads Function Remove(ByVal item As DGVColumnFieldRelation) As Boolean
        Dim Index As Integer = IndexOf(item)
        ' An item that is not in the collection returns False and keeps whatever owner it had.
        If Not MyBase.Remove(item) Then Return False
        item.ColumnaOrigen = Nothing
        Return True
    End Function

    Public Overloads Sub RemoveAt(ByVal Index As Integer)
        If Index >= Count Then Throw New ArgumentException("El índice indicado no existe en la colección")
        ' The owner is cleared before removal because afterwards the index no longer refers to
        ' this item.
        Me.Item(Index).ColumnaOrigen = Nothing
        MyBase.RemoveAt(Index)
    End Sub

End Class

<System.ComponentModel.DesignTimeVisible(False)>
Public Class DGVColumnFieldRelation
    ''' <summary>
    ''' Owning column, assigned by DGVColumnFieldRelationCollection when the relation is added and
    ''' reset to Nothing when it is removed.
    ''' </summary>
    Friend ColumnaOrigen As DgvColumn

    Public Sub New()
        ' Starts as True to match the DefaultValue(True) on OverWrite, so the designer does not
        ' treat a fresh relation's flag as changed.
        SobreEscribe = True
    End Sub

    Private SobreEscribe As Boolean
    Private _FieldName As String
    Private _RelatedColumn As DgvColumn

    <System.ComponentModel.Description("Nombre del campo en la base de datos")>
    <System.ComponentModel.DefaultValue("")>
    <System.ComponentModel.Category("Data")>
    <System.ComponentModel.TypeConverter(GetType(Data.DGVRelatedFieldSelector))>
    Public Property FieldName() As String
        Get
            Return _FieldName
        End Get
        Set(ByVal Value As String)
            _FieldName = Value
        End Set
    End Property
    <System.ComponentModel.Description("Indica la columna relacionada que mostrará los datos obtenidos de la tabla.")>
    <System.ComponentModel.Category("Comportamiento")>
    <System.ComponentModel.TypeConverter(GetType(DGVRelatedColumnSelector))>
    Public Property RelatedColumn() As DgvColumn
        Get
            Return _RelatedColumn
        End Get
        Set(ByVal Value As DgvColumn)
            _RelatedColumn = Value
        End Set
    End Property
    <System.ComponentModel.Description("Indica si se va a sobreescribir el campo de destino. Si se establece esta propiedad en False, solo se escribirá en el control de destino cuando la propiedad Text esté vácía.")>
    <System.ComponentModel.DefaultValue(True)>
    <System.ComponentModel.Category("Comportamiento")>
    Public Property OverWrite() As Boolean
        Get
            Return SobreEscribe
        End Get
        Set(ByVal Value As Boolean)
            SobreEscribe = Value
        End Set
    End Property

End Class
End Namespace
