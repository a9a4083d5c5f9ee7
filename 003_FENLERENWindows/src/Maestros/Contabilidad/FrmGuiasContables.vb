' Edits an accounting guide held as a tree of detail rows, each of which can own an ordered list
' of formula rows. Loading fills a TreeView from the DetalleGuiaBalances rows and caches every
' column of every row as an (original, current) tuple, keyed by tree node; formula rows are cached
' per parent node in the same shape. During the save transaction, removed node IDs are deleted
' first, then nodes are written top-down, then formulas. Once the save commits, each current value
' becomes the new original. Edits made in the formula grid must be flushed into the cache before
' any of this runs.
Imports FENLEREN.Data
Imports Pribeza.Data
Imports Pribeza.Data.Exceptions
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros.Contabilidad

Namespace Maestros.Contabilidad
    Partial Public Class FrmGuiasContables
        Inherits BaseWindow

#Region "Properties"

        ''' <summary>
        ''' Per node, maps column name to a tuple: Item1 is the value as loaded or last saved, and
        ''' Item2 is the value to write. OnDBSaveCompleted copies Item2 over Item1.
        ''' </summary>
        Private CachedData As New Dictionary(Of TreeNode, Dictionary(Of String, Tuple(Of Object, Object)))
        ''' <summary>
        ''' Formula rows per node, in the same tuple shape. At load, only nodes that have at least
        ''' one formula get an entry.
        ''' </summary>
        Private CachedDGV As New Dictionary(Of TreeNode, List(Of Dictionary(Of String, Tuple(Of Object, Object))))
        ''' <summary>
        ''' IDs of detail rows that OnDBAfterSave deletes before SaveNodes runs. Cleared on reload
        ''' and after a completed save.
        ''' </summary>
        Private RemovedNodes As New List(Of String)
        ''' <summary>
        ''' Cleared together with RemovedNodes on reload and after a completed save.
        ''' </summary>
        Private RemoveDgvIds As New List(Of String)

        ''' <summary>
        ''' ARGB of every KnownColor, system colors included, used to skip user custom colors that
        ''' duplicate one of them.
        ''' </summary>
        Private ColorValues As New List(Of Integer)
        Private LoadingNode As Boolean = False

        ''' <summary>
        ''' Maps each non-empty Codigo to its node. With duplicate codes the last loaded node wins,
        ''' though ClCodigo still lists each occurrence.
        ''' </summary>
        Private NodeKey As New Dictionary(Of String, TreeNode)

#End Region

#Region "Methods"

        Public Sub New()
            InitializeComponent()
            TPgc.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
            TxtCuenta.MaxLength = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
            ' The added strip button calls DuplicarRegistro.
            Me.MainStrip.Items.Add("Duplicar Guía", My.Resources.copy, AddressOf DuplicarRegistro).ToolTipText = "Realiza un duplicado de la guía contable seleccionada en pantalla."

            Dim KnownColors As KnownColor() = CType(System.Enum.GetValues(GetType(System.Drawing.KnownColor)), KnownColor())
            ' Sorting an enum array orders it by underlying numeric value, which fixes the combo
            ' order.
            Array.Sort(KnownColors)
            For Each KColor As KnownColor In KnownColors
                Dim Col As Color = Color.FromKnownColor(KColor)
                ColorValues.Add(Col.ToArgb())
                ' System colors stay out of the combo but remain in ColorValues, so a custom color
                ' equal to one of them is skipped as well.
                If Not Col.IsSystemColor Then
                    Me.CmbColor.Items.Add(New ExtendedComboItem(Col.Name, Col.ToArgb().ToString()))
                End If
            Next

            For Each CustomColor As Integer In GlobalCompoments.Preferences.CurrentUser.CustomColors
                ' Skips entries equal to &HFFFFFF and any value already covered by a known color.
                ' For a color built from ARGB, Name is its hex digits, shown uppercased.
                If CustomColor <> &HFFFFFF AndAlso Not ColorValues.Contains(CustomColor) Then
                    Dim Col As Color = Color.FromArgb(CustomColor)
                    Me.CmbColor.Items.Add(New ExtendedComboItem(Col.Name.ToUpper(), Col.ToArgb().ToString()))
                End If
            Next

        End Sub

        Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
            ' Deselecting and raising AfterSelect with no node lets the selection handler run for
            ' the old node before the nodes disappear.
            Me.TrvNodos.SelectedNode = Nothing
            Me.TrvNodos_AfterSelect(Me.TrvNodos, New TreeViewEventArgs(Nothing, TreeViewAction.Unknown))
            TrvNodos.Nodes.Clear()
            MyBase.OnDBClearFields(e)
        End Sub

        ''' <summary>
        ''' Resets every cache and rebuilds the tree and formula caches for the current guide.
        ''' </summary>
        Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
            Dim IdTreeNode As New Dictionary(Of String, TreeNode)
            Me.TrvNodos.SelectedNode = Nothing
            Me.TrvNodos_AfterSelect(Me.TrvNodos, New TreeViewEventArgs(Nothing, TreeViewAction.Unknown))

            Me.RemovedNodes.Clear()
            Me.RemoveDgvIds.Clear()
            Me.CachedData.Clear()
            Me.CachedDGV.Clear()
            Me.TrvNodos.Nodes.Clear()
            Me.NodeKey.Clear()

            Me.ClCodigo.Items.Clear()
            ' Ordering by Nivel first adds every parent before its children, so the IdTreeNode
            ' lookup for a child row finds its parent. SortIndex then gives the sibling order.
            Dim SQL As String = String.Format("SELECT * FROM {0}.DetalleGuiaBalances WHERE Guia = @Guia ORDER BY Nivel ASC, SortIndex ASC", GlobalCompoments.Preferences.CurrentSchema)
            Dim P As New SqlClient.SqlParameter("@Guia", Me.TGuiaBalances.ID)
            Using dtDetalle As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL, New System.Data.Common.DbParameter() {P})
                ' On a failed read the message is shown and loading stops, leaving the tree empty.
                If dtDetalle Is Nothing Then FENLEREN.Windows.Tools.ShowDbErrorMessage() : Exit Sub
                Me.TrvNodos.BeginUpdate()
                For Each R As DataRow In dtDetalle.Rows
                    Dim Node As TreeNode
                    If IsDBNull(R("Parent")) Then
                        Node = Me.TrvNodos.Nodes.Add(R("Titulo"))
                    Else
                        Node = IdTreeNode(R("Parent")).Nodes.Add(R("Titulo"))
                    End If
                    IdTreeNode(R("ID")) = Node
                    Me.CachedData(Node) = New Dictionary(Of String, Tuple(Of Object, Object))
                    For Each C As DataColumn In dtDetalle.Columns
                        Dim Value As Object = R(C.ColumnName)
                        ' DBNull becomes an empty string, so comparisons such as the Codigo and ID
                        ' checks against String.Empty work.
                        If IsDBNull(Value) Then Value = String.Empty
                        ' Both items equal marks the value as unchanged since loading.
                        Me.CachedData(Node).Add(C.ColumnName, New Tuple(Of Object, Object)(Value, Value))
                    Next
                    If R("Codigo") <> String.Empty Then
                        Me.NodeKey(R("Codigo")) = Node
                        Me.ClCodigo.Items.Add(R("Codigo"))
                    End If
                Next
                Me.TrvNodos.ExpandAll()
                Me.TrvNodos.EndUpdate()
            End Using

            ' Formulas are selected through their parent detail row's Guia. The Referenced ID is
            ' replaced by that row's Codigo, so references are held by code, matching NodeKey and
            ' ClCodigo.
            SQL = String.Format("SELECT A.ID, A.Version, A.SortIndex, A.Parent, A.Operacion, A.Condicion, C.Codigo AS Referenced
                                FROM {0}.FormulasGuiaBalances A
                                LEFT JOIN {1}.DetalleGuiaBalances B ON B.ID = A.Parent
                                LEFT JOIN {2}.DetalleGuiaBalances C ON C.ID = A.Referenced
                                WHERE B.Guia = @Guia ORDER BY A.Parent ASC, A.SortIndex ASC", _
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
            Using dtFormulas As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL, New System.Data.Common.DbParameter() {P})
                If dtFormulas Is Nothing Then FENLEREN.Windows.Tools.ShowDbErrorMessage() : Exit Sub
                For Each R As DataRow In dtFormulas.Rows
                    ' Every formula's Parent must be a detail node loaded above. Ordering by
                    ' Parent and SortIndex keeps each node's list in display order.
                    Dim Node As TreeNode = IdTreeNode(R("Parent"))
                    If Not Me.CachedDGV.ContainsKey(Node) Then
                        Me.CachedDGV.Add(Node, New List(Of Dictionary(Of String, Tuple(Of Object, Object))))
                    End If
                    Dim Dic As New Dictionary(Of String, Tuple(Of Object, Object))
                    Me.CachedDGV(Node).Add(Dic)
                    For Each C As DataColumn In dtFormulas.Columns
                        Dim Value As Object = R(C.ColumnName)
                        If IsDBNull(Value) Then Value = String.Empty
                        Dic.Add(C.ColumnName, New Tuple(Of Object, Object)(Value, Value))
                    Next
                Next
            End Using

            MyBase.OnDBLoadFields(e)
        End Sub

        Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
            ' When the node panel is disabled this returns before calling the base save.
            If Not Me.PnNodoSeleccionado.Enabled Then Exit Sub
            Dim nde As TreeNode = Me.TrvNodos.SelectedNode
            If nde IsNot Nothing Then
                ' Flushes the selected node's grid edits into CachedDGV so the formula save sees
                ' them.
                Me.SaveDGVCache(nde)
            End If
            MyBase.OnDBSaveFields(e)
        End Sub

        ''' <summary>
        ''' Runs inside the save transaction. Any failure sets e.Cancel.
        ''' </summary>
        Protected Overrides Sub OnDBAfterSave(ByRef e As DBSaveEventArgs)
            ' Deletions run before inserts and updates; the first failing delete cancels and
            ' stops.
            For Each ID As String In RemovedNodes
                If Not Me.TDetalle.Delete(ID, e.Transaction) Then
                    e.Cancel = True
                    Exit Sub
                End If
            Next
            e.Cancel = Not SaveNodes(Me.TrvNodos.Nodes, e.Transaction)
            ' Formulas are saved only after the nodes succeed, since they need the nodes' final
            ' IDs.
            If Not e.Cancel Then e.Cancel = Not SaveFormulas(Me.TrvNodos.Nodes, e.Transaction)
            If e.Cancel Then Tools.ShowDbErrorMessage()
            MyBase.OnDBAfterSave(e)
        End Sub

        Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
            For Each nde As TreeNode In Me.CachedData.Keys
                ' The keys are copied to an array first because assigning through the indexer
                ' while enumerating Keys can invalidate the enumerator.
                Dim KeysArray(Me.CachedData(nde).Keys.Count - 1) As String
                Me.CachedData(nde).Keys.CopyTo(KeysArray, 0)
                For Each Key As String In KeysArray
                    ' Promotes Item2 to both slots, so the next save sees no changes.
                    Me.CachedData(nde)(Key) = New Tuple(Of Object, Object)(Me.CachedData(nde)(Key).Item2, Me.CachedData(nde)(Key).Item2)
                Next
            Next
            For Each nde As TreeNode In Me.CachedDGV.Keys
                For Each Dic As Dictionary(Of String, Tuple(Of Object, Object)) In Me.CachedDGV(nde)
                    Dim KeysArray(Dic.Keys.Count - 1) As String
                    Dic.Keys.CopyTo(KeysArray, 0)
                    For Each Key As String In KeysArray
                        Dic(Key) = New Tuple(Of Object, Object)(Dic(Key).Item2, Dic(Key).Item2)
                    Next
                Next
            Next
            Me.RemovedNodes.Clear()
            Me.RemoveDgvIds.Clear()
            MyBase.OnDBSaveCompleted(e)
        End Sub

        ''' <summary>
        ''' Walks the tree depth-first and writes each parent before its children, so a new parent's
        ''' ID already sits in Item2 when a child reads it. Returns False on the first failure.
        ''' </summary>
        Private Function SaveNodes(ByVal Nodes As TreeNodeCollection, ByVal TRS As SqlClient.SqlTransaction)
            For Each Nde As TreeNode In Nodes
                ' Nivel and SortIndex come from the node's current position, capturing moves. For
                ' example, the third child of a root node gets Level 1 and Index 2.
                Me.CachedData(Nde)("Nivel") = New Tuple(Of Object, Object)(CInt(Me.CachedData(Nde)("Nivel").Item1), Nde.Level)
                Me.CachedData(Nde)("SortIndex") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("SortIndex").Item1, Nde.Index)
                Me.CachedData(Nde)("Guia") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("Guia").Item1, Me.TGuiaBalances.ID)

                If Nde.Parent Is Nothing Then
                    ' Root nodes store an empty Parent.
                    Me.CachedData(Nde)("Parent") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("Parent").Item1, String.Empty)
                Else
                    Me.CachedData(Nde)("Parent") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("Parent").Item1, Me.CachedData(Nde.Parent)("ID").Item2)
                End If

                If Me.NodeModified(Nde) Then
                    ' An empty original ID marks a node never saved, so TDetalle is cleared for an
                    ' insert.
                    If Me.CachedData(Nde)("ID").Item1 = String.Empty Then
                        Me.TDetalle.Clear()
                    Else
                        If Not Me.TDetalle.Read(CachedData(Nde)("ID").Item1, TRS) Then Return False
                        ' If the row is gone or its version changed since loading, a
                        ' RowVersionException is recorded and the transaction is rolled back.
                        If Not Me.TDetalle.Found OrElse Not Me.TDetalle.VersionEqual(Me.CachedData(Nde)("Version").Item1) Then
                            Me.TDetalle.ICONN.LastErrorMsg = New RowVersionException()
                            TRS.Rollback()
                            Return False
                        End If
                    End If
                    ' Every TDetalle field must exist in the node's cache; SELECT * at load
                    ' supplies them.
                    For Each Field In Me.TDetalle.FieldCollection.Keys
                        Me.TDetalle(Field) = Me.CachedData(Nde)(Field).Item2
                    Next
                    If Not Me.TDetalle.Update(TRS) Then Return False
                    ' Item1 is kept while the new version and ID go into Item2, which children and
                    ' formulas read before the save completes.
                    Me.CachedData(Nde)("Version") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("Version").Item1, Me.TDetalle.RowVersion)
                    Me.CachedData(Nde)("ID") = New Tuple(Of Object, Object)(Me.CachedData(Nde)("ID").Item1, Me.TDetalle.ID)
                End If

                ' A child failure propagates up through every level.
                If Not SaveNodes(Nde.Nodes, TRS) Then Return False
            Next
            Return True
        End Function

#End Region
    End Class
End Namespace
