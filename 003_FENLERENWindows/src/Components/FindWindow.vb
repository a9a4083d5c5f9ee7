' Implements a report search window where the user picks a stored filter profile, edits the filter
' values in a grid and confirms the search. Profiles and their filter details are read, created,
' renamed and deleted through the Filtros and detail-filter objects, and each change reloads the
' profile combo or the grid. Choosing a profile copies its filters into Report; choosing none
' restores the fields captured when the window first loaded. The grid is rebuilt from
' Report.Fields, Report.Having and Report.SortBy through AddFilter and AddSort, which also fill
' FilterFields and SortBy. The caller later reads the user's input back through UpdateFilterValues
' and UpdateSortFields.
Imports System.ComponentModel
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Herramientas.Dialogos
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Components
''' <summary>
''' LastFiltro, IdBusqueda and OriginalFields are shared by the handlers. LastFiltro carries the
''' profile to reselect across one LoadPerfiles call. IdBusqueda keys every profile query.
''' OriginalFields is the snapshot that CargaFiltrosDePerfil restores when no profile is selected.
''' </summary>
Public Class FindWindow
    Implements IFindWindow

    ''' <summary>
    ''' Id del último perfil seleccionado, que se volverá a seleccionar al recargar los perfiles
    ''' </summary>
    Private LastFiltro As String = String.Empty

    ''' <summary>
    ''' Id único del Grupo de búsqueda actual
    ''' </summary>
    Friend IdBusqueda As String = String.Empty

    ''' <summary>
    ''' Campos de búsqueda en el estado original (Exportados desde el informe
    ''' </summary>
    Friend OriginalFields As New List(Of SearchField)

#Region " Interface methods "

    ''' <summary>
    ''' Asks for a name and stores a new profile built from the current Report.Fields. On success it
    ''' reloads the combo with the new profile selected.
    ''' </summary>
    Private Sub MnuNuevaConfig_Click(sender As Object, e As EventArgs) Handles MnuNuevaConfig.Click
        Dim strNewPerfil As String
        Dim strError As String = String.Empty
        Dim NewId As String = "."

        strNewPerfil = ""
        ' Reports that set BlockFilters stop here, before any dialog is shown.
        If Report.BlockFilters Then
            MessageBox.Show("Este informe no permite los filtros personalizados.", "Información de Informe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' strNewPerfil is filled by the input box; an empty answer is rejected, so a profile
        ' always gets a non-empty description.
        If InputBox.ShowDialog("Descripción de Perfil", "Introduzca el nuevo nombre del perfil", strNewPerfil, 200) <> DialogResult.Cancel Then
            If String.IsNullOrEmpty(strNewPerfil) Then
                MessageBox.Show("Debe indicar una descripción de perfil valida.", "Error de Inserción de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' CrearNuevoPerfil returns the new key in NewId and any failure text in strError,
            ' which is shown as is.
            If Not TFiltros.CrearNuevoPerfil(IdBusqueda, strNewPerfil, Me.Report.Fields, NewId, strError) Then
                MessageBox.Show(strError, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                ' Setting LastFiltro before LoadPerfiles makes the reload select the new profile
                ' instead of the user's default one.
                LastFiltro = NewId
                LoadPerfiles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renames the selected profile. The record is read again first, so a profile removed meanwhile
    ''' by another session is detected and the list is refreshed instead of written.
    ''' </summary>
    Private Sub MnuEditaConfig_Click(sender As Object, e As EventArgs) Handles MnuEditaConfig.Click
        Dim strNewPerfil As String
        ' Assumes a valid SelectedIndex; the menu entry is only enabled by HabilitaBotonesPerfil
        ' while a profile is selected.
        strNewPerfil = DirectCast(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Nombre

        If InputBox.ShowDialog("Descripción de Perfil", "Introduzca el nuevo nombre del perfil", strNewPerfil, 200) <> DialogResult.Cancel Then
            Using TFiltros As New Filtros
                ' A local Filtros instance is used and disposed by Using, independent of the
                ' form-level TFiltros.
                If Not TFiltros.Read(DirectCast(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo) Then
                    MessageBox.Show("Se ha producido un error de lectura:" & TFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Read succeeding with Found = False means the row no longer exists; reloading the
                ' combo drops it from the list.
                If Not TFiltros.Found Then
                    MessageBox.Show("No se ha podido leer el Perfil en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'No hace falta salir de la ventana de búsqueda: Cambiar los filtros
                    LoadPerfiles()
                    Exit Sub
                End If

                ' IdInforme is rewritten with the current search group together with the new
                ' description before Update.
                TFiltros.Descripcion = strNewPerfil
                TFiltros.IdInforme = IdBusqueda

                If Not TFiltros.Update() Then
                    MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & TFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Remembering the ID keeps the renamed profile selected after LoadPerfiles
                ' rebuilds the item list.
                LastFiltro = TFiltros.ID
            End Using

            LoadPerfiles()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected profile after confirmation, with the same read-then-check sequence as
    ''' the rename so a missing record only triggers a reload.
    ''' </summary>
    Private Sub MnuDeleteConfig_Click(sender As Object, e As EventArgs) Handles MnuDeleteConfig.Click

        ' Button2 makes "No" the default answer, so pressing Enter does not delete.
        If MessageBox.Show("¿Está seguro de que desea borrar el perfil actual?", "¿Borrar Perfil?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        Using TFiltros As New Filtros
            If Not TFiltros.Read(DirectCast(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo) Then
                MessageBox.Show("Se ha producido un error de lectura:" & TFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If Not TFiltros.Found Then
                MessageBox.Show("No se ha podido leer el Perfil en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LoadPerfiles()
                Exit Sub
            End If

            If Not TFiltros.Delete() Then
                MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & TFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Clearing LastFiltro lets LoadPerfiles fall back to the user's stored default
            ' profile, since the deleted one can no longer be selected.
            LastFiltro = String.Empty
        End Using

        LoadPerfiles()
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for a new filter of the selected profile. If the dialog is not
    ''' cancelled, it reloads all of that profile's filters from the database.
    ''' </summary>
    Private Sub BtnAddFiltro_Click(sender As Object, e As EventArgs) Handles CmdAddFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de añadir Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim FiltroId As String = DirectCast(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo
        Dim DetalleId As String = "."

        ' The dialog receives the grid and the report's table, schema and alias. The profile's
        ' filters are reread afterwards rather than patched into the grid.
        Using Dlg As New DlgFiltrosPersonalizados(FiltroId, DetalleId, GrFiltros, Me.Report.TableName, Me.Report.Schema, Me.Report.Alias)
            If Dlg.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If

            'Volver a leer todos los filtros de este filtro
            CargaFiltrosDePerfil(FiltroId)
        End Using

    End Sub

    ''' <summary>
    ''' Edits the stored filter of the selected grid row in the same dialog and reloads the
    ''' profile's filters when it closes with OK.
    ''' </summary>
    Private Sub BtnEditFiltro_Click(sender As Object, e As EventArgs) Handles CmdEditFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de Editar Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Row = -1 means the grid has no current row.
        If GrFiltros.Row = -1 Then
            MessageBox.Show("Hay que seleccionar un Filtro antes de Editar.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim FiltroId As String = DirectCast(CmbPerfiles.SelectedItem, ExtendedComboItem).Codigo
        Dim DetalleId As String = CStr(GrFiltros.Rows(GrFiltros.Row).Cells.Item(ClIdDetalleFiltro.ColumnIndex).Value)
        ' Rows without a detail id, such as the sort rows added by AddSort with an empty id
        ' column, have no stored filter to edit.
        If String.IsNullOrEmpty(DetalleId) Then
            MessageBox.Show("El filtro seleccionado no se puede editar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Using Dlg As New DlgFiltrosPersonalizados(FiltroId, DetalleId, GrFiltros, Me.Report.TableName, Me.Report.Schema, Me.Report.Alias)
            ' Any exception from the dialog is reported and treated as a cancel.
            Try
                If Dlg.ShowDialog <> DialogResult.OK Then
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error al editar el filtro:" & ex.Message, "Error de Filtro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            'Volver a leer todos los filtros de este filtro
            CargaFiltrosDePerfil(FiltroId)
        End Using

    End Sub

    ''' <summary>
    ''' Deletes the stored filter of the current row. It removes the row from the grid and the
    ''' matching field from Report.Fields, keeping at least one stored filter in the profile.
    ''' </summary>
    Private Sub CmdDeleteFiltro_Click(sender As Object, e As EventArgs) Handles CmdDeleteFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de Borrar Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If GrFiltros.Row = -1 Then
            MessageBox.Show("Hay que seleccionar un Filtro antes de Borrar.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' This counts the grid rows that hold a stored filter, sort rows excluded, and refuses to
        ' delete when only one is left.
        Dim StoredCount As Integer = 0
        For Each FilterRow In GrFiltros.Rows
            If Not String.IsNullOrEmpty(CStr(FilterRow.Cells.Item(ClIdDetalleFiltro.ColumnIndex).Value)) Then StoredCount += 1
        Next
        ' With two stored rows, one can be deleted; with one, the profile would be left without
        ' filters, so the request is refused.
        If StoredCount <= 1 Then
            MessageBox.Show("No se pueden borrar todos los filtros, debe contener al menos uno.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim DetalleId As String = CStr(GrFiltros.Rows(GrFiltros.Row).Cells.Item(ClIdDetalleFiltro.ColumnIndex).Value)
        If String.IsNullOrEmpty(DetalleId) Then
            MessageBox.Show("El filtro seleccionado no se puede borrar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The record is read before asking for confirmation. TDetalleFiltros then holds the row
        ' that Delete removes, and a row removed meanwhile is caught by Found.
        If Not TDetalleFiltros.Read(DetalleId) Then
            MessageBox.Show("Se ha producido un error de lectura:" & TDetalleFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not TDetalleFiltros.Found Then
            MessageBox.Show("No se ha podido leer el Filtro en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LoadPerfiles()
            Exit Sub
        End If

        ' The message names the field from the ClCampo cell of the current row.
        If MessageBox.Show(String.Format("¿Está seguro de que desea borrar el Filtro {0}?", GrFiltros.Rows(GrFiltros.Row).Cells.Item(ClCampo.ColumnIndex).Value), "¿Borrar Filtro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        If Not TDetalleFiltros.Delete() Then
            MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & TDetalleFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' DgvFiltros returns GrFiltros, so this removes the same row that was selected for
            ' deletion.
            Me.DgvFiltros.Rows.RemoveAt(Me.DgvFiltros.Row)
            'nos cargamos el filtro correspondiente
            For Each item In Report.Fields
                ' Report.Fields is matched by Id against the deleted detail id.
                If item.Id = DetalleId Then
                    'encontramos el filtro borrado
                    Me.Report.Fields.Remove(item)
                    ' Leaving right after Remove means the loop never advances over the collection
                    ' it has just modified.
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the filters of the newly selected profile, or the original fields when the selection
    ''' is cleared, and enables the profile and filter buttons only when a profile is selected.
    ''' </summary>
    Private Sub CmbPerfiles_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbPerfiles.SelectedValueChanged
        Dim cmbOrigen As Pribeza.WinForms.ComboBox = DirectCast(sender, Pribeza.WinForms.ComboBox)
        Dim FiltroId As String = Nothing

        If cmbOrigen.SelectedItem IsNot Nothing Then
            FiltroId = DirectCast(cmbOrigen.SelectedItem, ExtendedComboItem).Codigo
        End If

        CargaFiltrosDePerfil(FiltroId)
        HabilitaBotonesPerfil(Not FiltroId Is Nothing)
    End Sub

    Private Sub HabilitaBotonesPerfil(habilitado As Boolean)
        Me.MnuEditaConfig.Enabled = habilitado
        Me.MnuDeleteConfig.Enabled = habilitado
        Me.CmdAddFiltro.Enabled = habilitado
        Me.CmdEditFiltro.Enabled = habilitado
        Me.CmdDeleteFiltro.Enabled = habilitado
    End Sub

    ''' <summary>
    ''' Fills Report with either the snapshot in OriginalFields (IdFiltro Nothing) or the stored
    ''' filters of the given profile, then rebuilds the grid. It returns False only when loading the
    ''' profile fails, in which case the grid is left untouched.
    ''' </summary>
    Private Function CargaFiltrosDePerfil(IdFiltro As String) As Boolean
        ' Report.Fields is cleared and refilled item by item, so it keeps its identity while its
        ' content returns to the snapshot taken in FindWindow_Load.
        If IdFiltro Is Nothing Then
            Me.Report.Fields.Clear()
            For Each item In Me.OriginalFields
                Me.Report.Fields.Add(item)
            Next
        Else
            ' LoadFiltersToReport writes the profile's filters into Report; ActualizaDgvFiltros
            ' then reads them back from there.
            If Not (TFiltros.LoadFiltersToReport(IdFiltro, Me.Report)) Then
                MessageBox.Show(String.Format("Se ha producido un error al cargar el Perfil {0}", IdFiltro), "Error de Filtro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If
        ActualizaDgvFiltros()
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the grid rows in a fixed order: WHERE filters first, then HAVING filters, then sort
    ''' rows. The position column written by AddFilter and AddSort therefore follows this order.
    ''' </summary>
    Private Sub ActualizaDgvFiltros()
        Me.DgvFiltros.BeginUpdate()
        Me.DgvFiltros.Rows.Clear()
        ' Each filter row carries its kind in the Tag of cell 1, so WHERE and HAVING rows can be
        ' told apart later.
        For Each item In Me.Report.Fields
            AddFilter(item, FilterKind.WhereClause)
        Next
        For Each item In Me.Report.Having
            AddFilter(item, FilterKind.HavingClause)
        Next
        For Each item In Me.Report.SortBy
            AddSort(item)
        Next
        Me.DgvFiltros.EndUpdate()
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs the search only if every child control validates; required value cells left empty fail
    ''' here.
    ''' </summary>
    Private Sub CmdBuscar_Click(sender As Object, e As EventArgs) Handles CmdBuscar.Click
        ' Before closing with OK, it stores the user's default profile for this search group and
        ' persists any changed grid positions of stored filters.
        If Me.ValidateChildren() Then

            'Grabar el filtro por defecto
            If CmbPerfiles.SelectedItem Is Nothing Then
                ' With no profile selected, the user's default is removed instead of set, so the
                ' next LoadPerfiles selects nothing.
                TFiltros.DeleteDefaultFilter(IdBusqueda, GlobalCompoments.Preferences.CurrentUser.ID, Nothing)
            Else
                Using Transaction As SqlClient.SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction()
                    TFiltros.SetDefaultFilter(IdBusqueda,
                                              DirectCast(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo,
                                              GlobalCompoments.Preferences.CurrentUser.ID,
                                              Transaction)
                    ' SortIndex tracks each row's current grid position starting at 0. Rows are
                    ' rewritten only when that differs from the stored position, e.g. a stored row
                    ' moved from position 3 to 1 gets SetSortIndex(id, 1).
                    Dim SortIndex As Integer = -1
                    For Each Item In GrFiltros.Rows
                        SortIndex += 1
                        ' Rows without a detail id are sort rows and are skipped, but they still
                        ' advance SortIndex.
                        If Not String.IsNullOrEmpty(Item.Cells.Item(ClIdDetalleFiltro.ColumnIndex).Value) _
                        AndAlso Not Item.Cells.Item(ClPosicionInicial.ColumnIndex).Value = SortIndex Then
                            TDetalleFiltros.SetSortIndex(Item.Cells.Item(ClIdDetalleFiltro.ColumnIndex).Value, SortIndex, Transaction)
                            Item.Cells.Item(ClPosicionInicial.ColumnIndex).Value = SortIndex
                        End If
                    Next

                    ' The default filter and all position updates are committed together. If an
                    ' exception occurs before Commit, the Using block disposes the transaction
                    ' without committing.
                    Transaction.Commit()
                End Using

            End If

            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Restores every value cell to the initial value kept in its Tag by AddFilter, then moves the
    ''' focus to the first row and opens it for editing.
    ''' </summary>
    Private Sub CmdClear_Click(sender As Object, e As EventArgs) Handles CmdClear.Click
        Try
            For Each row In GrFiltros.Rows
                ' Cell 2 is the value column; its Tag holds the filter's value at the time the row
                ' was built.
                row.Cells(2).DataValue = row.Cells(2).Tag
            Next
            ' Errors while selecting or editing are swallowed by the empty Catch, so clearing
            ' never shows a message.
            GrFiltros.Select()
            GrFiltros.Row = 0
            GrFiltros.Select()
            GrFiltros.BeginEdit()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cursor in the first value cell. On the first load only, it derives the search group
    ''' key from the owning report window, snapshots the report's fields and loads the profiles.
    ''' </summary>
    Private Sub FindWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Me.GrFiltros.Rows.Count > 0 Then Me.GrFiltros.CurrentCell = Me.GrFiltros.Rows(0).Cells(2)


        ' IdBusqueda is filled on the first load only, so a later Load event does not retake the
        ' snapshot or reload the profiles.
        If String.IsNullOrEmpty(IdBusqueda) Then
            ' Owner must be a CommonDialogs.FrmReportWindow; the key is the text form of its
            ' LocalReport.
            IdBusqueda = DirectCast(Owner, CommonDialogs.FrmReportWindow).LocalReport.ToString

            'Es el primer filtro Que cargamos
            For Each item In Me.Report.Fields
                ' OriginalFields keeps references to the report's initial fields, which
                ' CargaFiltrosDePerfil puts back when no profile is selected.
                OriginalFields.Add(item)
            Next
            Call LoadPerfiles()
        End If
    End Sub

    ''' <summary>
    ''' Clears the error mark once a cell validates, undoing the text set by
    ''' GrFiltros_CellValidationFails.
    ''' </summary>
    Private Sub GrFiltros_CellValidated(sender As Object, e As DGVCellEventArgs) Handles GrFiltros.CellValidated
        GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Only the empty-required-field failure gets a message; other failure reasons leave ErrorText
    ''' unchanged.
    ''' </summary>
    Private Sub GrFiltros_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles GrFiltros.CellValidationFails
        If e.FailReason = ValidationFailsReason.EmptyRequeridField Then
            GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Campo Requerido"
        End If
    End Sub
    ''' <summary>
    ''' F5 runs the search and F4 clears the values through their buttons. KeyCode ignores modifier
    ''' keys, so Shift+F5 also searches. Other keys go to the base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim oKeys As New KeyEventArgs(keyData)
        If oKeys.KeyCode = Keys.F5 Then
            CmdBuscar.PerformClick()
            Return True
        ElseIf oKeys.KeyCode = Keys.F4 Then ' New Action
            CmdClear.PerformClick()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region " Do sort, Filters and Having fields "

    ''' <summary>
    ''' Forwards edits of the value column to the report, limited to rows whose Tag is a
    ''' SearchField. Sort rows carry no Tag and are ignored.
    ''' </summary>
    Private Sub GrFiltros_CellValueChanged(sender As Object, e As DGVCellEventArgs) Handles GrFiltros.CellValueChanged
        If e.ColumnIndex = 2 Then
            If Not GrFiltros.Rows(e.RowIndex).Tag Is Nothing _
            AndAlso GetType(SearchField).IsAssignableFrom(GrFiltros.Rows(e.RowIndex).Tag.GetType()) Then

                Dim args As New ReportDefinition.FilterValueChangedEventArgs(GrFiltros, e.RowIndex, e.ColumnIndex)
                Report.OnFilterValueChanged(args)
            End If
        End If
    End Sub

#End Region

#Region " Perfiles "

    ''' <summary>
    ''' Rebuilds the profile combo for IdBusqueda and selects a profile. LastFiltro wins when it is
    ''' set; otherwise the user's stored default is used. When the selected profile changes,
    ''' CmbPerfiles_SelectedValueChanged loads its filters.
    ''' </summary>
    Private Sub LoadPerfiles()
        CmbPerfiles.BeginUpdate()
        CmbPerfiles.Items.Clear()
        Using TFiltros As New Filtros()
            Using Reader As SqlClient.SqlDataReader = TFiltros.GetFiltros(IdBusqueda, Nothing)
                ' GetFiltros may return Nothing; in that case the combo stays empty.
                Do While Reader IsNot Nothing AndAlso Reader.Read
                    CmbPerfiles.Items.Add(New ExtendedComboItem(Reader("Descripcion"), Reader("ID")))
                Loop
            End Using

            ' An empty LastFiltro means no new, renamed or deleted profile asked for a selection,
            ' so the user's default is looked up.
            If LastFiltro = String.Empty Then
                Me.LastFiltro = TFiltros.GetDefaultFilter(IdBusqueda, GlobalCompoments.Preferences.CurrentUser.ID, Nothing)
            End If
        End Using

        ' An id that is not among the loaded items leaves the combo without a selection.
        If LastFiltro <> String.Empty Then
            Dim Index As Integer = -1
            For Each item As ExtendedComboItem In CmbPerfiles.Items
                Index += 1
                If item.Codigo = LastFiltro Then
                    CmbPerfiles.SelectedIndex = Index
                    Exit For
                End If
            Next
        End If


        ' LastFiltro only lives for one reload, so the next reload asks for the default again.
        LastFiltro = String.Empty

        CmbPerfiles.EndUpdate()

    End Sub

#End Region

#Region " Shared methods "

    ''' <summary>
    ''' Copies the user's sort choices back into each visible SortField, skipping sorts added
    ''' without a row or with no selected item.
    ''' </summary>
    Public Shared Sub UpdateSortFields(Window As IFindWindow)
        For Each Item In Window.SortBy
            If Not Item.Item2 Is Nothing AndAlso Not Item.Item2.Cells(2).Value Is Nothing Then
                ' DefaultIndex is the position of the chosen item in SortField.Items; IndexOf
                ' gives -1 when it is not found.
                Item.Item1.DefaultIndex = Item.Item1.Items.IndexOf(DirectCast(Item.Item2.Cells(2).Value, ExtendedComboItem))
                ' The direction combo's index is cast to SortType, so its items must keep the
                ' order in which AddSort adds them: Ascendente first, Descendente second.
                Item.Item1.DefaultSortType = CType(DirectCast(Item.Item2.Cells(1), DGVComboBoxCell).Items.IndexOf(Item.Item2.Cells(1).Value), SortField.SortType)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes each filter row's value cell into its SearchField's Resultado. The first row without
    ''' a SearchField tag ends the whole loop, not just that row.
    ''' </summary>
    Public Shared Sub UpdateFilterValues(Window As IFindWindow)
        For Each Item In Window.FilterFields
            Dim Filter As SearchField = DirectCast(Item.Tag, SearchField)
            If Filter Is Nothing Then Exit Sub
            Filter.Resultado = Item.Cells(2).Value
        Next

    End Sub

    ''' <summary>
    ''' Adds a filter row and registers it in FilterFields. The row's Tag holds the SearchField,
    ''' cell 1's Tag holds the kind and cell 2's Tag holds the value CmdClear restores.
    ''' </summary>
    Public Shared Sub AddFilter(Window As IFindWindow, Filter As SearchField, Kind As FilterKind)
        Dim Row As DGVRow
        ' Rows.Count is evaluated before Add, so the last column gets the index the new row
        ' receives, e.g. 2 for the third row.
        Row = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add(Filter.Text, Filter.ConditionText, Nothing, Filter.Id, Window.DgvFiltros.Rows.Count))
        Row.Tag = Filter
        Row.Cells(1).Tag = CByte(Kind)
        ' The value cell is replaced by one built by the filter itself, so each field type
        ' supplies its own editor.
        Row.Cells(2) = Filter.CreateDGVCell()
        Row.Cells(2).Value = Filter.Resultado


        ' Combo fields keep their result text as the restore value instead of Resultado. For
        ' integer combos, an empty text becomes -1.
        If TypeOf Filter Is SearchComboBoxField Then
            Row.Cells(2).Tag = DirectCast(Filter, SearchComboBoxField).ResultText
            If DirectCast(Filter, SearchComboBoxField).ResultType = DbContentType.IntegerField AndAlso TypeOf Row.Cells(2).Tag Is String Then
                If Row.Cells(2).Tag = String.Empty Then Row.Cells(2).Tag = -1
            End If
        Else
            Row.Cells(2).Tag = Filter.Resultado
        End If

        Row.Cells(2).IsRequired = Filter.IsRequired
        ' The row is registered before the Hidden check, so hidden filters still take part in
        ' UpdateFilterValues after being removed from the grid.
        Window.FilterFields.Add(Row)
        If Filter.Hidden Then
            Window.DgvFiltros.Rows.Remove(Row)
        End If
    End Sub

    ''' <summary>
    ''' Adds a sort row with a direction combo and a field combo when Sort.Show is set. Every
    ''' SortField is recorded in SortBy either way, with Nothing as the row for hidden ones.
    ''' </summary>
    Public Shared Sub AddSort(Window As IFindWindow, Sort As SortField)
        If Sort.Show Then
            Dim Row As DGVRow
            Dim newCell As DGVComboBoxCell

            ' Sort rows leave the id column empty, which is how delete, edit and position saving
            ' tell them apart from stored filters.
            Row = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add({Sort.Text, "", "", "", CStr(Window.DgvFiltros.Rows.Count)}))

            newCell = New DGVComboBoxCell() With {.UsePersonilizedItems = True}
            newCell.Items.Add(New ExtendedComboItem("Ascendente", "ASC"))
            newCell.Items.Add(New ExtendedComboItem("Descendente", "DESC"))
            ' DefaultSortType is used directly as the item index, so its value selects the ASC or
            ' DESC item.
            newCell.Value = newCell.Items(Sort.DefaultSortType)
            Row.Cells(1) = newCell
            newCell.ReadOnly = False
            newCell.CanDelete = False

            ' The second combo lists the sort's own items, preselecting DefaultItem when one is
            ' set.
            newCell = New DGVComboBoxCell() With {.UsePersonilizedItems = True}
            newCell.Items.AddRange(Sort.Items.ToArray)
            If Sort.DefaultItem IsNot Nothing Then newCell.Value = Sort.DefaultItem
            Row.Cells(2) = newCell

            Window.SortBy.Add(New System.Tuple(Of SortField, DGVRow)(Sort, Row))
        Else
            ' Hidden sorts are kept with no row; UpdateSortFields skips them.
            Window.SortBy.Add(New System.Tuple(Of SortField, DGVRow)(Sort, Nothing))
        End If
    End Sub

#End Region

#Region " IFindWindow "

    ''' <summary>
    ''' Contiene los filtros usados para la ordenación de los informes
    ''' </summary>
    Protected Overridable Property SortBy As New List(Of System.Tuple(Of SortField, DGVRow)) Implements IFindWindow.SortBy

    ''' <summary>
    ''' Tabla de Filtros del informe actual
    ''' </summary>
    Public ReadOnly Property DgvFiltros As Pribeza.WinForms.DGV Implements IFindWindow.DgvFiltros
        Get
            ' DgvFiltros and GrFiltros name the same grid, so the shared methods and the handlers
            ' act on the same rows.
            Return Me.GrFiltros
        End Get
    End Property


    ''' <summary>
    ''' The overridable instance members delegate to the shared implementations, passing this window
    ''' as the IFindWindow.
    ''' </summary>
    Public Overridable Sub AddSort(Sort As SortField) Implements IFindWindow.AddSort
        FindWindow.AddSort(Me, Sort)
    End Sub

    Public Overridable Sub AddFilter(Filter As SearchField, Kind As FilterKind) Implements IFindWindow.AddFilter
        FindWindow.AddFilter(Me, Filter, Kind)
    End Sub

    ''' <summary>
    ''' Contiene los filtros usados para la búsqueda
    ''' </summary>
    Protected Overridable Property FilterFields As New List(Of DGVRow) Implements IFindWindow.FilterFields

    Public Overridable Sub UpdateFilterValues() Implements IFindWindow.UpdateFilterValues
        FindWindow.UpdateFilterValues(Me)
    End Sub

    Public Overridable Sub UpdateSortFields() Implements IFindWindow.UpdateSortFields
        FindWindow.UpdateSortFields(Me)
    End Sub

    ''' <summary>
    ''' Establece el titulo de la ventana
    ''' </summary>
    Public Overridable Property Title As String Implements IFindWindow.Title
        Get
            ' The window title is the form's own Text.
            Return Me.Text
        End Get
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Contiene el informe vinculado a esta ventana
    ''' </summary>
    ''' <remarks>
    ''' Esta propiedad se utiliza para leer (preferiblemente) los valores introducidos por el usuario.
    ''' Para establecer los campos por defecto, se debe ensajerar la propiedad CommonDialogs.FrmReportWindow.Report. Esto hará que se envien automáticamente a la ventana.
    ''' </remarks>
    Public Overridable Property Report As ReportDefinition Implements IFindWindow.Report


    ''' <summary>
    ''' Muestra una ventana modal del tipo IFindWindow
    ''' </summary>
    Public Overloads Overridable Function ShowDialog(Parent As Form) As DialogResult Implements IFindWindow.ShowDialog
        ' Shown modally over the given parent; the handlers set DialogResult to OK after a search
        ' and to Cancel on exit.
        Return MyBase.ShowDialog(Parent)
    End Function

    Public Overloads Overridable Sub Dispose() Implements IFindWindow.Dispose
        MyBase.Dispose()
    End Sub

#End Region

End Class
End Namespace
