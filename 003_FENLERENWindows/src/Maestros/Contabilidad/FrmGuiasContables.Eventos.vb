' Handles the events of a form that edits a tree of accounting guide nodes, along with the
' per-node detail fields and the operations grid. Edits made to the selected node's fields are
' written into CachedData, a per-node dictionary that maps a field name to a tuple. The edit keeps
' Item1 and replaces Item2 with the new control value. Toolbar, menu and keyboard handlers
' reorder, indent, outdent, insert and delete nodes, and each path runs ValidateChildren first and
' sets Modified afterwards. NodeKey maps each node code to its TreeNode and is kept in step with
' the ClCodigo item list that the DgvOperaciones grid offers. Edit handlers do nothing while
' IsLoading or LoadingNode is set, so filling the controls from code neither marks the form
' modified nor rewrites the cache.
Namespace Maestros.Contabilidad
Partial Public Class FrmGuiasContables
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Campos de la tabla"
    ''' <summary>
    ''' Records the typed code as the new Item2 for "Codigo" and leaves Item1 as it was, so the
    ''' cache holds both the kept value and the current one.
    ''' </summary>
    Private Sub TxtCodigoNodo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigoNodo.TextChanged
        If Not Me.IsLoading AndAlso Not LoadingNode Then
            Me.Modified = True
            Dim tn As TreeNode = TrvNodos.SelectedNode
            If Not tn Is Nothing Then
                ' Only this handler checks for a missing selection before indexing CachedData with
                ' the node.
                Me.CachedData(tn)("Codigo") = New Tuple(Of Object, Object)(Me.CachedData(tn)("Codigo").Item1, TxtCodigoNodo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the code field: the notes text replaces Item2 of the "Notas" entry and Item1
    ''' is preserved.
    ''' </summary>
    Private Sub TxtNotas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNotas.TextChanged
        If Not Me.IsLoading AndAlso Not LoadingNode Then
            Me.Modified = True
            Dim tn As TreeNode = TrvNodos.SelectedNode
            Me.CachedData(tn)("Notas") = New Tuple(Of Object, Object)(Me.CachedData(tn)("Notas").Item1, TxtNotas.Text)
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo's SelectedIndex, not its text, under "TipoSaldo".
    ''' </summary>
    Private Sub CmbTipoCalculo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoCalculo.SelectedIndexChanged
        If Not Me.IsLoading AndAlso Not LoadingNode Then
            Me.Modified = True
            Dim tn As TreeNode = TrvNodos.SelectedNode
            Me.CachedData(tn)("TipoSaldo") = New Tuple(Of Object, Object)(Me.CachedData(tn)("TipoSaldo").Item1, CmbTipoCalculo.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' The condition combo's index is cached under the key "Sumar".
    ''' </summary>
    Private Sub CmbCondicion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCondicion.SelectedIndexChanged
        If Not Me.IsLoading AndAlso Not LoadingNode Then
            Me.Modified = True
            Dim tn As TreeNode = TrvNodos.SelectedNode
            Me.CachedData(tn)("Sumar") = New Tuple(Of Object, Object)(Me.CachedData(tn)("Sumar").Item1, CmbCondicion.SelectedIndex)
        End If
    End Sub

    Private Sub TxtCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCuenta.TextChanged
        ' Runs even while loading, so the checkbox enabled state always follows the account shown.
        ' The box is enabled only for a non-empty account shorter than PgcChars. For example, with
        ' PgcChars = 8, "430" (3 chars) enables it and an 8-char account disables it.
        ChkDetallaSubCuentas.Enabled = TxtCuenta.Text <> String.Empty AndAlso TxtCuenta.Text.Length < FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
        If Not Me.IsLoading AndAlso Not LoadingNode Then
            Me.Modified = True
            ' A disabled checkbox is also forced off, but only for user edits. During loading it
            ' keeps whatever value was loaded.
            If Not ChkDetallaSubCuentas.Enabled Then
                ChkDetallaSubCuentas.Checked = False
            End If
            Dim tn As TreeNode = TrvNodos.SelectedNode
            Me.CachedData(tn)("Cuenta") = New Tuple(Of Object, Object)(Me.CachedData(tn)("Cuenta").Item1, TxtCuenta.Text)
        End If
    End Sub

    ''' <summary>
    ''' When the account is found, the title is overwritten with "ID: Nombre" only if the ID differs
    ''' from the field's LastValue. Revalidating an unchanged account therefore leaves a hand-edited
    ''' title alone.
    ''' </summary>
    Private Sub TxtCuenta_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCuenta.Validating
        If TxtCuenta.Text <> String.Empty AndAlso TPgc.Read(TxtCuenta.Text) Then
            If TxtCuenta.LastValue <> TPgc.ID Then
                TxtTitulo.Text = String.Format("{0}: {1}", TPgc.ID, TPgc.Nombre)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves the selected node one place up among its siblings. A first child (index 0) cannot
    ''' move, and the form must validate first so pending edits are not lost.
    ''' </summary>
    Private Sub TsMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsMoveUp.Click
        Dim n As TreeNode = Me.TrvNodos.SelectedNode
        If Not n Is Nothing AndAlso n.Index <> 0 AndAlso Me.ValidateChildren Then
            MainContainer.Panel2.Enabled = False
            ' If(n.Parent, TreeView) picks the parent node's collection, or the tree's root
            ' collection for a top-level node. Typing it as Object makes .Nodes late-bound,
            ' because TreeNode and TreeView share no type exposing it.
            With If(n.Parent, CType(Me.TrvNodos, Object)).Nodes
                Dim i As Integer = n.Index
                ' The node is removed before being reinserted because a TreeNode can sit in only
                ' one collection. For example, a node at index 2 goes to index 1, and the sibling
                ' that was at 1 shifts to 2.
                .RemoveAt(i)
                .Insert(i - 1, n)
            End With
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    Private Sub TsMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsMoveDown.Click
        Dim n As TreeNode = Me.TrvNodos.SelectedNode
        ' The last sibling (Index = Count - 1) cannot move down. With 4 siblings, only indexes 0
        ' to 2 pass this test.
        If Not n Is Nothing AndAlso n.Index < If(n.Parent, CType(Me.TrvNodos, Object)).Nodes.Count - 1 AndAlso Me.ValidateChildren Then
            MainContainer.Panel2.Enabled = False
            With If(n.Parent, CType(Me.TrvNodos, Object)).Nodes
                Dim i As Integer = n.Index
                .RemoveAt(i)
                .Insert(i + 1, n)
            End With
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Outdents the node: it leaves its parent and becomes the parent's sibling. Level 0 nodes have
    ''' no parent and are skipped.
    ''' </summary>
    Private Sub TsMoveLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsMoveLeft.Click
        Dim n As TreeNode = Me.TrvNodos.SelectedNode
        If Not n Is Nothing AndAlso n.Level <> 0 AndAlso Me.ValidateChildren Then
            MainContainer.Panel2.Enabled = False
            Dim p As TreeNode = n.Parent
            p.Nodes.Remove(n)
            ' Inserting at p.Index places n just before its former parent. If the parent is at
            ' root index 3, n takes index 3 and the parent shifts to 4.
            If p.Parent Is Nothing Then
                TrvNodos.Nodes.Insert(p.Index, n)
            Else
                p.Parent.Nodes.Insert(p.Index, n)
            End If
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Indents the node by making it the first child of its next sibling. A node with no following
    ''' sibling cannot be indented.
    ''' </summary>
    Private Sub TsMoveRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsMoveRight.Click
        Dim n As TreeNode = Me.TrvNodos.SelectedNode
        If Not n Is Nothing AndAlso Not n.NextNode Is Nothing AndAlso Me.ValidateChildren Then
            MainContainer.Panel2.Enabled = False
            ' The target is captured before removal, since NextNode is no longer available once
            ' the node leaves its collection.
            Dim p As TreeNode = n.NextNode
            If n.Parent Is Nothing Then
                TrvNodos.Nodes.Remove(n)
            Else
                n.Parent.Nodes.Remove(n)
            End If
            p.Nodes.Insert(0, n)
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new node just after the selected one at the same level, or appends it at the root
    ''' when nothing is selected.
    ''' </summary>
    Private Sub MnuAddNodeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAddNodeNext.Click
        If Me.ValidateChildren Then
            ' Clearing TDetalle first means the new node's cached fields are seeded from the
            ' cleared record's values.
            Me.TDetalle.Clear()
            Dim n As TreeNode
            If TrvNodos.SelectedNode Is Nothing Then
                n = TrvNodos.Nodes.Add("Nuevo nodo")
            Else
                If TrvNodos.SelectedNode.Parent Is Nothing Then
                    n = TrvNodos.Nodes.Insert(TrvNodos.SelectedNode.Index + 1, "Nuevo nodo")
                Else
                    n = TrvNodos.SelectedNode.Parent.Nodes.Insert(TrvNodos.SelectedNode.Index + 1, "Nuevo nodo")
                End If
            End If
            Me.CachedData(n) = New Dictionary(Of String, Tuple(Of Object, Object))
            ' New nodes get an ID tuple of (String.Empty, ".") and an empty Version tuple. Every
            ' other field gets the same value in both items, so the new node starts with no
            ' difference between them.
            Me.CachedData(n)("ID") = New Tuple(Of Object, Object)(String.Empty, ".")
            Me.CachedData(n)("Version") = New Tuple(Of Object, Object)(Nothing, Nothing)
            For Each k In Me.TDetalle.FieldCollection.Keys
                Me.CachedData(n)(k) = New Tuple(Of Object, Object)(
                                     Me.TDetalle(k),
                                     Me.TDetalle(k))
            Next
            Me.Modified = True
            ' Selecting the new node raises BeforeSelect, which validates and caches the grid of
            ' the previously selected node.
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Same as the insert-after handler, except the node goes at the selected node's own index,
    ''' i.e. just before it, or at root index 0 when nothing is selected.
    ''' </summary>
    Private Sub MnuAddNodePrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAddNodePrevious.Click
        If Me.ValidateChildren Then
            Me.TDetalle.Clear()
            Dim n As TreeNode
            If TrvNodos.SelectedNode Is Nothing Then
                n = TrvNodos.Nodes.Insert(0, "Nuevo nodo")
            Else
                If TrvNodos.SelectedNode.Parent Is Nothing Then
                    n = TrvNodos.Nodes.Insert(TrvNodos.SelectedNode.Index, "Nuevo nodo")
                Else
                    n = TrvNodos.SelectedNode.Parent.Nodes.Insert(TrvNodos.SelectedNode.Index, "Nuevo nodo")
                End If
            End If
            Me.CachedData(n) = New Dictionary(Of String, Tuple(Of Object, Object))
            Me.CachedData(n)("ID") = New Tuple(Of Object, Object)(String.Empty, ".")
            Me.CachedData(n)("Version") = New Tuple(Of Object, Object)(Nothing, Nothing)
            For Each k In Me.TDetalle.FieldCollection.Keys
                Me.CachedData(n)(k) = New Tuple(Of Object, Object)(
                                     Me.TDetalle(k),
                                     Me.TDetalle(k))
            Next
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Adds the new node as the first child of the selected node, so a selection is required.
    ''' </summary>
    Private Sub MnuAddNodeUnder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAddNodeUnder.Click
        If Me.TrvNodos.SelectedNode IsNot Nothing AndAlso Me.ValidateChildren Then
            Me.TDetalle.Clear()
            Dim n As TreeNode
            n = Me.TrvNodos.SelectedNode.Nodes.Insert(0, "Nuevo nodo")
            Me.CachedData(n) = New Dictionary(Of String, Tuple(Of Object, Object))
            Me.CachedData(n)("ID") = New Tuple(Of Object, Object)(String.Empty, ".")
            Me.CachedData(n)("Version") = New Tuple(Of Object, Object)(Nothing, Nothing)
            For Each k In Me.TDetalle.FieldCollection.Keys
                Me.CachedData(n)(k) = New Tuple(Of Object, Object)(
                                     Me.TDetalle(k),
                                     Me.TDetalle(k))
            Next
            Me.Modified = True
            TrvNodos.SelectedNode = n
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected node and its subtree after confirmation. No is the default button, and
    ''' any answer other than No proceeds.
    ''' </summary>
    Private Sub TsRemoveNode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsRemoveNode.Click
        If Me.TrvNodos.SelectedNode IsNot Nothing Then
            If MessageBox.Show("Se borrará el nodo seleccionado junto con todos sus hijos. ¿Desea contiuar?",
                               "¿Borrar nodos?",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then
                MainContainer.Panel2.Enabled = False
                ' RemoveNodes is called while the node is still attached to the tree, before
                ' Remove detaches it.
                Me.RemoveNodes(TrvNodos.SelectedNode)
                TrvNodos.SelectedNode.Remove()
                Me.Modified = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps keys to the toolbar actions: Ctrl+Up/Down move, Ctrl+numeric-keypad plus/minus
    ''' indent/outdent, Ctrl+Insert adds before, Shift+Insert adds under, Insert adds after and
    ''' Delete removes. Ctrl is tested first so Ctrl+Insert never reaches the plain Insert branch,
    ''' and SuppressKeyPress keeps the tree from acting on the key too.
    ''' </summary>
    Private Sub TrvNodos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrvNodos.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.Up
                    e.Handled = True
                    e.SuppressKeyPress = True
                    TsMoveUp.PerformClick()
                Case Keys.Down
                    e.Handled = True
                    e.SuppressKeyPress = True
                    TsMoveDown.PerformClick()
                Case Keys.Add
                    e.Handled = True
                    e.SuppressKeyPress = True
                    TsMoveRight.PerformClick()
                Case Keys.Subtract
                    e.Handled = True
                    e.SuppressKeyPress = True
                    TsMoveLeft.PerformClick()
                Case Keys.Insert
                    e.Handled = True
                    e.SuppressKeyPress = True
                    MnuAddNodePrevious.PerformClick()
            End Select
        ElseIf e.Shift AndAlso e.KeyCode = Keys.Insert Then
            e.Handled = True
            e.SuppressKeyPress = True
            MnuAddNodeUnder.PerformClick()
        ElseIf e.KeyCode = Keys.Insert Then
            e.Handled = True
            e.SuppressKeyPress = True
            MnuAddNodeNext.PerformClick()
        ElseIf e.KeyCode = Keys.Delete Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsRemoveNode.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The negative padding draws the error icon over the right edge of the text box instead of
    ''' outside it.
    ''' </summary>
    Private Sub TxtCuenta_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "La cuenta especificada no existe.")
    End Sub

    ''' <summary>
    ''' Each successful validation clears any error left on the field by an earlier failed attempt.
    ''' </summary>
    Private Sub Field_Validated(sender As Object, e As EventArgs) Handles TxtCuenta.Validated, TxtCodigoNodo.Validated, TxtTitulo.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Keeps NodeKey unique. The old code is released if the selected node owned it, then the new
    ''' code is claimed unless another node already owns it.
    ''' </summary>
    Private Sub TxtCodigoNodo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCodigoNodo.Validating
        Dim LastID As String = TxtCodigoNodo.LastValue
        ' All spaces are stripped, so " A 1 " is stored as "A1".
        Dim UniqueID As String = TxtCodigoNodo.Text.Trim.Replace(" ", "")
        If Me.NodeKey.ContainsKey(LastID) AndAlso NodeKey(LastID) Is TrvNodos.SelectedNode Then
            Me.NodeKey.Remove(LastID)
            If Me.ClCodigo.Items.Contains(LastID) Then
                Me.ClCodigo.Items.Remove(LastID)
            End If
        End If
        ' A code held by a different node cancels validation, keeping focus in the field, and
        ' names the owning node in the error.
        If UniqueID <> String.Empty AndAlso NodeKey.ContainsKey(UniqueID) AndAlso Not NodeKey(UniqueID) Is TrvNodos.SelectedNode Then
            Me.ErrorProvider.SetError(sender, String.Format("El código especificado ya se encuentra en uso por otro nodo ({0})", Me.NodeKey(UniqueID).Text))
            ErrorProvider.SetIconPadding(sender, -20)
            e.Cancel = True
        ElseIf UniqueID <> String.Empty Then
            ' ClCodigo's item list mirrors the NodeKey keys, so the grid can only offer codes of
            ' existing nodes.
            Me.NodeKey(UniqueID) = TrvNodos.SelectedNode
            If Not Me.ClCodigo.Items.Contains(UniqueID) Then
                Me.ClCodigo.Items.Add(UniqueID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only while the node detail panel is enabled. A failed validation cancels the selection
    ''' change, so the user stays on the node with the error.
    ''' </summary>
    Private Sub TrvNodos_BeforeSelect(sender As Object, e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TrvNodos.BeforeSelect
        If Me.PnNodoSeleccionado.Enabled Then
            e.Cancel = Not Me.ValidateChildren()
            If Not e.Cancel Then
                Dim n As TreeNode = TrvNodos.SelectedNode
                ' With no current selection, the grid cache is saved under the node about to be
                ' selected.
                If n Is Nothing Then
                    n = e.Node
                End If
                If n IsNot Nothing Then
                    Me.SaveDGVCache(n)
                End If
            End If
        End If
    End Sub

    Private Sub TxtTitulo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtTitulo.Validating
        ' An empty or blank title is rejected only while the node panel is enabled, so an idle
        ' panel never blocks focus changes.
        If Me.PnNodoSeleccionado.Enabled AndAlso TxtTitulo.Text.Trim = String.Empty Then
            ErrorProvider.SetIconPadding(sender, -20)
            Me.ErrorProvider.SetError(sender, "Debe indicar un título para el nodo")
            e.Cancel = True
        End If
    End Sub

    Private Sub TsCollapse_Click(sender As Object, e As System.EventArgs) Handles TsCollapse.Click
        ' Validation is skipped when the detail panel is disabled, because there are no pending
        ' edits to check.
        If Not Me.MainContainer.Panel2.Enabled OrElse Me.ValidateChildren Then
            Me.TrvNodos.CollapseAll()
        End If
    End Sub

    Private Sub TsExpand_Click(sender As Object, e As System.EventArgs) Handles TsExpand.Click
        If Not Me.MainContainer.Panel2.Enabled OrElse Me.ValidateChildren Then
            Me.TrvNodos.ExpandAll()
        End If
    End Sub

    Private Sub TrvNodos_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TrvNodos.PreviewKeyDown
        ' Alt shortcuts toggle the node's checkboxes while the tree has focus. Keys.Menu is
        ' excluded so pressing Alt alone does nothing.
        If e.Alt AndAlso PnNodoSeleccionado.Enabled AndAlso e.KeyCode <> Keys.Menu Then
            Select Case e.KeyCode
                ' P, Q and T have an empty case and are left to their normal handling.
                Case Keys.P, Keys.Q, Keys.T
                Case Keys.N
                    e.IsInputKey = False
                    ChkNegrita.Checked = Not ChkNegrita.Checked
                Case Keys.U
                    e.IsInputKey = False
                    ChkSubrayado.Checked = Not ChkSubrayado.Checked
                Case Keys.S
                    e.IsInputKey = False
                    ' No Suprimir and Oculto are toggled only when their checkbox is enabled. The
                    ' other boxes toggle unconditionally.
                    If ChkNoSuprimir.Enabled Then
                        ChkNoSuprimir.Checked = Not ChkNoSuprimir.Checked
                    End If
                Case Keys.O
                    e.IsInputKey = False
                    If ChkOculto.Enabled Then
                        ChkOculto.Checked = Not ChkOculto.Checked
                    End If
                Case Keys.H
                    e.IsInputKey = False
                    ChkNodosOcultos.Checked = Not ChkNodosOcultos.Checked
                Case Keys.R
                    e.IsInputKey = False
                    ChkRoturaPagina.Checked = Not ChkRoturaPagina.Checked
            End Select
        End If
    End Sub

#Region "DgvOperaciones"
    ''' <summary>
    ''' When a row's code changes, the description is filled with the matching node's text. Negative
    ''' condition and operation values are set to 0, so a fresh row holding -1 in both ends with 0.
    ''' An unknown code clears the description.
    ''' </summary>
    Private Sub DgvOperaciones_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvOperaciones.CellValueChanged
        If e.ColumnIndex = ClCodigo.ColumnIndex Then
            Dim UniqueID As String = DgvOperaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue
            If NodeKey.ContainsKey(UniqueID) Then
                DgvOperaciones.Rows(e.RowIndex).Cells(ClDescripcion).DataValue = Me.NodeKey(UniqueID).Text
                If DgvOperaciones.Rows(e.RowIndex).Cells(ClCondicion).DataValue < 0 Then
                    DgvOperaciones.Rows(e.RowIndex).Cells(ClCondicion).DataValue = 0
                End If
                If DgvOperaciones.Rows(e.RowIndex).Cells(ClOperacion).DataValue < 0 Then
                    DgvOperaciones.Rows(e.RowIndex).Cells(ClOperacion).DataValue = 0
                End If
            Else
                DgvOperaciones.Rows(e.RowIndex).Cells(ClDescripcion).DataValue = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects a code already used in another existing row. The new-row placeholder is ignored, and
    ''' the comparison uses the proposed NewValue rather than the committed cell value.
    ''' </summary>
    Private Sub DgvOperaciones_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvOperaciones.CellValidating
        If e.ColumnIndex = ClCodigo.ColumnIndex Then
            For Each r As Pribeza.WinForms.DGVRow In DgvOperaciones.Rows
                If Not r.IsNewRow AndAlso r.RowIndex <> e.RowIndex Then
                    If r.Cells(e.ColumnIndex).DataValue = e.NewValue Then
                        DgvOperaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código seleccionado se encuentra repetido."
                        e.Cancel = True
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub DgvOperaciones_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvOperaciones.CellValidated
        ' Clears any duplicate or missing-value error once the cell validates.
        DgvOperaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvOperaciones_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvOperaciones.CellValidationFails
        ' Only the NoPresencia failure reason gets a message. Other reasons leave the cell's error
        ' text unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NoPresencia Then
            DgvOperaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un valor para este campo."
        End If
    End Sub
#End Region


End Class
End Namespace
