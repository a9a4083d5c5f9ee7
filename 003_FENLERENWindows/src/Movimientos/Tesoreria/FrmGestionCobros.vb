' Lists collection receipts in a searchable grid and runs bulk actions on the rows the user ticks:
' delete, remit to a new bank remittance, post to accounting, print, preview, export or email with
' a chosen template, group by client and account, ungroup, and split one receipt. The constructor
' builds the search definition in RP and then loads the grid through DoSearch, which every action
' calls again after it changes data. The toolbar buttons are enabled or disabled in
' LstRecibos_VirtualCheckChanged from the ticked rows. Database changes that touch several
' receipts run inside one SqlTransaction, and the code commits it only after every step succeeds.
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Maestros.Otros
Imports CrystalDecisions.Shared
Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports System.Data.SqlClient
Imports FENLEREN.Data
Imports FENLEREN.Windows.Cache.Plantillas

Namespace Movimientos.Tesoreria
<Components.BlockableForm("Tesorería de Cobros", "Gestión de cobros")> _
Public Class FrmGestionCobros
    Inherits Pribeza.Language.LanguageForm

#Region " Declaraciones "
    ''' <summary>
    ''' Search definition built in CreateReportDefinition and read by DoSearch on every refresh;
    ''' OnFormClosed disposes it and clears it.
    ''' </summary>
    Protected RP As Pribeza.Data.ReportDefinition
    ''' <summary>
    ''' Bound to the receipt template type, so each print, preview, PDF and email call passes only
    ''' the receipt IDs and the template chosen from the dropdown.
    ''' </summary>
    Protected PrintHelper As Components.PrintHelper = New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.ReciboCobro)
#End Region

#Region " Acciones con el formulario "
    Public Sub New()
        ' Passes no dates and no client, so none of the search filters are preset.
        Me.New(Nothing, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Crea una nueva ventana de gestión de cobros
    ''' </summary>
    Public Sub New(ByVal DesdeFechaVto As Date?, ByVal HastaFechaVto As Date?, ByVal CodCli As String)

        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Must run before DoSearch, which reads RP; it also fills the print, preview, PDF and
        ' email dropdowns with the receipt templates.
        Me.CreateReportDefinition(DesdeFechaVto, HastaFechaVto, CodCli)

        ' Passes False as the ShowDialog flag that DoSearch forwards to RP.CreateDataTable, while
        ' the search button passes True.
        Me.DoSearch(False)

    End Sub
    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If RP IsNot Nothing Then
            ' Setting RP to Nothing after disposing it means no later call can reach the disposed
            ' definition.
            RP.Dispose()
            RP = Nothing
        End If
        MyBase.OnFormClosed(e)
    End Sub
    'Gestiona los atajos de teclado para la pantalla de recibos.
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Wrapping keyData splits it into KeyCode and the Shift and Control flags. Because the
        ' cases test KeyCode alone, Ctrl+F2 still edits, just as F2 does.
        Dim e As New PreviewKeyDownEventArgs(keyData)
        Select Case e.KeyCode
            Case Keys.F2
                Me.TsEditar.PerformClick()
                Return True
            Case Keys.F3
                Me.TsBuscar.PerformClick()
                Return True
            Case Keys.F5
                ' Shift+F5 posts the ticked receipts to accounting, and plain F5 remits them.
                If e.Shift Then
                    Me.TsContabilizar.PerformClick()
                Else
                    Me.TsRemesar.PerformClick()
                End If
                Return True
            Case Keys.F7
                ' When a dropdown has no templates, this case returns nothing, so the key goes on
                ' to the base handler at the end.
                If Me.TsVistaPrevia.DropDownItems.Count > 0 Then
                    Me.TsVistaPrevia.DropDownItems.Item(0).PerformClick()
                    Return True
                End If
            Case Keys.F8
                If Me.TsImprimir.DropDownItems.Count > 0 Then
                    Me.TsImprimir.DropDownItems.Item(0).PerformClick()
                    Return True
                End If
            Case Keys.F9
                ' Ctrl+F9 emails with the first template, and F9 alone exports a PDF with it.
                If e.Control Then
                    If Me.TsEmail.DropDownItems.Count > 0 Then
                        Me.TsEmail.DropDownItems.Item(0).PerformClick()
                        Return True
                    End If
                Else
                    If Me.TsPDF.DropDownItems.Count > 0 Then
                        Me.TsPDF.DropDownItems.Item(0).PerformClick()
                        Return True
                    End If
                End If
            Case Keys.F11
                'Cambiado para solucionar el problema de borrado de recibos
                'Con el nuevo delete, no se puede forzar el borrado, ya que éste no pasa por el borrado de bloqueo.
                Me.TsBorrar.PerformClick()
                Return True
        End Select
        ' Keys not handled above, and F7 to F9 when their dropdown is empty, go to the base form
        ' with the original key data.
        Return MyBase.ProcessCmdKey(msg, e.KeyData)
    End Function
    Private Sub TsBuscar_Click(sender As Object, e As EventArgs) Handles TsBuscar.Click
        Me.DoSearch(True)
    End Sub
    Private Sub LstRecibos_VirtualCheckChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles LstRecibos.VirtualCheckChanged
        'Actualizamos el estado del boton de marcar
        If Me.LstRecibos.VirtualCheckedIndices.Count = Me.LstRecibos.Items.Count Then
            Me.TsMarcar.Text = "Cancelar selección"
            Me.TsMarcar.Image = My.Resources.uncheck
        Else
            Me.TsMarcar.Text = "Seleccionar Todo"
            Me.TsMarcar.Image = My.Resources.CheckBoxes
        End If
        ' Remit and post start disabled and are switched on by the loop only if a ticked row still
        ' has an amount pending.
        Me.TsRemesar.Enabled = False
        Me.TsContabilizar.Enabled = False
        ' Delete starts enabled for any non-empty selection, and the loop below can only disable
        ' it.
        Me.TsBorrar.Enabled = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        Me.TsVistaPrevia.Enabled = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        Me.TsImprimir.Enabled = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        Me.TsPDF.Enabled = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        Me.TsEmail.Enabled = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        ' Running sum of the pending amounts of the ticked rows. For example, rows with pending
        ' 100 and 0 give a total of 100, and remit is enabled because of the first row.
        Dim TotalImporte As Decimal
        For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
            TotalImporte += Me.LstRecibos.GetVirtualValue(Index, "Pendiente")
            ' A row linked to an invoice blocks deletion unless it is a grouped or a divided
            ' receipt.
            If Not IsDBNull(Me.LstRecibos.GetVirtualValue(Index, "Factura")) Then
                If Not Me.LstRecibos.GetVirtualValue(Index, "StatusAgrupado") AndAlso Not Me.LstRecibos.GetVirtualValue(Index, "StatusDividido") Then
                    Me.TsBorrar.Enabled = False
                End If
            End If
            ' A partly or fully collected row, where Importe differs from Pendiente, also blocks
            ' deletion.
            If Me.LstRecibos.GetVirtualValue(Index, "Importe") <> Me.LstRecibos.GetVirtualValue(Index, "Pendiente") Then Me.TsBorrar.Enabled = False
            If Me.LstRecibos.GetVirtualValue(Index, "Pendiente") <> 0 Then
                Me.TsRemesar.Enabled = True
                Me.TsContabilizar.Enabled = True
            End If
        Next

        ' The count and the total shown here are reused later: the delete prompt shows the count,
        ' and the new remittance takes the total as its amount.
        Me.TxtSeleccionados.Value = Me.LstRecibos.VirtualCheckedIndices.Count
        Me.TxtImporte.Value = TotalImporte
    End Sub
    Private Sub LstRecibos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstRecibos.SelectedIndexChanged
        ' Edit and split act on the highlighted row, not on the ticked ones, so they need exactly
        ' one row highlighted.
        Me.TsEditar.Enabled = Me.LstRecibos.SelectedIndices.Count = 1
        Me.TsDividir.Enabled = Me.LstRecibos.SelectedIndices.Count = 1
    End Sub
    Protected Overridable Sub TsEditar_Click(sender As Object, e As EventArgs) Handles TsEditar.Click
        If Me.LstRecibos.SelectedIndices.Count <> 0 Then
            Dim NewW As FrmRCobros = ShowForm(GetType(FrmRCobros))
            If NewW IsNot Nothing Then
                ' Loads the receipt into the edit form by typing its ID and running the ID box's
                ' validation, the same way FrmRemesas is opened after remitting.
                NewW.IDTextBox.Text = Me.LstRecibos.GetVirtualValue(Me.LstRecibos.SelectedIndices(0), "ID")
                NewW.IDTextBox.Validar()
            End If
        End If
    End Sub
    Private Sub TsBorrar_Click(sender As Object, e As EventArgs) Handles TsBorrar.Click
        'Preguntamos por el borrado de las lineas seleccionadas
        Dim SeBorra As Boolean = Me.LstRecibos.VirtualCheckedIndices.Count > 0
        For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
            If Not IsDBNull(Me.LstRecibos.GetVirtualValue(Index, "Factura")) Then
                If Not Me.LstRecibos.GetVirtualValue(Index, "StatusAgrupado") AndAlso Not Me.LstRecibos.GetVirtualValue(Index, "StatusDividido") Then
                    SeBorra = False
                End If
            End If
        Next
        If SeBorra Then
            ' Button2 is the default button, so pressing Enter on this prompt answers No.
            If MessageBox.Show(String.Format("¡¡ADVERTENCIA!!:{0}Se procederá a borrar un total de {1} recibos seleccionados en la lista.{2}¿Seguro que desea borrarlos?", vbCrLf, Me.TxtSeleccionados.Value, vbCrLf), "¿Borrar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            Using Rc As New RecibosCobro
                Dim DeleteLines As String() = Me.SelectedIDs
                If DeleteLines.Length = 0 Then Exit Sub
                ' All ticked IDs are removed in one DeleteRange call. On failure the list is not
                ' refreshed and the database error is shown.
                If Not Rc.DeleteRange(DeleteLines) Then
                    ShowDbErrorMessage(Rc.ICONN.LastErrorMsg)
                Else
                    Me.DoSearch(False)
                    MessageBox.Show("Los recibos seleccionados han sido borrados con éxito.", "Recibos borrados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Remits the ticked receipts that still have an amount pending by creating one remittance
    ''' header and one detail line for each such receipt.
    ''' </summary>
    Private Sub TsRemesar_Click(sender As Object, e As EventArgs) Handles TsRemesar.Click
        If Me.LstRecibos.VirtualCheckedIndices.Count = 0 Then
            Exit Sub
        Else
            For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
                If CDec(Me.LstRecibos.GetVirtualItem(Index).SubItems(ClImportePdte.Index).Text) <> 0 Then
                    Exit For
                End If
            Next
        End If
        ' Mostramos el dialogo de crear una nueva remesa
        Using DNR As DlgNuevaRemesa = Pribeza.Injection.Injection.Resolve(Of DlgNuevaRemesa)()
            ' The dialog supplies the remittance ID, the bank and the date. Cancelling it ends the
            ' method before any transaction is opened.
            If DNR.ShowDialog <> DialogResult.OK Then Exit Sub
            ' The header and all the lines share this transaction. Any Exit Sub before Commit
            ' leaves the transaction uncommitted when the Using block disposes it, and
            ' SqlTransaction rolls back in that case.
            Using NewTrans As SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
                'Grabamos los datos de la remesa
                Using RemesaTable As New Data.Movimientos.Tesoreria.Remesas
                    Using LineaTable As New Data.Movimientos.Tesoreria.DetalleRemesas
                        RemesaTable.Clear()
                        RemesaTable.ID = DNR.TxtRemesa.Text
                        ' The header amount is the total pending shown in TxtImporte. Rows with
                        ' zero pending add nothing to it, so it equals the sum of the lines
                        ' written below.
                        RemesaTable.Importe = Me.TxtImporte.Value
                        RemesaTable.Banco = DNR.TxtBanco.Text
                        RemesaTable.Fecha = DNR.TxtFecha.DateValue
                        If Not RemesaTable.Update(NewTrans) Then
                            MessageBox.Show(String.Format("Ha ocurrido un error al realizar la remesa:{0}{1}", vbCrLf, RemesaTable.ICONN.LastErrorMsg.Message), "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
                                With Me.LstRecibos.GetVirtualItem(Index)
                                    ' Verificamos que el recibo tiene pendiente de cobro, o sea, que es susceptible de ser remesado.
                                    If CDec(.SubItems(ClImportePdte.Index).Text) <> 0 Then
                                        LineaTable.Clear()
                                        LineaTable.Remesa = RemesaTable.ID
                                        ' The line order follows each receipt's row index in the
                                        ' grid as it is currently sorted.
                                        LineaTable.SortIndex = Index
                                        ' The receipt ID is read from the subitem at position
                                        ' Columns.Count, one past the last visible column.
                                        ' SelectedIDs and the grouping methods read it from the
                                        ' same place.
                                        LineaTable.Recibo = .SubItems(Me.LstRecibos.Columns.Count).Text
                                        LineaTable.Importe = CDec(.SubItems(ClImportePdte.Index).Text)
                                        If Not LineaTable.Update(NewTrans) Then
                                            MessageBox.Show(String.Format("Ha ocurrido un error al insertar el recibo {0} a la remesa:{1}{2}", .SubItems(Me.LstRecibos.Columns.Count).Text, vbCrLf, RemesaTable.ICONN.LastErrorMsg.Message), "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Exit Sub
                                        End If
                                    End If
                                End With
                            Next
                            ' The commit happens only after every line is written, so a remittance
                            ' is never stored with only some of its lines.
                            NewTrans.Commit()
                            ' Mostramos la pantalla de remesas
                            Dim F As FrmRemesas = ShowForm(GetType(FrmRemesas))
                            If F IsNot Nothing Then
                                F.IDTextBox.Text = RemesaTable.ID
                                F.IDTextBox.Validar()

                                ' The list is refreshed only if the remittance form opened.
                                ' Otherwise the grid still shows the receipts as they were before
                                ' remitting.
                                DoSearch(False)
                            End If
                        End If
                    End Using
                End Using
            End Using
        End Using
    End Sub
    Private Sub TsMarcar_Click(sender As Object, e As EventArgs) Handles TsMarcar.Click
        ' Uses the same all-ticked test as LstRecibos_VirtualCheckChanged, so the action always
        ' matches the label the button shows.
        If Me.LstRecibos.VirtualCheckedIndices.Count = Me.LstRecibos.Items.Count Then
            Me.LstRecibos.UncheckAllItems()
        Else
            Me.LstRecibos.CheckAllItems()
        End If
    End Sub
    ''' <summary>
    ''' Collects the IDs of the ticked receipts that still have an amount pending and hands them to
    ''' the accounting form. The grid is refreshed only if that form returns OK.
    ''' </summary>
    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click
        If Me.LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub
        Dim ListRecibos As New List(Of String)
        For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
            With Me.LstRecibos.GetVirtualItem(Index)
                ' Verificamos que el recibo tiene pendiente de cobro, o sea, que es susceptible de ser remesado.
                If CDec(.SubItems(ClImportePdte.Index).Text) <> 0 Then
                    ListRecibos.Add(.SubItems(Me.LstRecibos.Columns.Count).Text)
                End If
            End With
        Next
        ' If every ticked receipt is fully collected, nothing is left to post and the form is not
        ' opened.
        If ListRecibos.Count = 0 Then Exit Sub
        Using F As FrmContaRecibosCobro = Pribeza.Injection.Injection.Resolve(Of FrmContaRecibosCobro)()
            F.AddRecibos(ListRecibos)
            If F.ShowDialog(Me) = DialogResult.OK Then
                DoSearch(False)
            End If

        End Using
    End Sub
    ''' <summary>
    ''' Clicking the main part of a split button runs the first dropdown entry, which acts as the
    ''' default template. F7 to F9 do the same.
    ''' </summary>
    Private Sub TsVistaPrevia_ButtonClick(sender As Object, e As EventArgs) Handles TsVistaPrevia.ButtonClick
        If Me.TsVistaPrevia.DropDownItems.Count > 0 Then
            Me.TsVistaPrevia.DropDownItems.Item(0).PerformClick()
        End If
    End Sub
    Private Sub TsImprimir_ButtonClick(sender As Object, e As EventArgs) Handles TsImprimir.ButtonClick
        If Me.TsImprimir.DropDownItems.Count > 0 Then
            Me.TsImprimir.DropDownItems.Item(0).PerformClick()
        End If
    End Sub
    Private Sub TsPDF_ButtonClick(sender As Object, e As EventArgs) Handles TsPDF.ButtonClick
        If Me.TsPDF.DropDownItems.Count > 0 Then
            Me.TsPDF.DropDownItems.Item(0).PerformClick()
        End If
    End Sub
    Private Sub TsEmail_ButtonClick(sender As Object, e As EventArgs) Handles TsEmail.ButtonClick
        If Me.TsEmail.DropDownItems.Count > 0 Then
            Me.TsEmail.DropDownItems.Item(0).PerformClick()
        End If
    End Sub

    Private Sub TsPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TsPDF.DropDownItemClicked
        ' The dropdown is closed first so it does not stay open over the dialogs or windows the
        ' print helper may show.
        Me.TsPDF.DropDown.Close()
        Dim IDs As String() = Me.SelectedIDs
        If IDs.Length = 0 Then Exit Sub
        ' The clicked item's Tag is the key for CachePlantillas.GetPlantilla. The items are
        ' created by TemplateToToolStrip in CreateReportDefinition.
        Me.PrintHelper.ExportToDisk(IDs, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), True)
    End Sub
    Private Sub TsImprimir_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TsImprimir.DropDownItemClicked
        Me.TsImprimir.DropDown.Close()
        Dim IDs As String() = Me.SelectedIDs
        If IDs.Length = 0 Then Exit Sub
        Me.PrintHelper.Print(IDs, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    Private Sub TsVistaPrevia_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TsVistaPrevia.DropDownItemClicked
        Me.TsVistaPrevia.DropDown.Close()
        Dim IDs As String() = Me.SelectedIDs
        If IDs.Length = 0 Then Exit Sub
        Me.PrintHelper.PrintPreview(IDs, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    Private Sub TsEmail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TsEmail.DropDownItemClicked
        Me.TsEmail.DropDown.Close()
        Dim IDs As String() = Me.SelectedIDs
        If IDs.Length = 0 Then Exit Sub
        Me.PrintHelper.SendByEmail(IDs, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Groups the ticked pending receipts that share client, account text and due date. Each set of
    ''' two or more receipts is merged through RecibosCobro.Agrupar, always using the MasLejana due
    ''' date option.
    ''' </summary>
    Private Sub TsAgruparClienteVcto_Click(sender As Object, e As EventArgs) Handles TsAgruparClienteVcto.Click
        If Me.LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub
        If MessageBox.Show("Se procederá a agrupar los recibos seleccionados. ¿Desea continuar?", "¿Agrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        'Declaramos el diccionario que contendra la relación de
        Dim Dict As New Dictionary(Of Tuple(Of String, String, DateTime), List(Of Tuple(Of String, Decimal)))
        Dim ColumnID As Integer = Me.LstRecibos.Columns.Count
        For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
            ' Receipts with nothing pending are left out of every group.
            If Not Me.LstRecibos.GetVirtualValue(Index, "Pendiente") = 0 Then
                Dim Item As ListViewItem = Me.LstRecibos.GetVirtualItem(Index)
                Dim Key As New Tuple(Of String, String, DateTime)(Item.SubItems(ClCliente.Index).Text, Item.SubItems(ClCuentaIBAN.Index).Text, Me.LstRecibos.GetVirtualValue(Index, "FechaVcto"))
                If Not Dict.ContainsKey(Key) Then Dict(Key) = New List(Of Tuple(Of String, Decimal))
                Dict(Key).Add(New Tuple(Of String, Decimal)(Item.SubItems(ColumnID).Text, Me.LstRecibos.GetVirtualValue(Index, "Pendiente")))
            End If
        Next
        ' Recogemos todos aquellos clientes que se han visto más de una vez, ya que en el caso de que sólo haya un recibo por cliente,
        ' no hay nada por agrupar. De paso, generamos una nueva lista de recibos pendientes por clientes, que se agruparán uno a uno.
        Dim ListaRecibosPendientes As New List(Of List(Of Tuple(Of String, Decimal)))
        For Each key As Tuple(Of String, String, DateTime) In Dict.Keys
            ' A key seen only once has nothing to merge with. For example, two receipts for client
            ' A, account X, due on 1 March, plus one due on 5 March, give one group of two, and
            ' the third receipt is left alone.
            If Dict(key).Count > 1 Then
                ListaRecibosPendientes.Add(Dict(key))
            End If
        Next
        If ListaRecibosPendientes.Count = 0 Then
            MessageBox.Show("No existen recibos que puedan ser agrupados en la selección actual.", "No agrupable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Every group is merged inside this one transaction. An exception in any group shows its
        ' message and exits without Commit, so no group is kept.
        Using Trans As SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            For Each Grupo As Generic.List(Of Tuple(Of String, Decimal)) In ListaRecibosPendientes
                Try
                    RecibosCobro.Agrupar(Trans, Grupo, TipoAgrupacionVcto.MasLejana)
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un problema al tratar de agrupar los recibos:" & vbCrLf & ex.Message, "Error al agrupar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            Next
            Trans.Commit()
            Me.DoSearch(False)
        End Using
    End Sub

    ''' <summary>
    ''' Ungroups the ticked receipts by deleting each one, after first checking that every one
    ''' exists, is grouped and has nothing paid.
    ''' </summary>
    Private Sub MnuDesagrupar_Click(sender As Object, e As EventArgs) Handles MnuDesagrupar.Click
        ' There is no check for an empty selection. With nothing ticked, both loops do nothing and
        ' the method only commits and refreshes.
        If MessageBox.Show("Se procederá a desagrupar los recibos seleccionados. ¿Desea continuar?", "¿Desagrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        Dim ColumnaID As Integer = Me.LstRecibos.Columns.Count
        Using R As New RecibosCobro
            For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
                Dim Item As ListViewItem = Me.LstRecibos.GetVirtualItem(Index)
                ' The record is read again from the database rather than from the grid, so the
                ' checks below use its current state.
                R.Read(Item.SubItems(ColumnaID).Text)
                ' Validation covers every receipt before any deletion, so one bad row stops the
                ' method with the data untouched.
                If Not R.Found Then
                    MessageBox.Show("No se ha podido leer uno de los recibos seleccionados. Actualice el contenido de la pantalla e inténtelo de nuevo.", "El recibo no existe", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf Not R.StatusAgrupado Then
                    MessageBox.Show("Alguno de los recibos que ha seleccionado no es un recibo agrupado.", "Selección errónea", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf R.Pagado <> 0 Then
                    MessageBox.Show("Alguno de los recibos que ha seleccionado estña pagado, y por tanto no se pude desagrupar.", "Selección errónea", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next

            ' Una vez que sabemos que todos los datos son correctos, procedemos a borrar los recibos.
            Using NewTrans As SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
                For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
                    Dim Item As ListViewItem = Me.LstRecibos.GetVirtualItem(Index)
                    If Not R.Delete(Item.SubItems(ColumnaID).Text, NewTrans) Then
                        ShowDbErrorMessage()
                        Exit Sub
                    End If
                Next
                NewTrans.Commit()
                Me.DoSearch(False)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Shared handler for two menu items that merge receipts by client and account text only,
    ''' ignoring the due date. The item clicked decides whether the merged receipt takes the
    ''' farthest or the nearest due date.
    ''' </summary>
    Private Sub TsAgruparCliente(sender As Object, e As EventArgs) Handles TsAgruparFechaLarga.Click, TsAgruparFechaCorta.Click
        'Declaramos el diccionario que contendra la relación de
        Dim TipoAgrupacion As TipoAgrupacionVcto = If(sender Is TsAgruparFechaLarga, TipoAgrupacionVcto.MasLejana, TipoAgrupacionVcto.MasCercana)
        If Me.LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub
        If MessageBox.Show("Se procederá a agrupar los recibos seleccionados. ¿Desea continuar?", "¿Agrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        Dim Dict As New Dictionary(Of Tuple(Of String, String), List(Of Tuple(Of String, Decimal)))
        Dim ColumnID As Integer = Me.LstRecibos.Columns.Count
        For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
            If Not Me.LstRecibos.GetVirtualValue(Index, "Pendiente") = 0 Then
                Dim Item As ListViewItem = Me.LstRecibos.GetVirtualItem(Index)
                ' Without the due date in the key, receipts of one client and account are merged
                ' even when they fall due on different days. For example, three such receipts give
                ' one group of three.
                Dim Key As New Tuple(Of String, String)(Item.SubItems(ClCliente.Index).Text, Item.SubItems(ClCuentaIBAN.Index).Text)
                If Not Dict.ContainsKey(Key) Then Dict(Key) = New List(Of Tuple(Of String, Decimal))
                Dict(Key).Add(New Tuple(Of String, Decimal)(Item.SubItems(ColumnID).Text, Me.LstRecibos.GetVirtualValue(Index, "Pendiente")))
            End If
        Next
        ' Recogemos todos aquellos clientes que se han visto más de una vez, ya que en el caso de que sólo haya un recibo por cliente,
        ' no hay nada por agrupar. De paso, generamos una nueva lista de recibos pendientes por clientes, que se agruparán uno a uno.
        Dim ListaRecibosPendientes As New List(Of List(Of Tuple(Of String, Decimal)))
        For Each key As Tuple(Of String, String) In Dict.Keys
            If Dict(key).Count > 1 Then
                ListaRecibosPendientes.Add(Dict(key))
            End If
        Next
        If ListaRecibosPendientes.Count = 0 Then
            MessageBox.Show("No existen recibos que puedan ser agrupados en la remesa actual.", "No agrupable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' As in TsAgruparClienteVcto_Click, an exception in any group leaves the shared
        ' transaction uncommitted, so no group is kept.
        Using Trans As SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            For Each Grupo As Generic.List(Of Tuple(Of String, Decimal)) In ListaRecibosPendientes
                Try
                    RecibosCobro.Agrupar(Trans, Grupo, TipoAgrupacion)
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un problema al tratar de agrupar los recibos:" & vbCrLf & ex.Message, "Error al agrupar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            Next
            Trans.Commit()
            Me.DoSearch(False)
        End Using
    End Sub

    Private Sub TsDividir_Click(sender As Object, e As EventArgs) Handles TsDividir.Click
        If Me.LstRecibos.SelectedIndices.Count <> 0 Then
            ' Splits the highlighted row, not the ticked ones, and takes its ID from the subitem
            ' at position Columns.Count.
            Dim ReciboID As String = Me.LstRecibos.GetVirtualItem(Me.LstRecibos.SelectedIndices(0)).SubItems(Me.LstRecibos.Columns.Count).Text
            Using DLG As New DlgDivideRecibo(ReciboID)
                ' Any result other than Cancel refreshes the list, because the split changes the
                ' receipts shown.
                If DLG.ShowDialog = DialogResult.Cancel Then Exit Sub
                'Actualizamos la liista
                Me.DoSearch(False)
            End Using
        End If
    End Sub
#End Region

#Region " Gestión de datos "
    ''' <summary>
    ''' Reloads the grid from RP and keeps the user's sort column and direction. Without a sort
    ''' column it falls back to due date ascending.
    ''' </summary>
    Protected Overridable Sub DoSearch(ByVal ShowDialog As Boolean)
        ' Saved before SetVirtualData so the new rows can be sorted the same way as before.
        Dim ColIndex As Integer = Me.LstRecibos.SortColumn
        Dim SortDirect As Byte = Me.LstRecibos.VirtualSortDirection
        ' When the call returns Nothing, the grid, the buttons and the totals are left exactly as
        ' they were.
        Dim MyTable As DataTable = RP.CreateDataTable(ShowDialog)
        If MyTable IsNot Nothing Then
            ' BeginUpdate and EndUpdate enclose the data load, sort and column resize so the list
            ' redraws once.
            Me.LstRecibos.BeginUpdate()
            Me.LstRecibos.SetVirtualData(MyTable)
            If ColIndex < 0 Then
                Me.LstRecibos.Sort(Me.ClFechaVcto.Index, SortOrder.Ascending)
            Else
                Me.LstRecibos.Sort(ColIndex, SortDirect)
            End If
            Me.LstRecibos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Me.LstRecibos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Me.LstRecibos.EndUpdate()
            ' Buttons and counters are reset to the state for an empty selection, with the
            ' select-all label and zero totals.
            Me.TsEditar.Enabled = False
            Me.TsBorrar.Enabled = False
            Me.TsContabilizar.Enabled = False
            Me.TsRemesar.Enabled = False
            Me.TsMarcar.Text = "Seleccionar Todo"
            Me.TsMarcar.Image = My.Resources.CheckBoxes
            Me.TxtSeleccionados.Value = 0
            Me.TxtImporte.Value = 0
        End If

    End Sub
    ''' <summary>
    ''' Builds the search against RecibosCobro, aliased R, with its joins, its filter pairs and its
    ''' result columns. The constructor's arguments preset the due date range and the client.
    ''' </summary>
    Protected Overridable Sub CreateReportDefinition(ByVal DesdeFecha As Date?, ByVal HastaFecha As Date?, ByVal CodCli As String)
        ' Fills the four output dropdowns with the receipt templates; their item Tags are later
        ' passed to CachePlantillas.GetPlantilla.
        Cache.Plantillas.CachePlantillas.TemplateToToolStrip(Data.Maestros.Otros.TipoPlantillas.ReciboCobro, TsImprimir, TsVistaPrevia, TsPDF, TsEmail)
        '
        RP = New Pribeza.Data.ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, "RecibosCobro", Data.GlobalCompoments.Preferences.CurrentSchema, "R")
        RP.Title = "Buscar recibos de cobro"
        '
        'Anyadimos en el tipo de pago la entidad FPagos, para poder filtrar la búsqueda por todos los campos de dicha entidad.
        '
        Dim RelTipoPago As New Pribeza.Data.SearchRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", Pribeza.Data.RelationType.InnerJoin, "T")
        RP.AddRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "F", RelTipoPago)
        ' Inner joins: receipts with no matching payment form or client do not appear in the
        ' results.
        RP.AddRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.InnerJoin, "C")
        ' FacturasVenta is left-joined twice, by Factura (FV) and by SuFactura (FVX), so receipts
        ' with no invoice still appear.
        RP.AddRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "Factura", "ID", Pribeza.Data.RelationType.LeftJoin, "FV")
        RP.AddRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "SuFactura", "ID", Pribeza.Data.RelationType.LeftJoin, "FVX")
        '
        RP.AddTextFilter("Nombre de cliente", Pribeza.Data.SearchCondition.Like, "C.NombreFiscal", "C.NombreComercial")
        RP.AddDatePickerFilter("Desde Fecha emisión", Pribeza.Data.SearchCondition.MinorEqualThan, "R.FechaEmision")
        RP.AddDatePickerFilter("Hasta Fecha emisión", Pribeza.Data.SearchCondition.GreaterEqualThan, "R.FechaEmision")
        Dim FiltroDesdeVcto As Pribeza.Data.SearchDateField = RP.AddDatePickerFilter("Desde Fecha vencimiento", Pribeza.Data.SearchCondition.MinorEqualThan, "R.FechaVcto")
        ' Presets the due date bounds passed to the constructor; a Nothing argument leaves that
        ' bound empty.
        If DesdeFecha.HasValue Then FiltroDesdeVcto.Result = DesdeFecha
        Dim FiltroHastaVcto As Pribeza.Data.SearchDateField = RP.AddDatePickerFilter("Hasta Fecha vencimiento", Pribeza.Data.SearchCondition.GreaterEqualThan, "R.FechaVcto")
        If HastaFecha.HasValue Then FiltroHastaVcto.Result = HastaFecha
        RP.AddTextFilter("Desde Número Factura", Pribeza.Data.SearchCondition.MinorEqualThan, True, 10, "R.SuFactura").RelatedTable = TFacturas
        RP.AddTextFilter("Hasta Número Factura", Pribeza.Data.SearchCondition.GreaterEqualThan, True, 10, "R.SuFactura").RelatedTable = TFacturas
        Dim TF As Pribeza.Data.SearchTextField
        TF = RP.AddTextFilter("Desde Número Cliente", Pribeza.Data.SearchCondition.MinorEqualThan, True, 6, "R.Cliente")
        TF.RelatedTable = TClientes
        ' The same client code goes into both the lower and the upper bound, which narrows the
        ' search to that single client.
        If Not String.IsNullOrEmpty(CodCli) Then TF.Result = CodCli
        TF = RP.AddTextFilter("Hasta Número Cliente", Pribeza.Data.SearchCondition.GreaterEqualThan, True, 6, "R.Cliente")
        TF.RelatedTable = TClientes
        If Not String.IsNullOrEmpty(CodCli) Then TF.Result = CodCli
        RP.AddNumericFilter("Desde Importe", Pribeza.Data.SearchCondition.MinorEqualThan, 2, "R.Importe")
        RP.AddNumericFilter("Hasta Importe", Pribeza.Data.SearchCondition.GreaterEqualThan, 2, "R.Importe")
        RP.AddTextFilter("Forma de pago", Pribeza.Data.SearchCondition.EqualString, True, 3, "R.FPago").RelatedTable = TFPagos
        RP.AddComboBoxFilter("Tipo de pago", Pribeza.Data.SearchCondition.EqualString, Data.GlobalCompoments.Preferences.CurrentSchema & ".TipoPago", "Nombre", "F.TipoPago")
        ' ISNULL takes the seller from the invoice joined by Factura and falls back to the one
        ' joined by SuFactura.
        Dim SF As Pribeza.Data.SearchTextField = RP.AddTextFilter("Desde Vendedor (Factura)", Pribeza.Data.SearchCondition.MinorEqualThan, True, 3, "ISNULL(FV.Vendedor, FVX.Vendedor)")
        SF.RelatedTable = TVendedores
        SF = RP.AddTextFilter("Hasta Vendedor (Factura)", Pribeza.Data.SearchCondition.GreaterEqualThan, True, 3, "ISNULL(FV.Vendedor, FVX.Vendedor)")
        SF.RelatedTable = TVendedores

        SF = RP.AddTextFilter("Desde Vendedor (Cliente)", Pribeza.Data.SearchCondition.MinorEqualThan, True, 3, "C.Vendedor")
        SF.RelatedTable = TVendedores
        SF = RP.AddTextFilter("Hasta Vendedor (Cliente)", Pribeza.Data.SearchCondition.GreaterEqualThan, True, 3, "C.Vendedor")
        SF.RelatedTable = TVendedores

        Dim Campos As ExtendedComboItem() = New ExtendedComboItem() {New ExtendedComboItem("Recibos pendientes de cobro", "SI"), _
                                                                             New ExtendedComboItem("Recibos pagados", "NO")}
        ' Computed flag that is 'SI' while anything is pending, for example 12.50, and 'NO' only
        ' when Pendiente is exactly 0.
        Dim FLD As String = "CASE WHEN R.Pendiente = 0 THEN 'NO' ELSE 'SI' END"
        Dim CBF As Pribeza.Data.SearchComboBoxField = RP.AddComboBoxFilter("Filtro por cobro", Pribeza.Data.SearchCondition.EqualString, Campos, FLD)
        CBF.CanDelete = True
        CBF.ResultType = DbContentType.StringContent
        ' Preselects the pending receipts option, so the first load shows only receipts not yet
        ' fully collected. CanDelete is set on this filter.
        CBF.SelectedIndex = 0
        '
        RP.AddColumn("R.SuFactura")
        RP.AddColumn("R.FechaEmision")
        RP.AddColumn("R.FechaVcto")
        RP.AddColumn("R.Cliente")
        RP.AddColumn("C.NombreFiscal")
        RP.AddColumn("CASE C.FirmaB2B WHEN 0 THEN 'NO' ELSE 'SI' END", "B2B")
        RP.AddColumn("R.IBAN")
        RP.AddColumn("R.Importe")
        RP.AddColumn("R.Pendiente")
        RP.AddColumn("F.Nombre")
        RP.AddColumn("T.Nombre")
        RP.AddColumn("R.Observaciones")
        RP.AddColumn("R.ID")
        ' StatusAgrupado, StatusDividido and Factura are read by name through GetVirtualValue,
        ' where the delete rules use them.
        RP.AddColumn("R.StatusAgrupado")
        RP.AddColumn("R.StatusDividido")
        RP.AddColumn("Factura")
    End Sub
    ''' <summary>
    ''' Returns the IDs of the ticked rows, not the highlighted one, in the order
    ''' VirtualCheckedIndices yields them. With nothing ticked it returns an empty array, and every
    ''' caller checks for that.
    ''' </summary>
    Public ReadOnly Property SelectedIDs As String()
        Get
            Dim IDs As New List(Of String)
            Dim PositionIndex As Integer = Me.LstRecibos.Columns.Count
            For Each Index As Integer In Me.LstRecibos.VirtualCheckedIndices
                Dim Item As ListViewItem = Me.LstRecibos.GetVirtualItem(Index)
                IDs.Add(Item.SubItems(PositionIndex).Text)
            Next
            Return IDs.ToArray
        End Get
    End Property
#End Region


End Class
End Namespace
