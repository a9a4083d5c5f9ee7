' Implements a modal search dialog. A grid of filter rows, one per SearchField, feeds a generated
' SQL query, and its rows (at most 5000) fill the result list; after an OK result the caller reads
' the chosen item. Filter sets are kept as named profiles in the database, and choosing a profile
' in the combo reloads the report definition's fields and rebuilds the grid. With no profile
' chosen, the fields captured on first load come back. OnLoad must run after the grid has been
' filled through AddFilter, because it copies each row's SearchField tag into a new
' ReportDefinition. The shared DoSearch, AddFilter, ClearFilter and AddColumn work only through
' ISearchWindow.
Option Explicit On

Imports System.ComponentModel
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports System.Collections.ObjectModel
Imports Pribeza.Data.Errors
Imports Pribeza.WinForms.CustomControls

Namespace Components
Public Class SearchWindow
    Implements ISearchWindow

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Profile ID that the next LoadPerfiles call should select. LoadPerfiles reads it, falls back
    ''' to the user's stored default when it is empty, and always clears it afterwards.
    ''' </summary>
    Private LastFiltro As String = String.Empty
    ''' <summary>
    ''' Key under which profiles and the per-user default filter are stored. It stays empty until
    ''' OnLoad sets it to the table name, and OnLoad does its first-load profile setup only while it
    ''' is still empty.
    ''' </summary>
    Private IdBusqueda As String = String.Empty
    ''' <summary>
    ''' Fields as they stood in the grid at first load. CargaFiltrosDePerfil copies them back into
    ''' RP.Fields whenever no profile is selected.
    ''' </summary>
    Private OriginalFields As New List(Of SearchField)
    ''' <summary>
    ''' Built in OnLoad. Its Fields list is the working set of filters that the grid shows and that
    ''' profile creation and loading read and rewrite.
    ''' </summary>
    Private RP As ReportDefinition


#Region " Selección de Filtros "

    ''' <summary>
    ''' Creates a profile from the current RP.Fields under IdBusqueda. On success, the value
    ''' CrearNuevoPerfil leaves in NuevoFiltro becomes LastFiltro, so the reloaded combo selects the
    ''' new profile.
    ''' </summary>
    Private Sub MnuNuevaConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuNuevaConfig.Click
        Dim NombreFiltro As String = ""
        Dim ErrorMsg As String = String.Empty
        Dim NuevoFiltro As String = "."

        ' The input box writes the typed name back into NombreFiltro. Cancel changes nothing, and
        ' an empty name is rejected before any database call.
        If InputBox.ShowDialog("Descripción de Perfil", "Introduzca el nuevo nombre del perfil", NombreFiltro, 200) <> System.Windows.Forms.DialogResult.Cancel Then
            If String.IsNullOrEmpty(NombreFiltro) Then
                MessageBox.Show("Debe indicar una descripción de perfil valida.", "Error de Inserción de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If Not TFiltros.CrearNuevoPerfil(IdBusqueda, NombreFiltro, RP.Fields, NuevoFiltro, ErrorMsg) Then
                MessageBox.Show(ErrorMsg, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                Me.LastFiltro = NuevoFiltro
            End If
            LoadPerfiles()
        End If
    End Sub
    Private Sub MnuEditaConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditaConfig.Click
        ' Assumes a valid SelectedIndex. This menu is only enabled while a profile is selected,
        ' because HabilitaBotonesPerfil ties it to the combo selection.
        Dim NombreFiltro As String = CType(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Nombre

        If InputBox.ShowDialog("Descripción de Perfil", "Introduzca el nuevo nombre del perfil", NombreFiltro, 200) <> System.Windows.Forms.DialogResult.Cancel Then
            Using Tabla As New Data.Maestros.Otros.Filtros
                ' The profile record is reread by its code. A read error stops here, and a missing
                ' record means another user deleted it, so the combo is reloaded to drop it.
                If Not Tabla.Read(CType(Me.CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo) Then
                    MessageBox.Show("Se ha producido un error de lectura:" & Tabla.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If Not Tabla.Found Then
                    MessageBox.Show("No se ha podido leer el Perfil en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LoadPerfiles()
                    Exit Sub
                End If

                Tabla.Descripcion = NombreFiltro
                Tabla.IdInforme = Me.IdBusqueda

                If Not Tabla.Update() Then
                    MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & Tabla.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    ' Keeping the edited ID in LastFiltro makes LoadPerfiles reselect the same
                    ' profile after the list is rebuilt.
                    Me.LastFiltro = Tabla.ID
                End If


            End Using

            LoadPerfiles()
        End If

    End Sub
    Private Sub MnuDeleteConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDeleteConfig.Click
        ' Any answer other than No proceeds, and No is the default button, so pressing Enter on
        ' the prompt does not delete.
        If MessageBox.Show("¿Está seguro de que desea borrar el perfil actual?", "¿Borrar Perfil?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then

            Using Tabla As New Data.Maestros.Otros.Filtros
                If Not Tabla.Read(CType(Me.CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo) Then
                    MessageBox.Show("Se ha producido un error de lectura:" & Tabla.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If Not Tabla.Found Then
                    MessageBox.Show("No se ha podido leer el Perfil en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LoadPerfiles()
                    Exit Sub
                End If

                If Not Tabla.Delete() Then
                    MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & Tabla.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    ' With LastFiltro empty, the following LoadPerfiles selects the user's stored
                    ' default profile instead.
                    Me.LastFiltro = String.Empty
                End If
            End Using
            LoadPerfiles()

        End If
    End Sub


    ''' <summary>
    ''' Opens the custom-filter dialog for the selected profile, passing "." as the detail ID
    ''' together with RP's table name, schema and alias. Unless the dialog is cancelled, the
    ''' profile's filters are reloaded from the database.
    ''' </summary>
    Private Sub BtnAddFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de añadir Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim Id As String = CType(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem).Codigo
        Dim IdFiltro As String = "."


        Using dlg As New Windows.Herramientas.Dialogos.DlgFiltrosPersonalizados(Id, IdFiltro, GrFiltros, RP.TableName, RP.Schema, RP.Alias)
            If dlg.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

            CargaFiltrosDePerfil(Id)
        End Using

    End Sub
    Private Sub BtnEditFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEditFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de Editar Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A Row of -1 means the grid has no current row.
        If GrFiltros.Row = -1 Then
            MessageBox.Show("Hay que seleccionar un Filtro antes de Editar.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim IdPerfil As String = CType(CmbPerfiles.SelectedItem, ExtendedComboItem).Codigo
        ' The hidden detail-ID column links a grid row to its stored filter. A row with no ID has
        ' no record to edit, so it is refused.
        Dim IdDetalleFiltro As String = CType(GrFiltros.Rows(GrFiltros.Row).Cells(ClIdDetalleFiltro.ColumnIndex).Value, String)

        If String.IsNullOrEmpty(IdDetalleFiltro) Then
            MessageBox.Show("El filtro seleccionado no se puede editar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End If

        Using dlg As New Windows.Herramientas.Dialogos.DlgFiltrosPersonalizados(IdPerfil, IdDetalleFiltro, GrFiltros, RP.TableName, RP.Schema, RP.Alias)

            ' An exception from the dialog is shown and the profile is still reloaded. OK reloads
            ' as well, while any other result leaves the grid as it was.
            Try
                If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error al editar el filtro:" & ex.Message, "Error de Filtro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CargaFiltrosDePerfil(IdPerfil)
                Exit Sub
            End Try

            CargaFiltrosDePerfil(IdPerfil)

        End Using

    End Sub

    Private Sub CmdDeleteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDeleteFiltro.Click
        If CmbPerfiles.SelectedItem Is Nothing Then
            MessageBox.Show("Hay que seleccionar un Perfil antes de Borrar Filtro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If GrFiltros.Row = -1 Then
            MessageBox.Show("Hay que seleccionar un Filtro antes de Borrar.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' At least one filter row must remain. For example, with a single row the delete is
        ' refused before anything is read.
        If GrFiltros.Rows.Count <= 1 Then
            MessageBox.Show("No se pueden borrar todos los filtros, debe contener al menos uno.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim IdDetalleFiltro As String = CType(GrFiltros.Rows(GrFiltros.Row).Cells(ClIdDetalleFiltro.ColumnIndex).Value, String)

        If String.IsNullOrEmpty(IdDetalleFiltro) Then
            MessageBox.Show("El filtro seleccionado no se puede borrar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' TDetalleFiltros is a form-level table object. Read positions it on this detail record so
        ' that the Delete below removes exactly that record.
        If Not TDetalleFiltros.Read(IdDetalleFiltro) Then
            MessageBox.Show("Se ha producido un error de lectura:" & TDetalleFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not TDetalleFiltros.Found Then
            MessageBox.Show("No se ha podido leer el Filtro en la base de datos. Posiblemente haya sido borrado por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LoadPerfiles()
            Exit Sub
        End If


        If MessageBox.Show(String.Format("¿Está seguro de que desea borrar el Filtro {0}?", GrFiltros.Rows(GrFiltros.Row).Cells(0).Value), "¿Borrar Filtro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then

            If Not TDetalleFiltros.Delete() Then
                MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & TDetalleFiltros.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The row is removed from the grid directly instead of reloading the profile.
            Me.DgvFiltros.Rows.RemoveAt(DgvFiltros.Row)


            ' The matching SearchField stays in RP.Fields but is flagged with Skip. Only the first
            ' field with that Id is flagged.
            For Each Filter As SearchField In RP.Fields
                If Filter.Id = IdDetalleFiltro Then
                    Filter.Skip = True
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the profile combo inside BeginUpdate/EndUpdate. Setting SelectedIndex on a match
    ''' raises SelectedValueChanged, which loads that profile's filters into the grid. When nothing
    ''' matches, no profile is selected.
    ''' </summary>
    Private Sub LoadPerfiles()
        Me.CmbPerfiles.BeginUpdate()
        Me.CmbPerfiles.Items.Clear()

        Using Data As New Data.Maestros.Otros.Filtros
            Using Reader As SqlClient.SqlDataReader = Data.GetFiltros(IdBusqueda)
                ' If the reader is Nothing, the loop adds no items, so the combo stays empty.
                While Not Reader Is Nothing AndAlso Reader.Read
                    Me.CmbPerfiles.Items.Add(New ExtendedComboItem(CType(Reader("Descripcion"), String), CType(Reader("ID"), String)))
                End While
            End Using
            ' Only when no explicit target was requested does the user's stored default profile
            ' for this search become the one to select.
            If Me.LastFiltro = String.Empty Then Me.LastFiltro = Data.GetDefaultFilter(IdBusqueda, FENLEREN.Data.GlobalCompoments.Preferences.CurrentUser.ID)
        End Using

        If Me.LastFiltro <> String.Empty Then
            Dim Index As Integer = -1
            For Each Item As ExtendedComboItem In Me.CmbPerfiles.Items
                Index += 1
                If Item.Codigo = Me.LastFiltro Then
                    Me.CmbPerfiles.SelectedIndex = Index
                    Exit For
                End If
            Next
        End If

        ' Clearing LastFiltro means it only affects this one reload.
        Me.LastFiltro = String.Empty

        Me.CmbPerfiles.EndUpdate()

    End Sub

    ''' <summary>
    ''' Deselecting loads the original fields and disables the profile buttons. Selecting loads that
    ''' profile and enables them.
    ''' </summary>
    Private Sub CmbPerfiles_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPerfiles.SelectedValueChanged
        Dim Combo As Pribeza.WinForms.ComboBox = CType(sender, Pribeza.WinForms.ComboBox)
        Dim IdPerfil As String = Nothing

        If Not Combo.SelectedItem Is Nothing Then
            IdPerfil = CType(Combo.SelectedItem, ExtendedComboItem).Codigo
        End If

        CargaFiltrosDePerfil(IdPerfil)
        HabilitaBotonesPerfil(Not IdPerfil Is Nothing)
    End Sub

    Private Sub HabilitaBotonesPerfil(ByVal habilitado As Boolean)
        MnuEditaConfig.Enabled = habilitado
        MnuDeleteConfig.Enabled = habilitado
        CmdAddFiltro.Enabled = habilitado
        CmdEditFiltro.Enabled = habilitado
        CmdDeleteFiltro.Enabled = habilitado
    End Sub

    ''' <summary>
    ''' The parameter holds a profile ID, and Nothing restores OriginalFields. If
    ''' LoadFiltersToReport fails, an error is shown and the grid is not rebuilt.
    ''' </summary>
    Private Sub CargaFiltrosDePerfil(ByVal IdFiltro As String)
        If IdFiltro Is Nothing Then
            RP.Fields.Clear()
            For Each Filtro As SearchField In OriginalFields
                RP.Fields.Add(Filtro)
            Next
        Else
            If Not TFiltros.LoadFiltersToReport(IdFiltro, RP) Then
                MessageBox.Show(String.Format("Se ha producido un error al cargar el Perfil {0}", IdFiltro), "Error de Filtro", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        ActualizaDgvFiltros()
    End Sub

    ''' <summary>
    ''' Empties both the grid and FilterFields, then re-adds every field in RP.Fields through
    ''' AddFilter, so hidden fields get back into FilterFields as well.
    ''' </summary>
    Private Sub ActualizaDgvFiltros()

        DgvFiltros.BeginUpdate()
        DgvFiltros.Rows.Clear()

        ClearFilter(Me)

        For Each SearchField As SearchField In RP.Fields
            AddFilter(Me, SearchField)
        Next

        DgvFiltros.EndUpdate()

    End Sub

    Private Sub GrFiltros_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles GrFiltros.CellValidated
        GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Only a null required value is marked. Other failure reasons leave the cell's error text
    ''' unchanged.
    ''' </summary>
    Private Sub GrFiltros_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles GrFiltros.CellValidationFails
        If e.FailReason = ValidationFailsReason.RequiredFieldNull Then
            GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Campo Requerido"
        End If
    End Sub

    Private Sub TsSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsSalir.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the search only when every child control validates. It then saves what the user left:
    ''' with no profile selected, the stored default for this search is removed; otherwise the
    ''' profile becomes the default and the current row order is saved, all in one transaction.
    ''' </summary>
    Private Sub TsBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsBuscar.Click

        If Not Me.ValidateChildren Then Exit Sub


        DoSearch(Me)

        If Me.CmbPerfiles.SelectedItem Is Nothing Then
            TFiltros.DeleteDefaultFilter(IdBusqueda, FENLEREN.Data.GlobalCompoments.Preferences.CurrentUser.ID)
        Else
            Using t As SqlClient.SqlTransaction = CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction, SqlClient.SqlTransaction)
                With CType(CmbPerfiles.Items(CmbPerfiles.SelectedIndex), ExtendedComboItem)
                    TFiltros.SetDefaultFilter(IdBusqueda, .Codigo, FENLEREN.Data.GlobalCompoments.Preferences.CurrentUser.ID, t)

                    ' Index follows grid order. For example, if the row whose stored position is 3
                    ' now sits at index 1, SetSortIndex stores "1" and the cell is updated, so an
                    ' unchanged order produces no writes. Rows without a detail ID are skipped.
                    Dim Index As Integer = -1
                    For Each Row As DGVRow In Me.GrFiltros.Rows
                        Index += 1
                        If Not String.IsNullOrEmpty(CType(Row.Cells(ClIdDetalleFiltro.ColumnIndex).Value, String)) AndAlso _
                            Row.Cells(ClPosicionInicial.ColumnIndex).Value <> Index Then
                            TDetalleFiltros.SetSortIndex(CType(Row.Cells(ClIdDetalleFiltro.ColumnIndex).Value, String), CType(Index, String), t)
                            Row.Cells(ClPosicionInicial.ColumnIndex).Value = Index
                        End If
                    Next
                End With
                ' Commit is reached only if none of the calls above threw. Otherwise the
                ' transaction is disposed without committing.
                t.Commit()
            End Using
        End If

        Me.LblEstado.Text = Me.Lista.Items.Count.ToString & " Resultados en la lista."
        ' DoSearch stops at 5000 rows, so a count of 5000 means more rows may have matched.
        If Me.Lista.Items.Count >= 5000 Then
            Me.LblEstado.Text &= " Se ha superado el límite de carga. Refine su búsqueda."
        End If

    End Sub

    ''' <summary>
    ''' Puts every value cell back to the Tag that AddFilter stored as its reset value, then starts
    ''' editing the first row. Errors raised during the reset are caught and not reported.
    ''' </summary>
    Private Sub TsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsClear.Click
        Try
            For Each Row As DGVRow In Me.GrFiltros.Rows
                Row.Cells(2).DataValue = Row.Cells(2).Tag
            Next
            Me.GrFiltros.Row = 0
            Me.GrFiltros.Select()
            Me.GrFiltros.BeginEdit()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista.DoubleClick
        If Me.Lista.SelectedIndices.Count > 0 Then Me.TsOk.PerformClick()
    End Sub

    ''' <summary>
    ''' Enter confirms when something is selected. Escape is consumed so it does not close the form,
    ''' and focus goes back to editing the first filter row.
    ''' </summary>
    Private Sub Lista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lista.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            If Me.Lista.SelectedItems.Count > 0 Then Me.TsOk.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.GrFiltros.Row = 0
            Me.GrFiltros.Select()
            Me.GrFiltros.BeginEdit()
        End If
    End Sub

    ''' <summary>
    ''' OK only closes the dialog when a result is selected.
    ''' </summary>
    Private Sub TsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsOk.Click
        If Me.Lista.SelectedItems.Count = 0 Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Points the current cell at the value column of the first row, builds RP from the Table's
    ''' connection, name and schema, and collects the SearchField tag of each grid row. Profiles are
    ''' loaded only on the first run, and the base OnLoad comes last, so Load handlers already see
    ''' RP.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If GrFiltros.Rows.Count > 0 Then GrFiltros.CurrentCell = GrFiltros.Rows(0).Cells(2)

        RP = New ReportDefinition(Table.ICONN, Table.TableName, Table.Schema)

        For Each Row As DGVRow In DgvFiltros.Rows
            RP.Fields.Add(CType(Row.Tag, SearchField))
        Next

        If String.IsNullOrEmpty(IdBusqueda) Then
            IdBusqueda = Table.TableName

            For Each Filter As SearchField In RP.Fields
                OriginalFields.Add(Filter)
            Next
            LoadPerfiles()


        End If


        MyBase.OnLoad(e)

    End Sub

    ''' <summary>
    ''' Checked before controls receive the key. KeyCode strips the modifiers from keyData, so
    ''' Shift+F5 also searches and Ctrl+F4 also clears.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New KeyEventArgs(keyData)
        If e.KeyCode = Keys.F5 Then
            Me.TsBuscar.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F4 Then
            Me.TsClear.PerformClick()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Enter on the last filter row runs the search, and Escape on the first row exits. Both only
    ''' apply with no modifier held, and other rows keep the grid's default key handling.
    ''' </summary>
    Private Sub GrFiltros_CellKeyDown(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellKeyEventArgs) Handles GrFiltros.CellKeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If e.RowIndex = Me.GrFiltros.Rows.Count - 1 AndAlso Not e.Shift AndAlso Not e.Control AndAlso Not e.Alt Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Me.TsBuscar.PerformClick()
                End If
            Case Keys.Escape
                If e.RowIndex = 0 AndAlso Not e.Shift AndAlso Not e.Control AndAlso Not e.Alt Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Me.TsSalir.PerformClick()
                End If

            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Any preselected result is focused and scrolled into view. Focus goes to the list when it has
    ''' items, otherwise to editing the first filter row.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.Lista.SelectedItems.Count > 0 Then
                Me.Lista.SelectedItems(0).Focused = True
                Me.Lista.EnsureVisible(Me.Lista.SelectedIndices(0))
            End If


            If Me.Lista.Items.Count > 0 Then
                Me.Lista.Focus()
            Else
                Me.GrFiltros.Select()
                Me.GrFiltros.Row = 0
                Me.GrFiltros.BeginEdit()
            End If
        End If

        MyBase.OnShown(e)
    End Sub

    ''' <summary>
    ''' Regenerates SQL and parameters from the window's current filters and runs the query. Rows
    ''' are formatted into ListViewItems before the list is touched, so a failing query leaves the
    ''' previous results in place.
    ''' </summary>
    Public Shared Sub DoSearch(ByVal Window As ISearchWindow)
        Dim Result As New List(Of ListViewItem)

        Dim e As New SearchReadyEventArgs(Window)
        e.RegenerateSQL()

        Try
            Using Reader As System.Data.Common.DbDataReader = Window.Table.ICONN.ExecuteRead(e.SQL, e.Parameters.ToArray)
                ' A Nothing reader is turned into the connection's last error, which is thrown so
                ' the Catch below handles it.
                If Reader Is Nothing Then Throw Window.Table.ICONN.LastErrorMsg

                ' Gives each list column the type of its field, so the list can sort on that type.
                For Index As Integer = 0 To Reader.FieldCount - 1
                    Window.ResultListView.SortDataType(Index) = Reader.GetFieldType(Index)
                Next

                ' Read is called before the count check, so collection stops once 5000 items are
                ' held.
                While Reader.Read AndAlso Result.Count < 5000
                    Dim Item As New ListViewItem(Reader.Item(0).ToString)

                    ' Column 0 is the item text, and each later column becomes a subitem formatted
                    ' by the Formats entry at the same index. Checks run in order: null, custom
                    ' format, DateTime, Decimal, other numeric, then plain text. For example, a
                    ' Decimal 1234.5 with Decimals 2 and grouping on gives 1,234.50 under a
                    ' culture that uses a comma for grouping.
                    For Index As Integer = 1 To Reader.FieldCount - 1
                        If Reader.IsDBNull(Index) Then
                            Item.SubItems.Add(String.Empty)
                        ElseIf Window.Formats.Item(Index).CustomFormat <> String.Empty Then
                            Item.SubItems.Add(Format(Reader.Item(Index), Window.Formats.Item(Index).CustomFormat))
                        ElseIf Reader.GetFieldType(Index).Equals(GetType(System.DateTime)) Then
                            Item.SubItems.Add(FormatDateTime(CType(Reader.Item(Index), Date), Window.Formats.Item(Index).DateFormat))
                        ElseIf Reader.GetFieldType(Index).Equals(GetType(System.Decimal)) Then
                            Item.SubItems.Add(FormatNumber(Reader.Item(Index), CType(Window.Formats.Item(Index).Decimals, Integer), TriState.True, TriState.False, CType(CType(Window.Formats.Item(Index).GroupDigist, Integer), TriState)))
                        ElseIf DbFieldNumeric.IsNumericType(Reader.GetFieldType(Index)) Then
                            ' Other numeric types are shown with zero decimals but the same
                            ' grouping setting.
                            Item.SubItems.Add(FormatNumber(Reader.Item(Index), 0, TriState.True, TriState.False, CType(CType(Window.Formats.Item(Index).GroupDigist, Integer), TriState)))
                        Else
                            Item.SubItems.Add(Reader.Item(Index).ToString)
                        End If
                    Next

                    Result.Add(Item)
                End While
            End Using
        Catch ex As Exception
            ' The window is cancelled only when the error arguments ask for it. Either way the
            ' method returns without changing the list.
            Dim Args As New SearchErrorEventArgs(ex)

            If Args.CloseWindow Then Window.CancelDialog()

            Exit Sub
        End Try
        Window.ResultListView.BeginUpdate()
        Window.ResultListView.Items.Clear()
        Window.ResultListView.Items.AddRange(Result.ToArray)
        Window.ResultListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Window.ResultListView.EndUpdate()

        ' The first result is selected and focused, so Enter or OK can pick it at once.
        If Window.ResultListView.Items.Count > 0 Then
            Window.ResultListView.SelectedIndices.Add(0)
            Window.ResultListView.Focus()
        End If


    End Sub

    Public Shared Sub ClearFilter(ByVal window As ISearchWindow)
        window.FilterFields.Clear()
    End Sub

    ''' <summary>
    ''' Adds a grid row with text, condition, an empty value, the field Id and an initial position.
    ''' The value cell is then replaced by the field's own cell type.
    ''' </summary>
    Public Shared Sub AddFilter(ByVal Window As ISearchWindow, ByVal Filter As SearchField)
        Dim Row As DGVRow

        ' The Count argument is evaluated before Add runs, so it equals the new row's index. For
        ' example, with 3 existing rows it is 3, which TsBuscar later compares against.
        Row = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add(Filter.Text, Filter.ConditionText, Nothing, Filter.Id, Window.DgvFiltros.Rows.Count))
        Row.Tag = Filter

        Row.Cells(2) = Filter.CreateDGVCell
        Row.Cells(2).Value = Filter.Resultado

        'Si el campo es un contenido de Combo
        If TypeOf Filter Is SearchComboBoxField Then
            Row.Cells(2).Tag = CType(Filter, SearchComboBoxField).ResultText
            If CType(Filter, SearchComboBoxField).ResultType = DbContentType.CustomContent AndAlso TypeOf Row.Cells(2).Tag Is String AndAlso Row.Cells(2).Tag = String.Empty Then Row.Cells(2).Tag = -1
        Else
            Row.Cells(2).Tag = Filter.Resultado
        End If

        Row.Cells(2).IsRequired = Filter.IsRequired

        ' The row is recorded in FilterFields before a hidden field is removed from the grid, so
        ' hidden fields stay in FilterFields.
        Window.FilterFields.Add(Row)

        If Filter.Hidden Then
            Window.DgvFiltros.Rows.Remove(Row)
        End If

    End Sub

    ''' <summary>
    ''' The alias uses the column count before the add. For example, a first field Nombre becomes
    ''' "Nombre AS Column0". Columns, Formats and the list headers grow together, so one index
    ''' identifies the same column in all three, which DoSearch relies on.
    ''' </summary>
    Public Shared Sub AddColumn(ByVal Window As ISearchWindow, ByVal e As SearchResult)
        Dim Column As ColumnHeader
        Window.Columns.Add(e.FieldName & " AS Column" & Window.Columns.Count.ToString)
        Window.Formats.Add(e.Format)

        Column = New ColumnHeader With {.Text = e.Title, .TextAlign = e.Align}
        Window.ResultListView.Columns.Add(Column)
    End Sub
#End Region


#Region " Date Binding "
    ''' <summary>
    ''' Select-list entries that AddColumn appends, each aliased by its position.
    ''' </summary>
    Public Overridable ReadOnly Property Columns As List(Of String) Implements ISearchWindow.Columns
        Get
            Return _Columns
        End Get
    End Property
    Private _Columns As New List(Of String)

    Public Overridable ReadOnly Property Formats As List(Of SearchResult.ResultFormat) Implements ISearchWindow.Formats
        Get
            Return _Formats
        End Get
    End Property
    Private _Formats As New List(Of SearchResult.ResultFormat)

    Public Overridable Sub AddColumn(ByVal e As SearchResult) Implements ISearchWindow.AddColumn
        AddColumn(Me, e)
    End Sub

    Public Overridable Property Joins() As Collection(Of SearchRelation) Implements ISearchWindow.Joins

    Public Property Title() As String Implements ISearchWindow.Title
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property

    Public Overridable Property Variables() As List(Of String) Implements ISearchWindow.Variables

    Private Sub AddFilter(ByVal Filter As SearchField) Implements ISearchWindow.AddFilter
        AddFilter(Me, Filter)
    End Sub

    ''' <summary>
    ''' Every filter row added through AddFilter, including hidden ones no longer in the grid.
    ''' </summary>
    Protected Overridable Property FilterFields() As List(Of DGVRow) = New List(Of DGVRow) Implements ISearchWindow.FilterFields

    Public ReadOnly Property DgvFiltros() As DGV Implements ISearchWindow.DgvFiltros
        Get
            Return GrFiltros
        End Get
    End Property

    Private ReadOnly Property ResultListView() As Pribeza.WinForms.ListView Implements ISearchWindow.ResultListView
        Get
            Return Lista
        End Get

    End Property
    Public Overridable Property Table() As Pribeza.Data.DataTable Implements ISearchWindow.Table

    ''' <summary>
    ''' Shadows the form's ShowDialog so that the interface call opens the dialog without an owner
    ''' argument.
    ''' </summary>
    Public Overridable Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements ISearchWindow.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Public Overridable Overloads Sub Dispose() Implements ISearchWindow.Dispose
        MyBase.Dispose()
    End Sub

#End Region


    ''' <summary>
    ''' The first selected result, or Nothing when the list has no selection.
    ''' </summary>
    Public Overridable ReadOnly Property SelectedItem() As ListViewItem Implements ISearchWindow.SelectedItem
        Get
            If Me.Lista.SelectedIndices.Count = 0 Then Return Nothing
            Return Me.Lista.SelectedItems(0)
        End Get
    End Property

    Public ReadOnly Property SelectedItems() As System.Collections.Generic.IList(Of System.Windows.Forms.ListViewItem) Implements ISearchWindow.SelectedItems
        Get
            ' Returns a new list built from the current selection.
            Return Me.Lista.SelectedItems.Cast(Of System.Windows.Forms.ListViewItem)().ToList()
        End Get
    End Property

    Private Property ISearchWindow_Visible() As Boolean Implements ISearchWindow.Visible
        Get
            Return Me.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Goes through the exit button, which sets the Cancel result and closes the form.
    ''' </summary>
    Public Sub CancelDialog() Implements ISearchWindow.CancelDialog
        Me.TsSalir.PerformClick()
    End Sub

    Private Sub GrFiltros_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GrFiltros.MouseClick

    End Sub

End Class
End Namespace
