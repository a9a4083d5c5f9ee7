' Members a search dialog exposes. These cover result columns with their formats shown in a
' ListView, joins held in a Collection of SearchRelation, filter rows in a DGV, the Table searched
' and the variables in use. The chosen rows are read back through SelectedItem or SelectedItems
' once ShowDialog returns.
Imports System.Collections.ObjectModel
Imports Pribeza.WinForms

Namespace Data
    Public Interface ISearchWindow
        ReadOnly Property Columns As List(Of String)
        ReadOnly Property Formats As List(Of SearchResult.ResultFormat)
        ReadOnly Property ResultListView As ListView

        Sub AddColumn(ByVal e As SearchResult)

        Property Joins As Collection(Of SearchRelation)
        Property Title As String
        Property Variables As List(Of String)

        ''' <summary>
        ''' Unlike IFindWindow's AddFilter, this one takes no FilterKind.
        ''' </summary>
        Sub AddFilter(ByVal Filter As SearchField)
        ReadOnly Property DgvFiltros As DGV
        Property FilterFields As List(Of DGVRow)

        Property Table As DataTable

        Function ShowDialog() As DialogResult
        Sub Dispose()
        ReadOnly Property SelectedItem As System.Windows.Forms.ListViewItem
        ReadOnly Property SelectedItems As IList(Of System.Windows.Forms.ListViewItem)
        Sub CancelDialog()

        Property Visible As Boolean
    End Interface
End Namespace
