' Defines one column of the custom DGV grid as a designer component that holds the column's header
' text, alignment, width, visibility, auto-size mode and styles. Per-cell behaviour such as
' ShowButton, ReadOnly and IsRequired is stored on the cell template, and is also pushed to the
' grid's pending new row because that row already has its cells. The column only reaches its grid
' through ColumnCollection, which the owning DGVColumnCollection sets and clears. While that field
' is Nothing, layout and repaint requests do nothing, and geometry members fall back to empty or
' unscrolled values. Any change that affects widths calls the grid's PerformLayout before it
' repaints.
Imports System.ComponentModel
Imports System.Drawing.Design
Namespace WinForms
<DesignTimeVisible(False), ToolboxItem(False)>
Public Class DgvColumn : Inherits Component : Implements IDataGridViewColumn
	''' <summary>
	''' Backing store for Name when the component is not sited; the getter refreshes it from the
	''' Site on every read.
	''' </summary>
	Private _name As String
	Private Property FilaTotales As Boolean = False
	''' <summary>
	''' Set by DGVColumnCollection on Add/Insert and reset to Nothing on Remove, RemoveAt and Clear;
	''' every grid lookup in this class checks it first.
	''' </summary>
	Friend ColumnCollection As DGVColumnCollection
	''' <summary>Indica el desplazamiento que tiene esta columna con respecto al DataGrid</summary>
	Friend Left As Integer = 0
	''' <summary>
	''' Raw width in pixels; DGVColumnCollection.PerformLayout writes it directly for auto-sized
	''' columns to avoid the relayout the Width setter triggers.
	''' </summary>
	Friend Ancho As Integer = 100
	Private AnchoMinimo As Integer = 0, Titulo As String = String.Empty
	Private Alineacion As ContentAlignment = ContentAlignment.MiddleLeft
	Private Oculta As Boolean = False, AutoRedimension As DGVAutoSizeColumnTypes = DGVAutoSizeColumnTypes.NotSet
	Private EstiloCeldaDefecto As DGVCellStyle
	''' <summary>
	''' Plantilla is the template new cells are built from; CeldaTotales is the summary cell, always
	''' parented to this column.
	''' </summary>
	Private Plantilla, CeldaTotales As DGVCell

	''' <summary>
	''' A null template is rejected here and in the CellTemplate setter, so members that read
	''' CellTemplate can rely on it being set.
	''' </summary>
	Public Sub New(CellTemplate As DGVCell)
		If CellTemplate Is Nothing Then Throw New ArgumentException("Debe indicar una plantilla de celda válida")
		Me.Plantilla = CellTemplate
		' The summary cell starts as a clone of the template, so it has the template's settings
		' but is a separate cell owned by this column.
		Me.CeldaTotales = CellTemplate.Clone
		Me.CeldaTotales.ParentColumn = Me
		Me.AllowUserToSort = True
		' FillWeight has no initializer, so the constructor supplies the default of 100 that
		' matches its DefaultValue attribute.
		Me.FillWeight = 100
	End Sub

	Protected Overrides Sub Dispose(disposing As Boolean)
		' The default style is created lazily by its getter, so there is only something to dispose
		' if DefaultCellStyle was read or assigned.
		If disposing AndAlso EstiloCeldaDefecto IsNot Nothing Then
			EstiloCeldaDefecto.Dispose()
			EstiloCeldaDefecto = Nothing
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>Actualiza las fórmulas contenidas en la celda de totales</summary>
	Protected Friend Overridable Sub DoUpdateSummaryCell()
		' Overridable hook that is empty in the base column; derived columns that compute totals
		' override it.
		Return 'No hacer nada
	End Sub

	Private Sub Invalidate()
		If ColumnCollection IsNot Nothing Then ColumnCollection.DataGrid.Invalidate()
	End Sub

	Private Sub PerformLayout()
		' Layout runs before the repaint so the grid is drawn with the recalculated column offsets
		' and widths.
		If ColumnCollection IsNot Nothing Then ColumnCollection.DataGrid.PerformLayout() : ColumnCollection.DataGrid.Invalidate()
	End Sub

	Friend Function GetFormat() As System.Drawing.StringFormat
		' The caller receives a new StringFormat each time and is responsible for disposing it;
		' LineLimit keeps partially visible lines from being drawn.
		Dim Formato As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)
		' Maps the header alignment to horizontal Alignment and vertical LineAlignment, e.g.
		' BottomRight gives Far and Far, TopLeft gives Near and Near.
		Select Case Me.Alineacion
			Case ContentAlignment.BottomCenter
				Formato.Alignment = StringAlignment.Center
				Formato.LineAlignment = StringAlignment.Far
			Case ContentAlignment.BottomLeft
				Formato.Alignment = StringAlignment.Near
				Formato.LineAlignment = StringAlignment.Far
			Case ContentAlignment.BottomRight
				Formato.Alignment = StringAlignment.Far
				Formato.LineAlignment = StringAlignment.Far
			Case ContentAlignment.MiddleCenter
				Formato.Alignment = StringAlignment.Center
				Formato.LineAlignment = StringAlignment.Center
			Case ContentAlignment.MiddleLeft
				Formato.Alignment = StringAlignment.Near
				Formato.LineAlignment = StringAlignment.Center
			Case ContentAlignment.MiddleRight
				Formato.Alignment = StringAlignment.Far
				Formato.LineAlignment = StringAlignment.Center
			Case ContentAlignment.TopCenter
				Formato.Alignment = StringAlignment.Center
				Formato.LineAlignment = StringAlignment.Near
			Case ContentAlignment.TopLeft
				Formato.Alignment = StringAlignment.Near
				Formato.LineAlignment = StringAlignment.Near
			Case ContentAlignment.TopRight
				Formato.Alignment = StringAlignment.Far
				Formato.LineAlignment = StringAlignment.Near
		End Select
		Return Formato
	End Function

	Friend Function StringRectangle() As Rectangle
		' Rectangle is a structure, so Nothing here is an empty rectangle at 0,0.
		If Me.ColumnCollection Is Nothing Then Return Nothing
		' The sorted column gives up 18 px instead of 4, e.g. a 100 px column gets a 82 px text
		' area when sorted and 96 px otherwise.
		Dim SortedIconWidthOffset As Integer = CInt(IIf(Me.ColumnCollection.DataGrid._SortedColumn = Me.ColumnIndex, 18, 4))
		' The text starts 2 px right of the scrolled left edge and 3 px down, and is 4 px shorter
		' than the header.
		Return New Rectangle(Me.RLeft + 2, 3, Me.Width - SortedIconWidthOffset, ColumnCollection.DataGrid.HeaderHeight - 4)
	End Function

	Public ReadOnly Property RLeft As Integer
		Get
			' Converts the layout offset to screen position, e.g. Left 300 with horizontal scroll
			' 120 gives 180; without a collection no scrolling is applied.
			If ColumnCollection Is Nothing Then Return Left Else Return (Left - ColumnCollection.DataGrid.HSCrollValue)
		End Get
	End Property

	<Browsable(False), [ReadOnly](True)>
	Friend ReadOnly Property Draw As Boolean
		Get
			' A visible column whose width is zero is skipped when drawing.
			Return Visible AndAlso Width > 0
		End Get
	End Property

	<Browsable(False)>
	Public Overloads Property Name As String
		Get
			' When sited at design time the designer's name wins and is copied into the local
			' field, so the name survives if the site is later removed.
			If Site IsNot Nothing Then _name = Site.Name
			Return _name
		End Get
		Set(value As String)
			If Site IsNot Nothing Then Site.Name = value
			_name = value
		End Set
	End Property
	<Description("Establece el peso relativo de esta columna cuando se establece su propiedad AutoSizeColumn en Fill"), Category("Apariencia"), DefaultValue(100)>
	Public Property FillWeight As Byte
	<Description("Indica si las celdas de la columna mostrarán un botón asociado al campo de edición"), Category("Comportamiento"), DefaultValue(False)>
	Public Overridable Property ShowButton As Boolean
		Get
			' Stored on the template, so cells created afterwards inherit it.
			Return CellTemplate.ShowButton
		End Get
		Set(value As Boolean)
			CellTemplate.ShowButton = value
			' The new row's cells already exist, so the value is copied to this column's cell in
			' that row as well.
			If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DataGrid.Rows.NewRow.Cells(ColumnIndex).ShowButton = value
		End Set
	End Property
	<Description("Indica la imágen a utilizar cuando se dibuje un botón asociado a la celda en edición de esta columna"), Category("Apariencia")>
	Public Overridable Property ButtonImage As System.Drawing.Image
	<Description("Indica si el usuario podrá ordenar las filas del grid pulsando sobre la cabecera de esta columna"), Category("Comportamiento"), DefaultValue(True)>
	Public Property AllowUserToSort As Boolean
	<Browsable(False), [ReadOnly](True)>
	Public ReadOnly Property DataGrid As DGV
		Get
			' Nothing while the column does not belong to any collection.
			If Me.ColumnCollection Is Nothing Then Return Nothing Else Return Me.ColumnCollection.DataGrid
		End Get
	End Property
	<Description("Indica el campo de la base de datos que se relaciona con la columna. El campo debe estar en la base de datos asociada al formulario."), Category("Data"), TypeConverter(GetType(Data.DGVColumnFieldKeySelector))>
	Public Property DataBaseField As String Implements IDataGridViewColumn.DataBaseField
	<Browsable(False), [ReadOnly](True)>
	Public ReadOnly Property HasDefaultCellStyle As Boolean
		Get
			Return (EstiloCeldaDefecto IsNot Nothing)
		End Get
	End Property
	<Description("Establece el estilo utilizado por defecto para dibujar las celdas contenidas en esta columna"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
	Public Property DefaultCellStyle As DGVCellStyle
		Get
			' Reading this property creates the style; use HasDefaultCellStyle to test for one
			' without creating it.
			If EstiloCeldaDefecto Is Nothing Then EstiloCeldaDefecto = New DGVCellStyle
			Return EstiloCeldaDefecto
		End Get
		Set(value As DGVCellStyle)
			' Assigning the same instance is ignored and does not repaint.
			If Equals(value, EstiloCeldaDefecto) Then Exit Property
			EstiloCeldaDefecto = value
			Invalidate()
		End Set
	End Property
	<Browsable(False), [ReadOnly](True)>
	Public ReadOnly Property HasSummaryCellStyle As Boolean
		Get
			' Delegates to the summary cell, so these two properties describe whichever cell
			' SummaryCell currently holds.
			Return Me.SummaryCell.HasStyle
		End Get
	End Property
	<Description("Establece los estilos que se usarán para dibujar la celda de totales"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
	Public Property SummaryCellStyle As DGVCellStyle
		Get
			Return Me.SummaryCell.Style
		End Get
		Set(value As DGVCellStyle)
			Me.SummaryCell.Style = value
		End Set
	End Property
	<Description("Establece como se alineará el texto en la cabecera de la columna"), Category("Apariencia"), DefaultValue(GetType(ContentAlignment), "MiddleLeft")>
	Public Property ColumnTitleAlignment As ContentAlignment
		Get
			Return Me.Alineacion
		End Get
		Set(value As ContentAlignment)
			' Only a real change repaints.
			If Not Me.Alineacion = value Then Me.Alineacion = value : Invalidate()
		End Set
	End Property
	<Description("Indica el ancho de la columna en pixels"), Category("Apariencia"), DefaultValue(100)>
	Public Property Width As Integer
		Get
			Return Me.Ancho
		End Get
		Set(value As Integer)
			' Values below MinimumWidth are raised to it, e.g. 20 with a minimum of 50 stores 50.
			If value < Me.AnchoMinimo Then value = AnchoMinimo
			If Me.Ancho = value Then Exit Property
			Me.Ancho = value
			PerformLayout()
			' The grid is notified only after the relayout, so handlers see the updated positions
			' of all columns.
			If ColumnCollection IsNot Nothing Then ColumnCollection.DataGrid.DoColumnWidthChanged(Me)
		End Set
	End Property
	<Description("Indica el ancho mínimo que deberá conservar la columna en una operación de redimensión"), Category("Apariencia"), DefaultValue(0)>
	Public Property MinimumWidth As Integer
		Get
			Return AnchoMinimo
		End Get
		Set(value As Integer)
			' Negative minimums are treated as 0.
			If value < 0 Then value = 0
			Me.AnchoMinimo = value
			' Assigning through Width rather than Ancho runs layout and raises the width-changed
			' notification.
			If Me.Width < value Then Me.Width = value
		End Set
	End Property
	<Description("Indica si el DataGrid debe mostrar una Celda de Totales en la parte inferior del control"), Category("Apariencia"), DefaultValue(False)>
	Public Property ShowSummaryCell As Boolean
		Get
			Return Me.FilaTotales
		End Get
		Set(value As Boolean)
			If Me.FilaTotales = value Then Exit Property
			Me.FilaTotales = value
			' Layout is needed because DGVColumnCollection.PerformLayout decides from this flag
			' whether the grid shows a totals row.
			PerformLayout() : Invalidate()
		End Set
	End Property
	<Description("Indica el texto que se mostrará en la cabecera de la columna"), Category("Apariencia"), DefaultValue(""), Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
	Public Property ColumnTitle As String
		Get
			Return Me.Titulo
		End Get
		Set(value As String)
			If Me.Titulo <> value Then Me.Titulo = value : Invalidate()
		End Set
	End Property
	<Description("Indica el texto que se mostrará como tooltip en la cabecera de la columna"), Category("Comportamiento"), DefaultValue(""), Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
	Public Property ToolTipText As String
	<Browsable(False), [ReadOnly](True)>
	Public ReadOnly Property ColumnIndex As Integer
		Get
			If ColumnCollection Is Nothing Then Return -1
			' -1 when detached; otherwise the position in the collection, which Insert and Remove
			' can shift.
			Return ColumnCollection.IndexOf(Me)
		End Get
	End Property
	<Description("Indica si la columna es visible"), Category("Comportamiento"), DefaultValue(True)>
	Public Property Visible As Boolean
		Get
			Return Not Me.Oculta
		End Get
		Set(value As Boolean)
			' Oculta is the inverse of Visible, so value equal to Oculta means the visibility
			' actually changes.
			If value = Me.Oculta Then
				' If the column being hidden is the one in edit, the edit is cancelled before it
				' disappears.
				If Value = False AndAlso DataGrid IsNot Nothing AndAlso DataGrid.IsOnEdit AndAlso DataGrid.Column = Me.ColumnIndex Then DataGrid.CancelEdit()
				Me.Oculta = Not value
				PerformLayout() : Invalidate()
			End If
		End Set
	End Property
	''' <summary>
	''' Indica una serie de propiedades que modifican el comportamiento del control para redimensionarse
	''' </summary>
	<Description("Indica como se redimensionará la columna automáticamente cuando cambia el tamaño del control o de otra columna"), Category("Apariencia"), DefaultValue(GetType(DGVAutoSizeColumnTypes), "NotSet")>
	Public Property AutoSizeColumn As DGVAutoSizeColumnTypes
		Get
			Return AutoRedimension
		End Get
		Set(value As DGVAutoSizeColumnTypes)
			If AutoRedimension = value Then Exit Property
			AutoRedimension = value
			' Layout alone recalculates widths; this setter does not call Invalidate separately.
			PerformLayout()
		End Set
	End Property
	<Description("Celda que se usará como plantilla de las demás celdas que se generen para esta columna"), Category("Comportamiento"), Browsable(False), [ReadOnly](True)>
	Public Overridable Property CellTemplate As DGVCell
		Set(value As DGVCell)
			If value Is Nothing Then Throw New ArgumentException("Debe indicar una plantilla de celda válida")
			Plantilla = value
		End Set
		Get
			Return Plantilla
		End Get
	End Property
	<Description("Celda que se usará para mostrar los totales de la columna al final del DataGrid"), Category("Comportamiento"), TypeConverter(GetType(ExpandableObjectConverter))>
	Public Overridable Property SummaryCell As DGVCell
		Get
			Return CeldaTotales
		End Get
		Set(value As DGVCell)
			If value Is Nothing Then Throw New ArgumentException("Debe indicar una celda válida")
			' The old summary cell is detached before the new one takes its place, so only the
			' current cell points back to this column.
			CeldaTotales.ParentColumn = Nothing
			value.ParentColumn = Me
			CeldaTotales = value
			Invalidate()
		End Set
	End Property
	<Description("Indica si las celdas contenidas en la columna serán editables en tiempo de ejecución"), Category("Comportamiento"), DefaultValue(False)>
	Public Overridable Property [ReadOnly] As Boolean
		Set(value As Boolean)
			CellTemplate.ReadOnly = value
			' Copied to the pending new row's cell for the same reason as in ShowButton.
			If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DataGrid.Rows.NewRow.Cells(ColumnIndex).ReadOnly = value
		End Set
		Get
			Return CellTemplate.ReadOnly
		End Get
	End Property
	<Description("Indica si el obligatorio que el usuario rellene los datos de la celda"), Category("Comportamiento"), DefaultValue(False)>
	Public Property IsRequired As Boolean
		Get
			Return CellTemplate.IsRequired
		End Get
		Set(value As Boolean)
			CellTemplate.IsRequired = value
			If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DataGrid.Rows.NewRow.Cells(ColumnIndex).IsRequired = value
		End Set
	End Property
	Public ReadOnly Property ClientRectangle As Rectangle
		Get
			If Me.ColumnCollection Is Nothing Then Return New Rectangle(0, 0, 0, 0)
			' The header area of this column, starting at row 1 and 2 px shorter than the header,
			' at the scrolled position.
			Return New Rectangle(Me.RLeft, 1, Me.Width, Me.ColumnCollection.DataGrid.HeaderHeight - 2)
		End Get
	End Property
End Class
End Namespace
