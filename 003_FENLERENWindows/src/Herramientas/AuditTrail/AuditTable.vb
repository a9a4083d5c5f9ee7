' Represents one audited table as a tree node whose text is the display name and whose Name is the
' lookup key. Under it sit four fixed children, in this order: Altas, Modificaciones, Bajas and
' the column container. The Boolean properties read and write those children's Checked state, so
' the tree's check boxes and the code share one state with no separate flags.
Namespace Herramientas.AuditTrail

    Friend Class AuditTable : Inherits TreeNode

        Private ReadOnly NodoAltas As TreeNode
        Private ReadOnly NodoBajas As TreeNode
        Private ReadOnly NodoModificaciones As TreeNode
        Private ReadOnly NodoColumnas As TreeNode

        Public Sub New(ByVal TableKey As String, ByVal TableName As String)
            MyBase.New(TableName)
            ' The base constructor sets the shown text; Name carries the data table's key so the
            ' node can be found by key.
            Me.Name = TableKey
            Me.NodoAltas = New TreeNode("Altas")
            Me.NodoModificaciones = New TreeNode("Modificaciones")
            Me.NodoBajas = New TreeNode("Bajas")
            Me.NodoColumnas = New TreeNode("Detalle de columnas")
            Nodes.AddRange(New TreeNode() {NodoAltas, NodoModificaciones, NodoBajas, NodoColumnas})
        End Sub

        Public Property Altas() As Boolean
            Get
                Return NodoAltas.Checked
            End Get
            Set(ByVal value As Boolean)
                NodoAltas.Checked = value
            End Set
        End Property

        Public Property Bajas() As Boolean
            Get
                Return NodoBajas.Checked
            End Get
            Set(ByVal value As Boolean)
                NodoBajas.Checked = value
            End Set
        End Property

        Public Property Modificaciones() As Boolean
            Get
                Return NodoModificaciones.Checked
            End Get
            Set(ByVal value As Boolean)
                NodoModificaciones.Checked = value
            End Set
        End Property

        ''' <summary>
        ''' IndexOfKey returns -1 for an unknown column, and indexing with -1 throws. Only names
        ''' added through AddColumn or directly under ColumnNodes can be read or set.
        ''' </summary>
        Default Public Property Column(ByVal ColumnName As String) As Boolean
            Get
                Return NodoColumnas.Nodes(NodoColumnas.Nodes.IndexOfKey(ColumnName)).Checked
            End Get
            Set(ByVal value As Boolean)
                NodoColumnas.Nodes(NodoColumnas.Nodes.IndexOfKey(ColumnName)).Checked = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the live child collection, so nodes added here skip AddColumn's duplicate check.
        ''' </summary>
        Public ReadOnly Property ColumnNodes() As TreeNodeCollection
            Get
                Return NodoColumnas.Nodes
            End Get
        End Property

        Public ReadOnly Property RootColumnsNode() As TreeNode
            Get
                Return NodoColumnas
            End Get
        End Property

        ''' <summary>
        ''' Uses the column name as both key and text, and skips a name that is already present, so
        ''' repeated calls for the same field add nothing.
        ''' </summary>
        Public Sub AddColumn(ByVal ColumnName As String)
            If Not NodoColumnas.Nodes.ContainsKey(ColumnName) Then NodoColumnas.Nodes.Add(ColumnName, ColumnName)
        End Sub

    End Class

End Namespace
