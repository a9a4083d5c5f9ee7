' A modal search dialog where the user fills filter values in a grid, runs a query and picks rows
' from a result list view. The shared DoSearch, AddFilter and AddColumn methods work only through
' ISearchWindow, so any implementing window can reuse them, and the instance AddColumn and
' AddFilter simply forward to them. AddColumn must be called once per result field before
' searching, because DoSearch indexes Formats and the list view columns by reader field position.
' DoSearch gets its SQL from the table's OnSearchReady, loads at most 5000 rows, and replaces the
' list only when the whole read succeeds.
#Region "Imported namespaces"
Imports System.Data.Common
Imports System.Windows.Forms
#End Region

Namespace Data
Public Class SearchWindow
    Implements ISearchWindow

#Region "Fields and properties"
    ''' <summary>
    ''' Columns and Formats are parallel lists filled together by AddColumn, so entry n in each
    ''' describes reader field n; for example, the first call adds "Id AS Column0" when its field
    ''' name is Id.
    ''' </summary>
    Public Overridable ReadOnly Property Columns As New List(Of String) Implements ISearchWindow.Columns
    Public Overridable ReadOnly Property Formats As New List(Of SearchResult.ResultFormat) Implements ISearchWindow.Formats
    Public Overridable Property Joins As Collections.ObjectModel.Collection(Of SearchRelation) Implements ISearchWindow.Joins
    Public Overridable Property Variables As List(Of String) Implements ISearchWindow.Variables
    ''' <summary>
    ''' Holds every row created by AddFilter, including hidden filters that were removed from the
    ''' grid, so their values are still available.
    ''' </summary>
    Protected Overridable Property FilterFields As New List(Of WinForms.DGVRow) Implements ISearchWindow.FilterFields

    Public Property Title As String Implements ISearchWindow.Title
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public ReadOnly Property DgvFiltros As WinForms.DGV Implements ISearchWindow.DgvFiltros
        Get
            Return Me.GrFiltros
        End Get
    End Property

    Private ReadOnly Property ResultListView As WinForms.ListView Implements ISearchWindow.ResultListView
        Get
            Return Me.Lista
        End Get
    End Property
    Public Overridable Property Table As DataTable Implements ISearchWindow.Table
    Public Overridable Overloads Function ShowDialog() As DialogResult Implements ISearchWindow.ShowDialog
        Return MyBase.ShowDialog()
    End Function
    Public Overridable Overloads Sub Dispose() Implements ISearchWindow.Dispose
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the first selected item, or Nothing when nothing is selected, so callers must check
    ''' for Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property SelectedItem As ListViewItem Implements ISearchWindow.SelectedItem
        Get
            If Me.Lista.SelectedIndices.Count = 0 Then
                Return Nothing
            Else
                Return Me.Lista.SelectedItems(0)
            End If
        End Get
    End Property

    Public ReadOnly Property SelectedItems As IList(Of ListViewItem) Implements ISearchWindow.SelectedItems
        Get
            Return Me.Lista.SelectedItems
        End Get
    End Property

    Private Property Visible As Boolean Implements ISearchWindow.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Sub CancelDialog() Implements ISearchWindow.CancelDialog
        Me.CmdSalir.PerformClick()
    End Sub

    Private Sub GrFiltros_CellValidated(sender As Object, e As WinForms.DGVCellEventArgs) Handles GrFiltros.CellValidated
        ' Clears any earlier "required" message once the cell passes validation.
        Me.GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub GrFiltros_CellValidationFails(sender As Object, e As WinForms.CellValidationFailsEventArgs) Handles GrFiltros.CellValidationFails
        ' Only the required-field failure shows a message; other failure reasons leave the cell's
        ' error text unchanged.
        If e.FailReason = WinForms.ValidationFailsReason.IsRequired Then
            Me.GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Campo Requerido"
        End If
    End Sub
#End Region

#Region "Form Events"
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdBuscar_Click(sender As Object, e As EventArgs) Handles CmdBuscar.Click
        ' When any child control fails validation, no query runs and the previous results stay in
        ' the list.
        If Me.ValidateChildren Then
            DoSearch(Me)
            Me.LblEstado.Text = Lista.Items.Count.ToString & " Resultados en la lista."
            ' 5000 matches the row cap in DoSearch, so reaching it means more matching rows may
            ' exist than were loaded.
            If Lista.Items.Count >= 5000 Then Me.LblEstado.Text += " Se ha superado el límite de carga. Refine su búsqueda."
        End If
    End Sub

    Private Sub CmdClear_Click(sender As Object, e As EventArgs) Handles CmdClear.Click
        ' Column 2 holds the filter value, and its Tag keeps the starting value that AddFilter
        ' stored, so Clear restores defaults rather than blanking the fields.
        For Each F As WinForms.DGVRow In GrFiltros.Rows
            F.Cells(2).DataValue = F.Cells(2).Tag
        Next
        GrFiltros.Row = 0
        GrFiltros.Select()
        GrFiltros.BeginEdit()
    End Sub

    Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
        ' Goes through CmdOk so that double-click, Enter and the button all close the dialog the
        ' same way.
        If Lista.SelectedIndices.Count > 0 Then Me.CmdOk.PerformClick()
    End Sub

    Private Sub Lista_KeyDown(sender As Object, e As KeyEventArgs) Handles Lista.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            If Lista.SelectedItems.Count > 0 Then Me.CmdOk.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Escape in the list sends the user back to editing the first filter.
            GrFiltros.Row = 0
            GrFiltros.Select()
            GrFiltros.BeginEdit()
        End If
    End Sub

    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles CmdOk.Click
        ' Without a selection the click is ignored and the dialog stays open.
        If Lista.SelectedItems.Count = 0 Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Places the current cell on the first filter's value column before the base class raises
        ' Load.
        If Me.GrFiltros.Rows.Count > 0 Then Me.GrFiltros.CurrentCell = GrFiltros.Rows(0).Cells(2)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' ProcessCmdKey runs before the focused control sees the key, so F5 and F4 work from
        ' anywhere in the form. KeyCode drops the modifiers, so Shift+F5 also searches, and
        ' returning True consumes the key.
        Dim keyE As New KeyEventArgs(keyData)
        If keyE.KeyCode = Keys.F5 Then
            Me.CmdBuscar.PerformClick()
            Return True
        ElseIf keyE.KeyCode = Keys.F4 Then
            Me.CmdClear.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub GrFiltros_CellKeyDown(sender As Object, e As WinForms.DGVCellKeyEventArgs) Handles GrFiltros.CellKeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on the last filter row with no modifiers runs the search. On other rows
                ' the grid's own Enter handling moves to the next row.
                If e.RowIndex = GrFiltros.Rows.Count - 1 AndAlso Not e.Shift AndAlso Not e.Control AndAlso Not e.Alt Then
                    e.Handled = True
                    e.SuppressKeyPress = True

                    Me.CmdBuscar.PerformClick()
                End If
            Case Keys.Escape
                ' Escape on the first row with no modifiers cancels the dialog.
                If e.RowIndex = 0 AndAlso Not e.Shift AndAlso Not e.Control AndAlso Not e.Alt Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Me.CmdSalir.PerformClick()
                End If
        End Select
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        ' When results were loaded before showing, the first selected row is scrolled into view
        ' and the list gets focus. Otherwise editing starts on the first filter.
        If Not Me.DesignMode Then
            If Lista.SelectedItems.Count > 0 Then
                Lista.SelectedItems(0).Focused = True
                Lista.EnsureVisible(Lista.SelectedIndices(0))
            End If

            If Lista.Items.Count > 0 Then
                Lista.Focus()
            Else
                GrFiltros.Select()
                GrFiltros.Row = 0
                GrFiltros.BeginEdit()
            End If
        End If
        MyBase.OnShown(e)
    End Sub

#End Region

#Region "Search Window"
    Public Shared Sub DoSearch(Window As ISearchWindow)

        Dim Lista As New List(Of ListViewItem)
        Dim PrepareSearch As New SearchReadyEventArgs(Window)

        ' OnSearchReady is expected to fill PrepareSearch with the SQL and parameters that
        ' ExecuteRead uses next.
        Window.Table.OnSearchReady(PrepareSearch)

        Try
            Using VReader As DbDataReader = Window.Table.ICONN.ExecuteRead(PrepareSearch.SQL, PrepareSearch.Parameters.ToArray)
                ' A Nothing reader is turned into the connection's last error and thrown, so it
                ' takes the same catch path as other failures.
                If VReader Is Nothing Then Throw Window.Table.ICONN.LastErrorMsg
                For I = 0 To VReader.FieldCount - 1
                    ' Stores each field's CLR type in the matching column's Tag. This relies on
                    ' AddColumn having created at least as many columns as the query returns.
                    Window.ResultListView.Columns(I).Tag = VReader.GetFieldType(I)
                Next
                ' Read is called first, then the count is checked, so the loop stops after 5000
                ' items.
                Do While VReader.Read AndAlso Lista.Count < 5000
                    ' Field 0 becomes the item text through ToString alone; Formats(0) is never
                    ' consulted.
                    Dim VLItem As New ListViewItem(VReader(0).ToString)
                    For I = 1 To VReader.FieldCount - 1
                        ' Precedence is null, then a custom format, then DateTime, Decimal, other
                        ' numeric types, and finally ToString. For example, Decimal 1234.5 with
                        ' Decimals 2 and grouping on gives "1,234.50" under an en-US culture, with
                        ' a leading zero and a minus sign rather than parentheses for negatives.
                        If VReader.IsDBNull(I) Then
                            VLItem.SubItems.Add(String.Empty)
                        ElseIf Window.Formats(I).CustomFormat <> String.Empty Then
                            VLItem.SubItems.Add(Format(VReader(I), Window.Formats(I).CustomFormat))
                        ElseIf VReader.GetFieldType(I).Equals(GetType(DateTime)) Then
                            VLItem.SubItems.Add(FormatDateTime(VReader(I), Window.Formats(I).DateFormat))
                        ElseIf VReader.GetFieldType(I).Equals(GetType(Decimal)) Then
                            VLItem.SubItems.Add(FormatNumber(VReader(I), Window.Formats(I).Decimals, TriState.True, TriState.False, Window.Formats(I).GroupDigist))
                        ElseIf DbFieldNumeric.IsNumericType(VReader.GetFieldType(I)) Then
                            VLItem.SubItems.Add(FormatNumber(VReader(I), 0, TriState.True, TriState.False, Window.Formats(I).GroupDigist))
                        Else
                            VLItem.SubItems.Add(VReader(I).ToString)
                        End If
                    Next
                    Lista.Add(VLItem)
                Loop
            End Using
        Catch ex As Exception
            ' On any failure the list is left untouched, and the table's error handler decides
            ' through CloseWindow whether the dialog is cancelled.
            Dim SearchErrorData As New SearchErrorEventArgs(ex)
            Window.Table.OnSearchError(SearchErrorData)
            If SearchErrorData.CloseWindow Then Window.CancelDialog()
            Exit Sub
        End Try
        ' The update is batched so the list is cleared and refilled in one repaint, and HeaderSize
        ' fits each column to both its header and its contents.
        Window.ResultListView.BeginUpdate()
        Window.ResultListView.Items.Clear()
        Window.ResultListView.Items.AddRange(Lista.ToArray)
        Window.ResultListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Window.ResultListView.EndUpdate()
        If Window.ResultListView.Items.Count > 0 Then
            ' Selecting the first row lets Enter accept it straight away.
            Window.ResultListView.SelectedIndices.Add(0)
            Window.ResultListView.Focus()
        End If
    End Sub

    Public Shared Sub AddFilter(Window As ISearchWindow, Filter As SearchField)
        ' Rows.Add returns the new row's index. The third cell is a placeholder that is replaced
        ' by the filter's own editor cell.
        Dim Row As WinForms.DGVRow = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add(Filter.Text, Filter.ConditionText, Nothing))
        Row.Tag = Filter
        Row.Cells(2) = Filter.CreateDGVCell
        Row.Cells(2).Value = Filter.Resultado

        If TypeOf Filter Is SearchComboBoxField Then
            ' The Tag records the value that Clear restores. For an Index-type combo with empty
            ' result text, -1 is stored instead of the empty string.
            Row.Cells(2).Tag = CType(Filter, SearchComboBoxField).ResultText
            If CType(Filter, SearchComboBoxField).ResultType = WinForms.DbContentType.Index AndAlso TypeOf Row.Cells(2).Tag Is String AndAlso Row.Cells(2).Tag = String.Empty Then Row.Cells(2).Tag = -1
        Else
            Row.Cells(2).Tag = Filter.Resultado
        End If
        Row.Cells(2).IsRequired = Filter.IsRequired
        Window.FilterFields.Add(Row)

        ' A hidden filter stays in FilterFields with its value but is removed from the visible
        ' grid.
        If Filter.Hidden Then Window.DgvFiltros.Rows.Remove(Row)
    End Sub

    Public Shared Sub AddColumn(Window As ISearchWindow, E As SearchResult)
        ' Each select item is aliased by its position, so column names from different tables
        ' cannot clash in the result set.
        Window.Columns.Add(E.FieldName & " AS Column" & Window.Columns.Count.ToString)
        Window.Formats.Add(E.Format)
        Dim VLColumn As New ColumnHeader With {.Text = E.Title, .TextAlign = E.Align}
        Window.ResultListView.Columns.Add(VLColumn)
    End Sub

    Public Overridable Sub AddColumn(E As SearchResult) Implements ISearchWindow.AddColumn
        SearchWindow.AddColumn(Me, E)
    End Sub

    Private Sub AddFilter(Filter As SearchField) Implements ISearchWindow.AddFilter
        SearchWindow.AddFilter(Me, Filter)
    End Sub
#End Region

End Class
End Namespace
