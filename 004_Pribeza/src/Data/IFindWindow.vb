' Members a find dialog exposes: a title, a report definition, filter rows as DGVRow items, sort
' choices as a SortField paired with its DGVRow, and a modal ShowDialog over a parent Form.
Namespace Data
    Public Interface IFindWindow
        Sub AddSort(ByVal Sort As SortField)
        ReadOnly Property DgvFiltros As WinForms.DGV
        Property FilterFields As List(Of WinForms.DGVRow)
        Property SortBy As List(Of Tuple(Of SortField, WinForms.DGVRow))
        ''' <summary>
        ''' Kind tells whether the filter is a Where or a Having condition.
        ''' </summary>
        Sub AddFilter(ByVal Filter As SearchField, ByVal Kind As FilterKind)
        Sub UpdateFilterValues()
        Sub UpdateSortFields()
        Property Title As String
        Property Report As ReportDefinition

        Function ShowDialog(Parent As Form) As DialogResult
        Sub Dispose()
    End Interface
End Namespace
