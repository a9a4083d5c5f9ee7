' A grid row that owns its cells, an optional row-level default style, a Tag and the flag that
' marks it as the placeholder row for new entries. Its position and grid are not stored: both come
' from the RowCollection back-reference, which DGVRowCollection sets and clears. A detached row
' therefore reports index -1 and no grid, and repainting on a style change reaches the grid only
' while the row is attached.
Namespace WinForms
Public Class DGVRow
    Implements IDisposable
    Implements ICloneable

    Sub New()
        Celdas = New DGVCellCollection(Me)
        NovaFila = False
    End Sub

    Private Celdas As DGVCellCollection

    Private _DefaultCellStyle As DGVCellStyle
    ''' <summary>
    ''' Back-reference to the owning collection, Nothing while the row is detached; DGVRowCollection
    ''' sets it on add, insert and replace and clears it on removal, so RowIndex, DataGrid and
    ''' Invalidate all depend on it.
    ''' </summary>
    Friend RowCollection As DGVRowCollection
#Region "Metodos Privados"
    Friend Sub Invalidate()
        If RowCollection IsNot Nothing Then
            RowCollection.DataGrid.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Starts from the grid's style for this row and column, then applies the row's own style
    ''' through InheritFrom only when one was explicitly created; a detached row yields Nothing
    ''' instead of a style.
    ''' </summary>
    Friend Function GetInheritedCellStyle(ColumnIndex As Integer) As DGVCellStyle
        If RowCollection Is Nothing Then Return Nothing

        Dim style As DGVCellStyle = RowCollection.DataGrid.GetInheritedCellStyle(Me.RowIndex, ColumnIndex)

        ' HasDefaultCellStyle is checked instead of the property so that resolving styles never
        ' creates an empty row style as a side effect.
        If Me.HasDefaultCellStyle Then
            style.InheritFrom(_DefaultCellStyle)
        End If

        Return style
    End Function
#End Region
#Region "Propiedades publicas"
    ''' <summary>
    ''' Found by a linear IndexOf over the collection, so the value changes whenever rows are
    ''' inserted, removed, moved or sorted above this one.
    ''' </summary>
    Public ReadOnly Property RowIndex As Integer
        Get
            If RowCollection Is Nothing Then Return -1
            Return RowCollection.IndexOf(Me)
        End Get
    End Property

    Public ReadOnly Property DataGrid As DGV
        Get
            If RowCollection Is Nothing Then Return Nothing
            Return RowCollection.DataGrid
        End Get
    End Property

    Public ReadOnly Property HasDefaultCellStyle As Boolean
        Get
            ' Reads the field directly, so it stays False until the DefaultCellStyle getter or
            ' setter has been used.
            Return _DefaultCellStyle IsNot Nothing
        End Get
    End Property

    Public Property DefaultCellStyle As DGVCellStyle
        Get
            ' Created lazily on first read, so reading this property on a row without a style
            ' allocates one and makes HasDefaultCellStyle True from then on.
            If _DefaultCellStyle Is Nothing Then
                _DefaultCellStyle = New DGVCellStyle
            End If
            Return _DefaultCellStyle
        End Get
        Set(value As DGVCellStyle)
            ' Repaints only when the new style differs by Object.Equals, so assigning the same
            ' instance again does nothing.
            If Not Object.Equals(value, Me._DefaultCellStyle) Then
                Me._DefaultCellStyle = value
                Me.Invalidate()
            End If
        End Set
    End Property

    Public ReadOnly Property Cells As DGVCellCollection
        Get
            Return Celdas
        End Get
    End Property

    Private NovaFila As Boolean = False
    ''' <summary>
    ''' Obtiene un valor que indica si la fila corresponde a la de la nueva fila
    ''' </summary>
    ''' <returns>[True] si la fila corresponde a la nueva fila</returns>
    <System.ComponentModel.ReadOnlyAttribute(True)>
    <System.ComponentModel.Browsable(False)>
    Public Property IsNewRow As Boolean
        Get
            Return NovaFila
        End Get
        Friend Set(value As Boolean)
            ' Only code in this assembly can set the flag; the collection sets it on the
            ' placeholder it appends at the end.
            NovaFila = value
        End Set
    End Property

    Private _Tag As Object
    Public Property Tag As Object
        Get
            Return _Tag
        End Get
        Set(value As Object)
            _Tag = value
        End Set
    End Property

    Public Function GetID() As String
        ' Maps the row through the grid's GetRowIDIndex to a row of the grid's DATA table and
        ' returns its "ID" column as text; a detached row or a negative index gives Nothing.
        If DataGrid Is Nothing Then Return Nothing
        Dim i As Integer = DataGrid.GetRowIDIndex(Me)
        If i < 0 Then Return Nothing
        Return CStr(DataGrid.DATA.Rows(i).Item("ID"))
    End Function
#End Region

    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the row's own default style is released, and the reference is cleared so
        ' HasDefaultCellStyle reports False afterwards.
        If Not Me.disposedValue Then
            If disposing Then
                If _DefaultCellStyle IsNot Nothing Then
                    _DefaultCellStyle.Dispose()
                    _DefaultCellStyle = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Coloque el código de limpieza en el Dispose(disposing As Boolean).
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function Clone() As Object Implements ICloneable.Clone
        ' Reading DefaultCellStyle here creates a style on the source row if it had none, so both
        ' rows end up with a style object; the copy starts with no RowCollection.
        Dim Res As New DGVRow With {.DefaultCellStyle = DirectCast(Me.DefaultCellStyle.Clone, DGVCellStyle)}
        For Each Celda As DGVCell In Celdas
            Dim NovaC As DGVCell = DirectCast(Celda.Clone, DGVCell)
            ' Each cell's value is assigned again after its Clone, and the copied cells are added
            ' straight to the private collection of the new row.
            NovaC.Value = Celda.Value
            Res.Celdas.Add(NovaC)
        Next
        Return Res
    End Function
End Class
End Namespace
