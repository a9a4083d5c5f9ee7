' A search dialog that lists filter and sort rows in the grid GrFiltros and closes with OK only
' when every cell validates. Callers build it through AddFilter and AddSort, which add a grid row
' and also record it in FilterFields, or in SortBy next to its SortField. After the dialog closes,
' UpdateFilterValues and UpdateSortFields copy the grid's column 2 values back onto those field
' objects. Editing a filter value notifies Report as it happens. The shared methods take an
' IFindWindow, so the instance members just pass Me to them.
Imports Pribeza.WinForms

Namespace Data
Public Class FindWindow
    Implements IFindWindow
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdBuscar_Click(sender As Object, e As EventArgs) Handles CmdBuscar.Click
        ' If validation fails the dialog stays open, so cells that fail the IsRequired check keep
        ' their error text visible.
        If Me.ValidateChildren() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub CmdClear_Click(sender As Object, e As EventArgs) Handles CmdClear.Click
        ' Each value cell goes back to the Tag that AddFilter stored when the row was created.
        For Each row As WinForms.DGVRow In GrFiltros.Rows
            row.Cells(2).DataValue = row.Cells(2).Tag
        Next
        ' Focus returns to the first row and its editor opens, so the user can start typing again
        ' straight away.
        GrFiltros.Row = 0
        GrFiltros.Select()
        GrFiltros.BeginEdit()
    End Sub
    Private Sub FindWindow_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This guard is needed because an empty grid has no row 0 to select.
        If GrFiltros.Rows.Count > 0 Then
            GrFiltros.CurrentCell = GrFiltros.Rows(0).Cells(2)
        End If
    End Sub
    Private Sub GrFiltros_CellValidated(sender As Object, e As DGVCellEventArgs) Handles GrFiltros.CellValidated
        GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Only the IsRequired reason sets a message, and CellValidated clears it once the cell passes.
    ''' </summary>
    Private Sub GrFiltros_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles GrFiltros.CellValidationFails
        If e.FailReason = ValidationFailsReason.IsRequired Then
            GrFiltros.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Campo Requerido"
        End If
    End Sub


    ''' <summary>
    ''' F5 runs Search and F4 runs Clear from any control on the form; returning True stops the key
    ''' from reaching the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        Dim oKEArgs As New KeyEventArgs(keyData)

        If oKEArgs.KeyCode = Keys.F5 Then
            CmdBuscar.PerformClick()
            Return True
        End If

        If oKEArgs.KeyCode = Keys.F4 Then
            CmdClear.PerformClick()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Sub GrFiltros_CellValueChanged(sender As Object, e As DGVCellEventArgs) Handles GrFiltros.CellValueChanged
        ' Only column 2 of rows tagged with a SearchField raises the event, so a row without one
        ' never notifies Report.
        If e.ColumnIndex = 2 AndAlso (GrFiltros.Rows(e.RowIndex).Tag IsNot Nothing) AndAlso (GetType(SearchField).IsAssignableFrom(GrFiltros.Rows(e.RowIndex).Tag.GetType)) Then
            Dim Arguments As New ReportDefinition.FilterValueChangedEventArgs(GrFiltros, e.RowIndex, e.ColumnIndex)
            Me.Report.OnFilterValueChanged(Arguments)
        End If
    End Sub

    Public Overridable Property Report As ReportDefinition Implements IFindWindow.Report

    ''' <summary>
    ''' A hidden sort has a Nothing row and keeps its defaults; for example, choosing "Descendente"
    ''' gives combo index 1, which becomes DefaultSortType.
    ''' </summary>
    Public Shared Sub UpdateSortFields(Window As IFindWindow)
        For Each Item In Window.SortBy
            If (Item.Item2 IsNot Nothing) AndAlso (Item.Item2.Cells(2).Value IsNot Nothing) Then
                Item.Item1.DefaultIndex = Item.Item1.Items.IndexOf(Item.Item2.Cells(2).Value)
                Item.Item1.DefaultSortType = CType(CType(Item.Item2.Cells(1), DGVComboBoxCell).Items.IndexOf(Item.Item2.Cells(1).Value), SortField.SortType)
            End If

        Next
    End Sub
    Public Shared Sub UpdateFilterValues(Window As IFindWindow)
        For Each Item In Window.FilterFields
            Dim Field As SearchField = Item.Tag

            ' A row without a SearchField tag ends the whole update, not just that row.
            If Field Is Nothing Then Exit Sub
            Field.Resultado = Item.Cells(2).Value
        Next

    End Sub
    Public Shared Sub AddFilter(Window As IFindWindow, Filter As SearchField, Kind As FilterKind)
        ' Rows.Add returns the new row's index, and that index is used to fetch the row; the
        ' Nothing in column 2 is replaced by the field's own cell.
        Dim Row = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add(Filter.Text, Filter.ConditionText, Nothing))

        Row.Tag = Filter
        Row.Cells(1).Tag = CByte(Kind)
        Row.Cells(2) = Filter.CreateDGVCell
        Row.Cells(2).Value = Filter.Resultado
        If TypeOf Filter Is SearchComboBoxField Then
            Row.Cells(2).Tag = CType(Filter, SearchComboBoxField).ResultText

            ' An index-typed combo with empty ResultText gets -1 as its reset value instead of an
            ' empty string.
            If CType(Filter, SearchComboBoxField).ResultType = DbContentType.Index AndAlso (TypeOf Row.Cells(2).Tag Is String) AndAlso (Row.Cells(2).Tag = String.Empty) Then
                Row.Cells(2).Tag = -1
            End If

        Else
            Row.Cells(2).Tag = Filter.Resultado
        End If
        Row.Cells(2).IsRequired = Filter.IsRequired

        ' The row is kept in FilterFields before a hidden filter is removed from the grid, so
        ' UpdateFilterValues still writes back its preset value.
        Window.FilterFields.Add(Row)

        If Filter.Hidden _
        Then
            Window.DgvFiltros.Rows.Remove(Row)
        End If

    End Sub
    Public Shared Sub AddSort(Window As IFindWindow, Sort As SortField)

        ' Hidden sorts are stored with a Nothing row; UpdateSortFields skips them, so their
        ' defaults stay unchanged.
        If Not Sort.Show Then
            Window.SortBy.Add(New Tuple(Of SortField, DGVRow)(Sort, Nothing))

            Exit Sub
        End If

        Dim Row As DGVRow
        Row = Window.DgvFiltros.Rows(Window.DgvFiltros.Rows.Add(Sort.Text, "", ""))

        Dim CboBoxKind As New DGVComboBoxCell With {.UsePersonilizedItems = True}

        CboBoxKind.Items.Add(New ExtendedComboItem("Ascendente", "ASC"))
        CboBoxKind.Items.Add(New ExtendedComboItem("Descendente", "DESC"))

        ' The integer value of DefaultSortType is used as the combo index, so it must match the
        ' order in which the items were added: 0 for Ascendente, 1 for Descendente.
        CboBoxKind.Value = CboBoxKind.Items.Item(CInt(Sort.DefaultSortType))

        Row.Cells(1) = CboBoxKind

        CboBoxKind.ReadOnly = False
        CboBoxKind.CanDelete = False

        Dim CboBoxField As New DGVComboBoxCell With {.UsePersonilizedItems = True}
        CboBoxField.Items.AddRange(Sort.Items.ToArray())
        If Sort.DefaultItem _
        IsNot Nothing Then
            CboBoxField.Value = Sort.DefaultItem
        End If
        Row.Cells(2) = CboBoxField

        Window.SortBy.Add(New Tuple(Of SortField, DGVRow)(Sort, Row))

    End Sub
    ''' <summary>
    ''' Each entry pairs a SortField with its grid row, or with Nothing when the sort is hidden.
    ''' </summary>
    Protected Overridable Property SortBy As New List(Of Tuple(Of SortField, DGVRow)) Implements IFindWindow.SortBy
    Public ReadOnly Property DgvFiltros As DGV Implements IFindWindow.DgvFiltros
        Get
            Return Me.GrFiltros
        End Get
    End Property

    Public Overridable Sub AddSort(Sort As SortField) Implements IFindWindow.AddSort
        AddSort(Me, Sort)
    End Sub


    Public Overridable Sub AddFilter(Filter As SearchField, Kind As FilterKind) Implements IFindWindow.AddFilter
        AddFilter(Me, Filter, Kind)
    End Sub

    Protected Overridable Property FilterFields As New List(Of DGVRow) Implements IFindWindow.FilterFields

    Public Overridable Sub UpdateFilterValues() Implements IFindWindow.UpdateFilterValues
        UpdateFilterValues(Me)
    End Sub

    Public Overridable Sub UpdateSortFields() Implements IFindWindow.UpdateSortFields
        UpdateSortFields(Me)
    End Sub

    Public Overridable Property Title As String Implements IFindWindow.Title
        Get
            Return Me.Text
        End Get
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    Public Overridable Overloads Function ShowDialog(Parent As Form) As DialogResult Implements IFindWindow.ShowDialog
        Return MyBase.ShowDialog(Parent)
    End Function

    Public Overridable Overloads Sub Dispose() Implements IFindWindow.Dispose
        MyBase.Dispose()
    End Sub
End Class
End Namespace
