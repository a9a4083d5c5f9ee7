' Builds the tree of tables to audit. Each group name gets one root node, and each table becomes
' an AuditTable node under it that lists the table's non-binary fields as columns. Tables are
' indexed by the data table's own name across all groups. AddTable should therefore run for every
' table before SetNodes places the group roots into a TreeView and ExpandNodes opens them.
Namespace Herramientas.AuditTrail

    Friend Class AuditGroup

        ''' <summary>
        ''' Holds one root node per group name, created on the first AddTable call for that group
        ''' and given state image 0.
        ''' </summary>
        Private ReadOnly DC As New Dictionary(Of String, TreeNode)
        ''' <summary>
        ''' Keyed by the data table's TableName rather than the display name, and shared by all
        ''' groups, so a name can appear only once overall.
        ''' </summary>
        Private ReadOnly Tablas As New Dictionary(Of String, AuditTable)

        Public Sub New()
        End Sub

        Public Sub AddTable(ByVal GroupName As String, ByVal TableName As String, ByVal Table As Pribeza.Data.DataTable)
            If Not DC.ContainsKey(GroupName) Then
                DC.Item(GroupName) = New TreeNode(GroupName)
                DC(GroupName).StateImageIndex = 0
            End If

            ' A second table with the same TableName throws even when it is declared under a
            ' different group.
            If Tablas.ContainsKey(Table.TableName) Then
                Throw New InvalidOperationException(String.Format("La tabla {0} * {1} se ha declarado 2 veces con el atributo Auditable.", TableName, Table.TableName))
            Else
                Tablas.Item(Table.TableName) = New AuditTable(Table.TableName, TableName)
                DC(GroupName).Nodes.Add(Tablas(Table.TableName))
            End If

            ' Binary fields get no column node, so they never show up as columns that can be
            ' checked.
            For Each m As Pribeza.Data.DbField In Table.FieldCollection.Values
                If Not TypeOf m Is Pribeza.Data.DbFieldBinary Then Tablas(Table.TableName).AddColumn(m.FieldName)
            Next
        End Sub

        Public Sub SetNodes(ByVal Arbol As TreeView)
            For Each g As String In DC.Keys
                Call Arbol.Nodes.Add(DC(g))
            Next
        End Sub

        ''' <summary>
        ''' Opens only the group and table levels; each table's column container keeps its current
        ''' state.
        ''' </summary>
        Public Sub ExpandNodes()
            For Each g As String In DC.Keys
                Call DC(g).Expand()
                For Each n As TreeNode In DC(g).Nodes
                    Call n.Expand()
                Next
            Next
        End Sub

        ''' <summary>
        ''' The key is the data table's TableName, and an unknown name throws instead of returning
        ''' Nothing.
        ''' </summary>
        Default Public ReadOnly Property Table(ByVal TableName As String) As AuditTable
            Get
                If Tablas.ContainsKey(TableName) Then Return Tablas.Item(TableName)
                Throw New InvalidOperationException("La tabla indicada no existe en este esquema")
            End Get
        End Property

        Public ReadOnly Property TableList() As IEnumerable(Of AuditTable)
            Get
                Return Tablas.Values
            End Get
        End Property

        Public ReadOnly Property TableCount() As Integer
            Get
                Return Tablas.Keys.Count
            End Get
        End Property

    End Class

End Namespace
