' Keeps the tree of guide nodes and each node's grid of formula rows in memory caches, and writes
' the formula rows inside a caller's SQL transaction. Every cached field is a tuple whose first
' item is the value as loaded and whose second is the value as edited, so change checks compare
' the two items and editors only ever replace the second. Selecting a node copies its cached
' fields into the editors and refills the grid from its row cache. A LoadingNode flag stops the
' editors' change handlers from writing back during that copy. Saving walks the tree depth first,
' resolves each row's referenced node code to that node's current ID, and writes new IDs and row
' versions back into the cache.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports Pribeza.WinForms

Imports Pribeza.Data.Exceptions
Imports FENLEREN.SII.Contable

Namespace Maestros.Contabilidad
    Partial Public Class FrmGuiasContables
        Inherits BaseWindow

#Region " Guardar elementos modificados en el evento de guardar "

        ''' <summary>
        ''' Returns True only when every queued deletion and every modified row of this subtree is
        ''' written. Any False result stops the whole walk at once.
        ''' </summary>
        Private Function SaveFormulas(ByVal Nodes As TreeNodeCollection, ByVal TRS As SqlClient.SqlTransaction)

            ' Deletes the persisted formula rows that SaveDGVCache queued when a grid shrank.
            For Each ID As String In Me.RemoveDgvIds
                If Not TFormulas.Delete(ID, TRS) Then
                    Return False
                End If
            Next

            ' Child nodes are recursed into before the current node's own rows are handled, so the
            ' walk is depth first.
            For Each Node As TreeNode In Nodes
                If Not Me.SaveFormulas(Node.Nodes, TRS) Then Return False

                If Me.CachedDGV.ContainsKey(Node) Then

                    ' Only rows where some field's loaded and edited values differ are written;
                    ' unchanged rows cost no database call.
                    For inr As Integer = 0 To CachedDGV(Node).Count - 1
                        If RowModified(Node, inr) Then
                            Dim Row As Dictionary(Of String, Tuple(Of Object, Object)) = Me.CachedDGV(Node)(inr)


                            ' A non-empty loaded ID marks a row that already exists in the
                            ' database. New rows carry an empty loaded ID.
                            If Row("ID").Item1 <> String.Empty Then

                                If Not TFormulas.Read(Row("ID").Item1, TRS) Then Return False

                                ' The stored row must still exist and carry the row version cached
                                ' at load time. Otherwise another user changed or deleted it, so
                                ' the transaction is rolled back here.
                                If (Not TFormulas.Found) OrElse (Not TFormulas.VersionEqual(Row("Version").Item1)) Then
                                    TFormulas.ICONN.LastErrorMsg = New RowVersionException
                                    TRS.Rollback()
                                    Return False
                                End If

                            Else
                                ' New rows start from a cleared record rather than whatever the
                                ' previous iteration left in TFormulas.
                                TFormulas.Clear()

                            End If

                            ' The row's edited parent becomes the owning node's current ID, which
                            ' picks up an ID the node received earlier in the same save.
                            Row("Parent") = New Tuple(Of Object, Object)(Row("Parent").Item1, Me.CachedData(Node)("ID").Item2)

                            ' Each key in TFormulas.FieldCollection must also exist in the cached
                            ' row, or the dictionary lookup throws.
                            For Each Key In TFormulas.FieldCollection.Keys
                                TFormulas(Key) = Row(Key).Item2
                            Next

                            ' The edited Referenced value is a node code typed in the grid. It
                            ' must match a node in NodeKey, or the error is set on the current
                            ' connection and the transaction is rolled back.
                            If Not Me.NodeKey.ContainsKey(Row("Referenced").Item2) Then
                                CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, Pribeza.Data.IConn).LastErrorMsg = _
                                    New InvalidOperationException(String.Format("El código {0} referenciado por el nodo {1} no existe. Revise la configuración e inténtelo de nuevo.", _
                                                                      Row("Referenced").Item2, Node.Text))
                                TRS.Rollback()
                                Return False
                            End If

                            ' The code is swapped for the referenced node's current ID. For
                            ' example, code "A10" maps through NodeKey to its TreeNode, and that
                            ' node's cached ID (edited item) is stored.
                            TFormulas.Referenced = Me.CachedData(Me.NodeKey(Row("Referenced").Item2))("ID").Item2

                            If Not TFormulas.Update(TRS) Then Return False

                            ' Only the edited items are refreshed with the database's new version
                            ' and ID. The loaded items keep their original values.
                            Row("Version") = New Tuple(Of Object, Object)(Row("Version").Item1, TFormulas.RowVersion)
                            Row("ID") = New Tuple(Of Object, Object)(Row("ID").Item1, TFormulas.ID)


                        End If

                    Next

                End If

            Next

            Return True

        End Function

        ''' <summary>
        ''' Reports whether any field of the node differs between its loaded and edited value.
        ''' Object.Equals treats two Nothing values as equal.
        ''' </summary>
        Private Function NodeModified(ByVal Node As TreeNode) As Boolean

            For Each Key In Me.CachedData(Node).Keys
                If Not Object.Equals(Me.CachedData(Node)(Key).Item1, Me.CachedData(Node)(Key).Item2) Then Return True
            Next

            Return False

        End Function

        ''' <summary>
        ''' Same comparison as NodeModified, applied to one cached grid row of the node.
        ''' </summary>
        Private Function RowModified(ByVal Node As TreeNode, ByVal RowIndex As Integer) As Boolean

            For Each Key In Me.CachedDGV(Node)(RowIndex).Keys
                If Not Object.Equals(Me.CachedDGV(Node)(RowIndex)(Key).Item1, Me.CachedDGV(Node)(RowIndex)(Key).Item2) Then Return True
            Next

            Return False

        End Function

        ''' <summary>
        ''' Post-order walk that queues the database IDs of a node and all its descendants. Nodes
        ''' whose loaded ID is empty were never saved and are skipped.
        ''' </summary>
        Private Sub RemoveNodes(ByVal Node As TreeNode)

            For Each N As TreeNode In Node.Nodes
                RemoveNodes(N)
            Next

            If Me.CachedData(Node)("ID").Item1 <> String.Empty Then
                Me.RemovedNodes.Add(Me.CachedData(Node)("ID").Item1)
            End If

        End Sub

#End Region

#Region " Cache de datos de grid "

        ''' <summary>
        ''' Rebuilds the node's row cache from the grid, matching grid rows to cached rows by
        ''' position only.
        ''' </summary>
        Private Sub SaveDGVCache(ByVal Node As TreeNode)

            Dim Cache As New List(Of Dictionary(Of String, Tuple(Of Object, Object)))

            For inr As Integer = 0 To Me.DgvOperaciones.Rows.Count - 1
                Dim Row As DGVRow = Me.DgvOperaciones.Rows(inr)

                ' The grid's placeholder row for new entries is never cached.
                If Not Row.IsNewRow Then

                    Dim CachedRow As New Dictionary(Of String, Tuple(Of Object, Object))

                    ' An existing cached row at the same index keeps its loaded values and its ID,
                    ' version and parent. Only sort index and the three editable cells take new
                    ' edited values.
                    If Me.CachedDGV.ContainsKey(Node) AndAlso Me.CachedDGV(Node).Count > inr Then

                        CachedRow("ID") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("ID").Item1, Me.CachedDGV(Node)(inr)("ID").Item2)
                        CachedRow("Version") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("Version").Item1, Me.CachedDGV(Node)(inr)("Version").Item2)
                        CachedRow("Parent") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("Parent").Item1, Me.CachedDGV(Node)(inr)("Parent").Item2)
                        CachedRow("SortIndex") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("SortIndex").Item1, inr)
                        CachedRow("Referenced") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("Referenced").Item1, Row.Cells(Me.ClCodigo).DataValue)
                        CachedRow("Operacion") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("Operacion").Item1, Row.Cells(Me.ClOperacion).DataValue)
                        CachedRow("Condicion") = New Tuple(Of Object, Object)(Me.CachedDGV(Node)(inr)("Condicion").Item1, Row.Cells(Me.ClCondicion).DataValue)

                    Else
                        ' Rows with no cached counterpart get empty or -1 loaded values, so
                        ' RowModified always reports them changed. Their edited ID starts as ".".
                        CachedRow("ID") = New Tuple(Of Object, Object)(String.Empty, ".")
                        CachedRow("Version") = New Tuple(Of Object, Object)(Nothing, Nothing)
                        CachedRow("Parent") = New Tuple(Of Object, Object)(String.Empty, String.Empty)
                        CachedRow("SortIndex") = New Tuple(Of Object, Object)(-1, inr)
                        CachedRow("Referenced") = New Tuple(Of Object, Object)("", Row.Cells(Me.ClCodigo).DataValue)
                        CachedRow("Operacion") = New Tuple(Of Object, Object)(-1, Row.Cells(Me.ClOperacion).DataValue)
                        CachedRow("Condicion") = New Tuple(Of Object, Object)(-1, Row.Cells(Me.ClCondicion).DataValue)
                    End If

                    Cache.Add(CachedRow)

                End If

            Next

            ' Cached rows past the new row count are queued for deletion if they hold a real ID.
            ' Because matching is positional, deleting the middle row of three leaves the first
            ' two IDs holding the new contents and queues the third row's ID.
            If Me.CachedDGV.ContainsKey(Node) Then
                For inr As Integer = Cache.Count To Me.CachedDGV(Node).Count - 1
                    If Me.CachedDGV(Node)(inr)("ID").Item1 <> String.Empty AndAlso Me.CachedDGV(Node)(inr)("ID").Item1 <> "." Then
                        Me.RemoveDgvIds.Add(Me.CachedDGV(Node)(inr)("ID").Item1)
                    End If
                Next
            End If

            ' Replaces the old list, so the next call compares against this one.
            Me.CachedDGV(Node) = Cache

        End Sub

        ''' <summary>
        ''' Refills the grid from the selected node's row cache.
        ''' </summary>
        Private Sub LoadDGVCache()

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode
            ' The form's Modified state is captured before the refill and restored after it, so
            ' whatever the refill does to Modified is undone.
            Dim ModifiedState As Boolean = Me.Modified

            Me.DgvOperaciones.BeginUpdate()
            Me.DgvOperaciones.Rows.Clear()

            If Me.CachedDGV.ContainsKey(Node) Then
                For Each Row In Me.CachedDGV(Node)

                    Dim Values As New List(Of Object)

                    Values.Add(Row("Referenced").Item2)

                    ' The second column shows the referenced node's title. An unknown code shows
                    ' an empty title instead of failing.
                    If Me.NodeKey.ContainsKey(Values(0)) Then
                        Values.Add(Me.NodeKey(Values(0)).Text)
                    Else
                        Values.Add(String.Empty)
                    End If

                    ' The cached operation and condition values are used as indexes into the
                    ' column item lists.
                    Values.Add(Me.ClOperacion.Items(Row("Operacion").Item2))
                    Values.Add(Me.ClCondicion.Items(Row("Condicion").Item2))

                    Me.DgvOperaciones.Rows.Add(Values.ToArray)

                Next
            End If

            Me.DgvOperaciones.EndUpdate()

            Me.Modified = ModifiedState

        End Sub

#End Region

        ''' <summary>
        ''' Copies the loaded guide under a new code, forcing pending changes to be saved first.
        ''' </summary>
        Private Sub DuplicarRegistro(ByVal sender As Object, ByVal e As EventArgs)
            Dim NuevoCodigo As String = String.Empty

            If Me.Modified Then
                If MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar la guía de balance. ¿Desea guardarlos ahora?", _
                                   "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then Exit Sub
                ' If the save fails, the copy is abandoned.
                If Not MyBase.Save Then Exit Sub
            End If

            If Not Me.DB.Found Then
                MessageBox.Show("Debe seleccionar la guía de balances que desea copiar.", "Seleccione una Guía de Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If InputBox.ShowDialog("Copiar Guía de Balance", "Indique el Código o Serie que desea para la nueva guía.", NuevoCodigo, 3) = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' The code is normalized before copying: "7" becomes "007", "ab." becomes "AB."
            ' unchanged, and an empty entry becomes ".".
            NuevoCodigo = NuevoCodigo.ToUpper.Trim

            If NuevoCodigo = String.Empty Then NuevoCodigo = "."

            If Not NuevoCodigo.EndsWith(".") Then NuevoCodigo = NuevoCodigo.PadLeft(3, "0")

            ' An empty grid array is passed, so CopyTo receives no grids along with the record.
            If MyBase.CopyTo(NuevoCodigo, New Pribeza.WinForms.IDbGrid() {}) Then
                MessageBox.Show("Proceso de copia completado. El nuevo registro está cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End Sub

#Region " Eventos de selector de color "

        ''' <summary>
        ''' Owner-draws each color entry: the name on the left, then a swatch filled with the item's
        ''' ARGB code.
        ''' </summary>
        Private Sub CmbColorSelector_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles CmbColor.DrawItem

            ' A negative index comes in when there is no item to draw.
            If e.Index < 0 Then Exit Sub

            e.DrawBackground()

            ' Tag holds the widest name width measured in the Layout handler. The swatch starts 2
            ' pixels past it so every name stays clear of the colour bar.
            Dim RX As Integer = Me.CmbColor.Tag + 2
            Dim flag As System.Windows.Forms.TextFormatFlags = System.Windows.Forms.TextFormatFlags.Default
            Dim Color As ExtendedComboItem = Me.CmbColor.Items(e.Index)

            TextRenderer.DrawText(e.Graphics, Color.Nombre, Me.CmbColor.Font, e.Bounds, Me.CmbColor.ForeColor, flag)

            Using Brush As New SolidBrush(Drawing.Color.FromArgb(Color.Codigo))
                ' The swatch is inset 2 pixels from the top, bottom and right of the item bounds.
                e.Graphics.FillRectangle(Brush, New Rectangle(RX, e.Bounds.Y + 2, e.Bounds.Width - RX - 2, e.Bounds.Bottom - e.Bounds.Y - 4))
            End Using

        End Sub

        ''' <summary>
        ''' Measures every item name and stores the maximum in Tag for the DrawItem handler.
        ''' </summary>
        Private Sub CmbColorSelector_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles CmbColor.Layout
            Dim ColorWidth As Integer = 0

            For Each Color As ExtendedComboItem In Me.CmbColor.Items
                ColorWidth = Math.Max(ColorWidth, TextRenderer.MeasureText(Color.Nombre, Me.CmbColor.Font).Width)
            Next

            Me.CmbColor.Tag = ColorWidth
        End Sub

        ''' <summary>
        ''' Opens the colour picker seeded with the current selection. ColorValues keeps each ARGB
        ''' code in the list only once.
        ''' </summary>
        Private Sub CmdAddColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAddColor.Click
            Dim Color As Drawing.Color = SelectColor(Drawing.Color.FromArgb(Me.CmbColor.IdValue))

            ' A colour already listed is just selected, which avoids a duplicate item.
            If Me.ColorValues.Contains(Color.ToArgb) Then
                Me.CmbColor.IdValue = Color.ToArgb
                Exit Sub
            End If

            ' For a colour that is not a named colour, Color.Name is its hexadecimal ARGB text,
            ' shown here in upper case.
            Dim ColorCod As New ExtendedComboItem(Color.Name.ToUpper, Color.ToArgb)

            Me.CmbColor.Items.Add(ColorCod)
            Me.CmbColor.SelectedItem = ColorCod

            Me.ColorValues.Add(ColorCod.Codigo)
        End Sub

#End Region

#Region " Eventos de colocar y seleccionar nodos "

        Private Sub TsAddNode_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsAddNode.ButtonClick
            Me.MnuAddNodeNext.PerformClick()
        End Sub

        ''' <summary>
        ''' Syncs toolbar state and the editors with the newly selected node.
        ''' </summary>
        Private Sub TrvNodos_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvNodos.AfterSelect
            Dim CurrentNode As TreeNode = Me.TrvNodos.SelectedNode

            Me.MnuAddNodeUnder.Enabled = CurrentNode IsNot Nothing
            Me.TsRemoveNode.Enabled = CurrentNode IsNot Nothing
            Me.MainContainer.Panel2.Enabled = CurrentNode IsNot Nothing
            Me.TsMoveUp.Enabled = (CurrentNode IsNot Nothing) AndAlso CurrentNode.Index > 0
            ' Moving down needs a following sibling. Top-level nodes count their siblings in the
            ' TreeView's root collection when Parent is Nothing.
            Me.TsMoveDown.Enabled = (CurrentNode IsNot Nothing) AndAlso (CurrentNode.Index < ((If(CurrentNode.Parent, Me.TrvNodos)).Nodes.Count - 1))
            Me.TsMoveLeft.Enabled = (CurrentNode IsNot Nothing) AndAlso (CurrentNode.Level > 0)
            Me.TsMoveRight.Enabled = (CurrentNode IsNot Nothing) AndAlso (CurrentNode.NextNode IsNot Nothing)

            ' While LoadingNode is set, the editor change handlers below return early, so filling
            ' the editors neither flags the form as modified nor rewrites the cache.
            Me.LoadingNode = True

            If CurrentNode IsNot Nothing Then

                Me.TxtCuenta.Text = Me.CachedData(CurrentNode)("Cuenta").Item2
                Me.CmbTipoCalculo.SelectedIndex = Me.CachedData(CurrentNode)("TipoSaldo").Item2
                Me.CmbCondicion.SelectedIndex = Me.CachedData(CurrentNode)("Sumar").Item2
                Me.TxtTitulo.Text = Me.CachedData(CurrentNode)("Titulo").Item2
                Me.TxtCodigoNodo.Text = Me.CachedData(CurrentNode)("Codigo").Item2
                Me.TxtNotas.Text = Me.CachedData(CurrentNode)("Notas").Item2

                ' A node's font colour may not be in the combo yet, so it is added first, letting
                ' IdValue select it.
                If Not Me.ColorValues.Contains(Me.CachedData(CurrentNode)("FontColor").Item2) Then
                    Me.ColorValues.Add(Me.CachedData(CurrentNode)("FontColor").Item2)
                    Dim Clr As Color = Color.FromArgb(Me.CachedData(CurrentNode)("FontColor").Item2)
                    Me.CmbColor.Items.Add(New ExtendedComboItem(Clr.Name.ToUpper, Me.CachedData(CurrentNode)("FontColor").Item2))
                End If

                Me.CmbColor.IdValue = Me.CachedData(CurrentNode)("FontColor").Item2

                Me.TxtTamañoFuente.Value = Me.CachedData(CurrentNode)("FontSize").Item2
                Me.ChkNegrita.Checked = Me.CachedData(CurrentNode)("FontBold").Item2
                Me.ChkSubrayado.Checked = Me.CachedData(CurrentNode)("FontUnderLined").Item2
                Me.ChkNoSuprimir.Checked = Me.CachedData(CurrentNode)("NoSuprimir").Item2
                Me.ChkOculto.Checked = Me.CachedData(CurrentNode)("Oculto").Item2
                Me.ChkRoturaPagina.Checked = Me.CachedData(CurrentNode)("RoturaPagina").Item2
                Me.ChkNodosOcultos.Checked = Me.CachedData(CurrentNode)("DetalleOculto").Item2
                Me.ChkDetallaSubCuentas.Checked = Me.CachedData(CurrentNode)("DetalleCuentas").Item2

                ' Called while LoadingNode is still set, so the grid refill happens inside the
                ' same guarded load.
                Me.LoadDGVCache()

            Else
                Me.TxtCuenta.Text = String.Empty
                Me.TxtTitulo.Text = String.Empty
                Me.CmbTipoCalculo.SelectedIndex = 0
                Me.CmbCondicion.SelectedIndex = 0
                Me.TxtCodigoNodo.Text = String.Empty
                Me.TxtNotas.Text = String.Empty
                Me.CmbColor.IdValue = Drawing.Color.Black.ToArgb
                Me.TxtTamañoFuente.Value = 10
                Me.ChkNegrita.Checked = False
                Me.ChkSubrayado.Checked = False
                Me.ChkOculto.Checked = False
                Me.ChkNoSuprimir.Checked = False
                Me.ChkRoturaPagina.Checked = False
                Me.ChkNodosOcultos.Checked = False
            End If

            Me.LoadingNode = False
        End Sub

#End Region

#Region " Formato del Nodo "

        ''' <summary>
        ''' Each formatting handler replaces only the edited item of its field's tuple, because
        ''' tuples are immutable, and keeps the loaded value for NodeModified.
        ''' </summary>
        Private Sub CmbColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbColor.SelectedIndexChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("FontColor") = New Tuple(Of Object, Object)(Me.CachedData(Node)("FontColor").Item1, CInt(CType(CmbColor.SelectedItem, ExtendedComboItem).Codigo))
        End Sub

        Private Sub TxtTamañoFuente_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTamañoFuente.ValueChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("FontSize") = New Tuple(Of Object, Object)(Me.CachedData(Node)("FontSize").Item1, Me.TxtTamañoFuente.Value)
        End Sub

        Private Sub ChkNegrita_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkNegrita.CheckedChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("FontBold") = New Tuple(Of Object, Object)(Me.CachedData(Node)("FontBold").Item1, Me.ChkNegrita.Checked)
        End Sub

        Private Sub ChkDetallaSubCuentas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkDetallaSubCuentas.CheckedChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("DetalleCuentas") = New Tuple(Of Object, Object)(Me.CachedData(Node)("DetalleCuentas").Item1, Me.ChkDetallaSubCuentas.Checked)
        End Sub

        Private Sub ChkSubrayado_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSubrayado.CheckedChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("FontUnderLined") = New Tuple(Of Object, Object)(Me.CachedData(Node)("FontUnderLined").Item1, Me.ChkSubrayado.Checked)
        End Sub

        Private Sub ChkRoturaPagina_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRoturaPagina.CheckedChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("RoturaPagina") = New Tuple(Of Object, Object)(Me.CachedData(Node)("RoturaPagina").Item1, Me.ChkRoturaPagina.Checked)
        End Sub

        Private Sub ChkNoSuprimir_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNoSuprimir.CheckedChanged
            ' Runs before the loading guard so the enable state also follows values applied during
            ' node load. "No suprimir" and "Oculto" disable each other.
            Me.ChkOculto.Enabled = Not Me.ChkNoSuprimir.Checked

            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("NoSuprimir") = New Tuple(Of Object, Object)(Me.CachedData(Node)("NoSuprimir").Item1, Me.ChkNoSuprimir.Checked)
        End Sub

        Private Sub ChkNodosOcultos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNodosOcultos.CheckedChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("DetalleOculto") = New Tuple(Of Object, Object)(Me.CachedData(Node)("DetalleOculto").Item1, Me.ChkNodosOcultos.Checked)
        End Sub

        Private Sub ChkOculto_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOculto.CheckedChanged
            ' Mirror of the rule in ChkNoSuprimir_CheckedChanged: checking "Oculto" disables "No
            ' suprimir".
            Me.ChkNoSuprimir.Enabled = Not Me.ChkOculto.Checked

            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("Oculto") = New Tuple(Of Object, Object)(Me.CachedData(Node)("Oculto").Item1, Me.ChkOculto.Checked)
        End Sub

        Private Sub TxtTitulo_TextChanged(sender As Object, e As EventArgs) Handles TxtTitulo.TextChanged
            If Me.IsLoading OrElse Me.LoadingNode Then Exit Sub

            Me.Modified = True

            Dim Node As TreeNode = Me.TrvNodos.SelectedNode

            Me.CachedData(Node)("Titulo") = New Tuple(Of Object, Object)(Me.CachedData(Node)("Titulo").Item1, Me.TxtTitulo.Text)

            ' The tree node's caption follows the title as it is typed.
            Node.Text = Me.TxtTitulo.Text
        End Sub

#End Region

    End Class

End Namespace
