Imports System.ComponentModel

Namespace WinForms
''' <summary>
''' Cuadrícula de datos. Reúne la cabecera de columnas (DGVColumnHeader), el panel de contenido
''' que pinta filas y fila de totales y aloja el control de edición (Contenido), y las dos barras
''' de desplazamiento. La celda actual se edita siempre con el control que indica su EditType; al
''' salir de ella se valida (CellValidating, Validate del editor, CellValidationFails o
''' CellValidated) y al cambiar de fila se lanza RowValidating y RowEnter.
''' </summary>
<Designer(GetType(DGVDesigner)), DefaultEvent("CellValidating")>
Public Class DGV
    Inherits Control
    Implements ISupportInitialize

#Region " Miembros privados "
    Private ReadOnly Filas As DGVRowCollection
    Private ReadOnly Columnas As DGVColumnCollection
    Private ReadOnly Cabecera As DGVColumnHeader
    Private ReadOnly PanelContenido As DGVContentPanel
    Private ReadOnly BarraH As HScrollBar
    Private ReadOnly BarraV As VScrollBar
    Private ReadOnly ToolTipControl As ToolTip

    Private _Fila As Integer = 0
    Private _Columna As Integer = 0
    Private _HeaderHeight As Integer = 22
    Private _RowsHeight As Integer = 20
    Private _ReadOnly As Boolean = False
    Private _AllowUserToAddRows As Boolean = True
    Private _UpdateCount As Integer = 0
    Private _Initializing As Integer = 0
    Private _State As GridStates = GridStates.Normal
    Private NecesitaBarraV As Boolean = False
    Private NecesitaBarraH As Boolean = False
    ''' <summary>Evita que una validación vuelva a entrar mientras se está validando la celda.</summary>
    Private Validando As Boolean = False

    Private EstiloDefecto As New DGVCellStyle
    Private EstiloFilas As New DGVCellStyle
    Private EstiloAlterno As New DGVCellStyle
    Private EstiloEdicion As New DGVCellStyle
    Private EstiloTotales As New DGVCellStyle

    Private IconoError, IconoInfo, IconoAviso As Image

    ''' <summary>Columna por la que están ordenadas las filas; -1 si no lo están.</summary>
    Friend _SortedColumn As Integer = -1
    Friend _SortedDirection As ListSortDirection = ListSortDirection.Ascending
#End Region

#Region " Eventos "
    Public Event CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs)
    Public Event CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs)
    Public Event CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs)
    Public Event CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs)
    Public Event CellKeyDown(ByVal sender As Object, ByVal e As DGVCellKeyEventArgs)
    Public Event CellClick(ByVal sender As Object, ByVal e As DGVCellEventArgs)
    Public Event CellDoubleClick(ByVal sender As Object, ByVal e As DGVCellEventArgs)
    Public Event CellButtonClick(ByVal sender As Object, ByVal e As CellButtonClickEventArgs)
    Public Event RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs)
    Public Event RowValidating(ByVal sender As Object, ByVal e As DGVRowValidatingEventArgs)
    Public Event RowRemoving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event RowRemoved(ByVal sender As Object, ByVal e As DgvRowRemovedEventArgs)
    Public Event UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs)
    Public Event ColumnWidthChanged(ByVal sender As Object, ByVal e As DGVColumnEventArgs)
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.Selectable, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        TabStop = True
        BackColor = SystemColors.Window

        ToolTipControl = New ToolTip
        Filas = New DGVRowCollection(Me)
        Columnas = New DGVColumnCollection(Me)
        Cabecera = New DGVColumnHeader(Me)
        PanelContenido = New DGVContentPanel(Me)
        BarraH = New HScrollBar With {.Visible = False, .TabStop = False}
        BarraV = New VScrollBar With {.Visible = False, .TabStop = False}
        AddHandler BarraH.ValueChanged, AddressOf Barra_ValueChanged
        AddHandler BarraV.ValueChanged, AddressOf Barra_ValueChanged

        Controls.Add(PanelContenido)
        Controls.Add(Cabecera)
        Controls.Add(BarraH)
        Controls.Add(BarraV)

        Filas.EnsureNewRow()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            CerrarEditor()
            If Filas IsNot Nothing Then Filas.Dispose()
            If ToolTipControl IsNot Nothing Then ToolTipControl.Dispose()
            For Each Icono In New Image() {IconoError, IconoInfo, IconoAviso}
                If Icono IsNot Nothing Then Icono.Dispose()
            Next
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Propiedades de comportamiento "
    <Description("Indica si el usuario puede añadir filas nuevas"), Category("Comportamiento"), DefaultValue(True)>
    Public Property AllowUserToAddRows As Boolean
        Get
            Return _AllowUserToAddRows
        End Get
        Set(value As Boolean)
            If _AllowUserToAddRows = value Then Exit Property
            _AllowUserToAddRows = value
            Filas.EnsureNewRow()
            PerformLayout()
            Invalidate()
        End Set
    End Property

    <Description("Indica si el usuario puede eliminar filas (Ctrl+Supr)"), Category("Comportamiento"), DefaultValue(True)>
    Public Property AllowUserToDeleteRows As Boolean = True

    <Description("Indica si el usuario puede duplicar la fila actual (Ctrl+Insert)"), Category("Comportamiento"), DefaultValue(True)>
    Public Property AllowUserToCloneRow As Boolean = True

    <Description("Indica si el usuario puede cambiar el ancho de las columnas"), Category("Comportamiento"), DefaultValue(True)>
    Public Property AllowUserToResizeColumns As Boolean = True

    <Description("Indica si el usuario puede ordenar las filas pulsando en la cabecera"), Category("Comportamiento"), DefaultValue(True)>
    Public Property AllowUserToSort As Boolean = True

    <Description("Indica si los cambios hechos por el usuario marcan como modificado el formulario (DataForm) que contiene la cuadrícula"), Category("Comportamiento")>
    Public Property MarkFormAsModified As Boolean = True

    <Description("Indica si las celdas de la cuadrícula pueden editarse"), Category("Comportamiento")>
    Public Property [ReadOnly] As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(value As Boolean)
            If _ReadOnly = value Then Exit Property
            _ReadOnly = value
            If value Then CancelEdit()
            Invalidate()
        End Set
    End Property

    <Description("Tabla de la base de datos cuyas filas muestra y graba la cuadrícula"), Category("Data")>
    Public Property DataTable As Pribeza.Data.DataTable

    ''' <summary>
    ''' Valor del control de edición abierto; Nothing cuando no se está editando.
    ''' </summary>
    <Browsable(False)>
    Public Property EditorValue As Object
        Get
            If PanelContenido.EditorControl Is Nothing Then Return Nothing
            Return PanelContenido.EditorControl.EditingControlFormattedValue
        End Get
        Set(value As Object)
            If PanelContenido.EditorControl Is Nothing Then Exit Property
            PanelContenido.EditorControl.EditingControlFormattedValue = value
            PanelContenido.EditorControl.EditingControlValueChanged = True
        End Set
    End Property
#End Region

#Region " Propiedades de apariencia "
    <Description("Alto de la cabecera de columnas en pixels"), Category("Apariencia")>
    Public Property HeaderHeight As Integer
        Get
            Return _HeaderHeight
        End Get
        Set(value As Integer)
            If value < 1 Then value = 1
            If _HeaderHeight = value Then Exit Property
            _HeaderHeight = value
            PerformLayout()
            Invalidate()
        End Set
    End Property

    <Description("Alto de cada fila en pixels"), Category("Apariencia")>
    Public Property RowsHeight As Integer
        Get
            Return _RowsHeight
        End Get
        Set(value As Integer)
            If value < 1 Then value = 1
            If _RowsHeight = value Then Exit Property
            _RowsHeight = value
            PerformLayout()
            Invalidate()
        End Set
    End Property

    <Description("Estilo base de todas las celdas"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
    Public Property DefaultCellStyle As DGVCellStyle
        Get
            Return EstiloDefecto
        End Get
        Set(value As DGVCellStyle)
            EstiloDefecto = If(value, New DGVCellStyle)
            Invalidate()
        End Set
    End Property

    <Description("Estilo de las celdas de las filas"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
    Public Property RowsDefaultCellStyle As DGVCellStyle
        Get
            Return EstiloFilas
        End Get
        Set(value As DGVCellStyle)
            EstiloFilas = If(value, New DGVCellStyle)
            Invalidate()
        End Set
    End Property

    <Description("Estilo de las celdas de las filas impares"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
    Public Property AlternatingRowsDefaultCellStyle As DGVCellStyle
        Get
            Return EstiloAlterno
        End Get
        Set(value As DGVCellStyle)
            EstiloAlterno = If(value, New DGVCellStyle)
            Invalidate()
        End Set
    End Property

    <Description("Estilo de las celdas de la fila que se está editando"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
    Public Property RowsEditingCellStyle As DGVCellStyle
        Get
            Return EstiloEdicion
        End Get
        Set(value As DGVCellStyle)
            EstiloEdicion = If(value, New DGVCellStyle)
            Invalidate()
        End Set
    End Property

    <Description("Estilo de la fila de totales"), Category("Apariencia"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), TypeConverter(GetType(ExpandableObjectConverter))>
    Public Property SummaryCellStyle As DGVCellStyle
        Get
            Return EstiloTotales
        End Get
        Set(value As DGVCellStyle)
            EstiloTotales = If(value, New DGVCellStyle)
            Invalidate()
        End Set
    End Property

    <Browsable(False)>
    Public ReadOnly Property ErrorIcon As Image
        Get
            If IconoError Is Nothing Then IconoError = CrearIcono(SystemIcons.Error)
            Return IconoError
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property InfoIcon As Image
        Get
            If IconoInfo Is Nothing Then IconoInfo = CrearIcono(SystemIcons.Information)
            Return IconoInfo
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property WarningIcon As Image
        Get
            If IconoAviso Is Nothing Then IconoAviso = CrearIcono(SystemIcons.Warning)
            Return IconoAviso
        End Get
    End Property

    ''' <summary>
    ''' Los iconos de celda se pintan a 16x16, en el hueco de 20 pixels que reserva PaintContent.
    ''' </summary>
    Private Shared Function CrearIcono(Icono As Icon) As Image
        Using Grande As Bitmap = Icono.ToBitmap()
            Return New Bitmap(Grande, 16, 16)
        End Using
    End Function
#End Region

#Region " Colecciones y piezas "
    <Description("Columnas de la cuadrícula"), Category("Comportamiento"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Editor(GetType(DGVColumnCollectionEditor), GetType(System.Drawing.Design.UITypeEditor))>
    Public ReadOnly Property Columns As DGVColumnCollection
        Get
            Return Columnas
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Rows As DGVRowCollection
        Get
            Return Filas
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property HBar As HScrollBar
        Get
            Return BarraH
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property VBar As VScrollBar
        Get
            Return BarraV
        End Get
    End Property

    Friend ReadOnly Property Contenido As DGVContentPanel
        Get
            Return PanelContenido
        End Get
    End Property

    Friend ReadOnly Property Header As DGVColumnHeader
        Get
            Return Cabecera
        End Get
    End Property

    Friend ReadOnly Property TT As ToolTip
        Get
            Return ToolTipControl
        End Get
    End Property

    Friend Property State As GridStates
        Get
            Return _State
        End Get
        Set(value As GridStates)
            If _State = value Then Exit Property
            _State = value
            PanelContenido.Invalidate()
        End Set
    End Property

    Friend ReadOnly Property UpdateCount As Integer
        Get
            Return _UpdateCount
        End Get
    End Property

    Friend ReadOnly Property Initializing As Integer
        Get
            Return _Initializing
        End Get
    End Property
#End Region

#Region " Celda actual "
    ''' <summary>
    ''' Índice de la fila actual. Al cambiarlo desde código el editor abierto se cierra sin grabar
    ''' y se vuelve a abrir en la nueva fila.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Row As Integer
        Get
            Return _Fila
        End Get
        Set(value As Integer)
            SetCurrentCellDirect(value, _Columna)
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Column As Integer
        Get
            Return _Columna
        End Get
        Set(value As Integer)
            SetCurrentCellDirect(_Fila, value)
        End Set
    End Property

    ''' <summary>
    ''' Escriben la posición sin eventos ni editor; los usa la colección de filas al vaciarse.
    ''' </summary>
    Friend Property FilaActual As Integer
        Get
            Return _Fila
        End Get
        Set(value As Integer)
            _Fila = value
        End Set
    End Property

    Friend Property ColumnaActual As Integer
        Get
            Return _Columna
        End Get
        Set(value As Integer)
            _Columna = value
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property CurrentRow As DGVRow
        Get
            If _Fila < 0 OrElse _Fila >= Filas.Count Then Return Nothing
            Return Filas(_Fila)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property CurrentCell As DGVCell
        Get
            Dim Fila As DGVRow = CurrentRow
            If Fila Is Nothing OrElse _Columna < 0 OrElse _Columna >= Fila.Cells.Count Then Return Nothing
            Return Fila.Cells(_Columna)
        End Get
        Set(value As DGVCell)
            If value Is Nothing OrElse value.DataGrid IsNot Me Then Exit Property
            SetCurrentCellDirect(value.RowIndex, value.ColumnIndex)
        End Set
    End Property

    <Browsable(False)>
    Public ReadOnly Property IsOnEdit As Boolean
        Get
            Return PanelContenido.IsOnEdit
        End Get
    End Property

    ''' <summary>
    ''' Control de edición abierto sobre la celda actual, o Nothing.
    ''' </summary>
    <Browsable(False)>
    Public ReadOnly Property EditorControl As Control
        Get
            Return TryCast(PanelContenido.EditorControl, Control)
        End Get
    End Property

    Private Sub SetCurrentCellDirect(NuevaFila As Integer, NuevaColumna As Integer)
        If NuevaFila = _Fila AndAlso NuevaColumna = _Columna Then Exit Sub
        Dim Editando As Boolean = IsOnEdit
        If Editando Then CancelEdit()
        Dim CambiaFila As Boolean = NuevaFila <> _Fila
        _Fila = NuevaFila
        _Columna = NuevaColumna
        If CambiaFila AndAlso _Fila >= 0 AndAlso _Fila < Filas.Count Then
            RaiseEvent RowEnter(Me, New DGVCellEventArgs(_Fila, _Columna))
        End If
        Invalidate()
        If Editando Then BeginEdit()
    End Sub
#End Region

#Region " Geometría "
    ''' <summary>Ancho disponible para las columnas: el del control menos la barra vertical.</summary>
    Friend ReadOnly Property UsableWidth As Integer
        Get
            Return System.Math.Max(0, ClientSize.Width - If(NecesitaBarraV, BarraV.Width, 0))
        End Get
    End Property

    ''' <summary>Desplazamiento horizontal actual en pixels.</summary>
    Friend ReadOnly Property HSCrollValue As Integer
        Get
            Return If(NecesitaBarraH, BarraH.Value, 0)
        End Get
    End Property

    ''' <summary>Primera fila visible.</summary>
    Friend ReadOnly Property FirstRow As Integer
        Get
            Return If(NecesitaBarraV, BarraV.Value, 0)
        End Get
    End Property

    Friend ReadOnly Property SummaryHeight As Integer
        Get
            Return If(Columnas.ShowSummaryRow, _RowsHeight, 0)
        End Get
    End Property

    ''' <summary>Número de filas completas que caben en el área de filas.</summary>
    <Browsable(False)>
    Public ReadOnly Property RowsPerPage As Integer
        Get
            Return System.Math.Max(1, (PanelContenido.Height - SummaryHeight) \ _RowsHeight)
        End Get
    End Property

    ''' <summary>
    ''' Rectángulo de la celda en coordenadas de cliente de la cuadrícula.
    ''' </summary>
    Public Function GetCellBounds(RowIndex As Integer, ColumnIndex As Integer) As Rectangle
        Dim R As Rectangle = GetContentCellBounds(RowIndex, ColumnIndex)
        R.Offset(PanelContenido.Left, PanelContenido.Top)
        Return R
    End Function

    ''' <summary>Rectángulo de la celda en coordenadas del panel de contenido.</summary>
    Friend Function GetContentCellBounds(RowIndex As Integer, ColumnIndex As Integer) As Rectangle
        If ColumnIndex < 0 OrElse ColumnIndex >= Columnas.Count Then Return Rectangle.Empty
        Dim Col As DgvColumn = Columnas(ColumnIndex)
        Return New Rectangle(Col.RLeft, (RowIndex - FirstRow) * _RowsHeight, Col.Width, _RowsHeight)
    End Function

    ''' <summary>
    ''' Desplaza la vista hasta que la celda indicada queda visible.
    ''' </summary>
    Public Sub EnsureVisible(ColumnIndex As Integer, RowIndex As Integer)
        If NecesitaBarraV AndAlso RowIndex >= 0 AndAlso RowIndex < Filas.Count Then
            Dim Primera As Integer = BarraV.Value
            If RowIndex < Primera Then
                SetScroll(BarraV, RowIndex)
            ElseIf RowIndex > Primera + RowsPerPage - 1 Then
                SetScroll(BarraV, RowIndex - RowsPerPage + 1)
            End If
        End If
        If NecesitaBarraH AndAlso ColumnIndex >= 0 AndAlso ColumnIndex < Columnas.Count Then
            Dim Col As DgvColumn = Columnas(ColumnIndex)
            If Col.Visible Then
                If Col.Left < BarraH.Value Then
                    SetScroll(BarraH, Col.Left)
                ElseIf Col.Left + Col.Width > BarraH.Value + UsableWidth Then
                    SetScroll(BarraH, Col.Left + Col.Width - UsableWidth)
                End If
            End If
        End If
    End Sub

    Private Shared Sub SetScroll(Barra As ScrollBar, Valor As Integer)
        Dim Maximo As Integer = System.Math.Max(Barra.Minimum, Barra.Maximum - Barra.LargeChange + 1)
        Barra.Value = System.Math.Max(Barra.Minimum, System.Math.Min(Maximo, Valor))
    End Sub

    Private Sub Barra_ValueChanged(sender As Object, e As EventArgs)
        PanelContenido.ResizeEditor()
        Cabecera.Invalidate()
        PanelContenido.Invalidate()
    End Sub

    Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
        If Columnas Is Nothing OrElse PanelContenido Is Nothing Then Exit Sub
        Dim Ancho As Integer = ClientSize.Width
        Dim Alto As Integer = ClientSize.Height
        ' Las barras dependen unas de otras: se repite el cálculo hasta que se estabiliza.
        For Paso As Integer = 0 To 2
            Columnas.PerformLayout(False)
            Dim AltoFilas As Integer = Alto - _HeaderHeight - SummaryHeight - If(NecesitaBarraH, BarraH.Height, 0)
            NecesitaBarraV = Filas.Count * _RowsHeight > AltoFilas
            NecesitaBarraH = Columnas.TotalWidth > Ancho - If(NecesitaBarraV, BarraV.Width, 0)
        Next
        Columnas.PerformLayout(False)

        Dim AnchoV As Integer = If(NecesitaBarraV, BarraV.Width, 0)
        Dim AltoH As Integer = If(NecesitaBarraH, BarraH.Height, 0)
        Cabecera.SetBounds(0, 0, System.Math.Max(0, Ancho - AnchoV), _HeaderHeight)
        PanelContenido.SetBounds(0, _HeaderHeight, System.Math.Max(0, Ancho - AnchoV), System.Math.Max(0, Alto - _HeaderHeight - AltoH))

        BarraV.Visible = NecesitaBarraV
        If NecesitaBarraV Then
            BarraV.SetBounds(Ancho - AnchoV, _HeaderHeight, AnchoV, System.Math.Max(0, Alto - _HeaderHeight - AltoH))
            BarraV.Minimum = 0
            BarraV.LargeChange = RowsPerPage
            BarraV.SmallChange = 1
            BarraV.Maximum = System.Math.Max(0, Filas.Count - 1)
            SetScroll(BarraV, BarraV.Value)
        Else
            BarraV.Value = 0
        End If
        BarraH.Visible = NecesitaBarraH
        If NecesitaBarraH Then
            BarraH.SetBounds(0, Alto - AltoH, System.Math.Max(0, Ancho - AnchoV), AltoH)
            BarraH.Minimum = 0
            BarraH.LargeChange = System.Math.Max(1, UsableWidth)
            BarraH.SmallChange = 20
            BarraH.Maximum = System.Math.Max(0, Columnas.TotalWidth - 1)
            SetScroll(BarraH, BarraH.Value)
        Else
            BarraH.Value = 0
        End If

        PanelContenido.ResizeEditor()
        MyBase.OnLayout(levent)
    End Sub

    ''' <summary>
    ''' Invalidar la cuadrícula repinta también la cabecera y el contenido, que son controles
    ''' hijos.
    ''' </summary>
    Protected Overrides Sub OnInvalidated(e As InvalidateEventArgs)
        If Cabecera IsNot Nothing Then Cabecera.Invalidate()
        If PanelContenido IsNot Nothing Then PanelContenido.Invalidate()
        MyBase.OnInvalidated(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        Invalidate()
        MyBase.OnEnabledChanged(e)
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        Invalidate()
        MyBase.OnFontChanged(e)
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        If NecesitaBarraV Then
            SetScroll(BarraV, BarraV.Value - System.Math.Sign(e.Delta) * SystemInformation.MouseWheelScrollLines)
        End If
        MyBase.OnMouseWheel(e)
    End Sub

    ''' <summary>
    ''' Sitúa el punto indicado (coordenadas de cliente de la cuadrícula) en la cabecera, en una
    ''' celda, en la fila de totales, en un icono de error o en una barra de desplazamiento.
    ''' </summary>
    Public Function HitTest(X As Integer, Y As Integer) As HitTestInfo
        Dim P As New Point(X, Y)
        If NecesitaBarraV AndAlso BarraV.Bounds.Contains(P) Then Return New HitTestInfo With {.Type = DGVHitTypes.VerticalScrollBar}
        If NecesitaBarraH AndAlso BarraH.Bounds.Contains(P) Then Return New HitTestInfo With {.Type = DGVHitTypes.HorizontalScrollBar}
        If Cabecera.Bounds.Contains(P) Then Return Cabecera.HitTest(X - Cabecera.Left, Y - Cabecera.Top)
        Dim HT As New HitTestInfo
        If Not PanelContenido.Bounds.Contains(P) Then Return HT
        Dim PX As Integer = X - PanelContenido.Left
        Dim PY As Integer = Y - PanelContenido.Top
        Dim Columna As Integer = -1
        For i As Integer = 0 To Columnas.Count - 1
            Dim Col As DgvColumn = Columnas(i)
            If Col.Draw AndAlso PX >= Col.RLeft AndAlso PX < Col.RLeft + Col.Width Then Columna = i : Exit For
        Next
        If Columna < 0 Then Return HT
        If SummaryHeight > 0 AndAlso PY >= PanelContenido.Height - SummaryHeight Then
            HT.Type = DGVHitTypes.SummaryCell
            HT.ColumnIndex = Columna
            Return HT
        End If
        Dim Fila As Integer = FirstRow + PY \ _RowsHeight
        If Fila < 0 OrElse Fila >= Filas.Count Then Return HT
        HT.ColumnIndex = Columna
        HT.RowIndex = Fila
        HT.Type = DGVHitTypes.RegularCell
        Dim Celda As DGVCell = Filas(Fila).Cells(Columna)
        If Celda.ErrorText <> String.Empty Then
            Dim R As Rectangle = GetContentCellBounds(Fila, Columna)
            If PX >= R.Right - 20 Then HT.Type = DGVHitTypes.ErrorIcon
        End If
        Return HT
    End Function
#End Region

#Region " Estilos "
    ''' <summary>
    ''' Estilo completo de la cuadrícula: colores y fuente del control con DefaultCellStyle
    ''' encima. Cada llamada crea un estilo nuevo que el llamador puede modificar.
    ''' </summary>
    Friend Function GetInheritedCellStyle() As DGVCellStyle
        Dim Estilo As New DGVCellStyle With {
            .BackColor = BackColor,
            .ForeColor = ForeColor,
            .Font = CType(Font.Clone, Font),
            .Align = DGVContentAlignment.MiddleLeft,
            .BorderStyle = DGVCellStyle.BorderStyles.None}
        Estilo.InheritFrom(EstiloDefecto)
        Return Estilo
    End Function

    ''' <summary>
    ''' Estilo de una celda de fila antes de aplicar el de la propia fila y el de la celda: el de
    ''' la cuadrícula, el de las filas, el alterno en las filas impares y, por último, el de la
    ''' columna, que decide sobre todo la alineación.
    ''' </summary>
    Friend Function GetInheritedCellStyle(RowIndex As Integer, ColumnIndex As Integer) As DGVCellStyle
        Dim Estilo As DGVCellStyle = GetInheritedCellStyle()
        Estilo.InheritFrom(EstiloFilas)
        If RowIndex Mod 2 = 1 Then Estilo.InheritFrom(EstiloAlterno)
        If ColumnIndex >= 0 AndAlso ColumnIndex < Columnas.Count AndAlso Columnas(ColumnIndex).HasDefaultCellStyle Then
            Estilo.InheritFrom(Columnas(ColumnIndex).DefaultCellStyle)
        End If
        Return Estilo
    End Function

    ''' <summary>Estilo de la celda de totales de una columna.</summary>
    Friend Function GetSummaryCellStyle(Column As DgvColumn) As DGVCellStyle
        Dim Estilo As DGVCellStyle = GetInheritedCellStyle()
        If Column.HasDefaultCellStyle Then Estilo.Align = If(Column.DefaultCellStyle.Align <> DGVContentAlignment.NotSet, Column.DefaultCellStyle.Align, Estilo.Align)
        Estilo.InheritFrom(EstiloTotales)
        If Column.SummaryCell.HasStyle Then Estilo.InheritFrom(Column.SummaryCell.Style)
        Return Estilo
    End Function
#End Region

#Region " Actualizaciones "
    ''' <summary>
    ''' Mientras UpdateCount es mayor que cero no se pinta ni se recalculan totales ni se lanzan
    ''' eventos de cambio de valor. EndUpdate recalcula los totales al llegar a cero.
    ''' </summary>
    Public Sub BeginUpdate()
        _UpdateCount += 1
    End Sub

    Public Sub EndUpdate()
        If _UpdateCount > 0 Then _UpdateCount -= 1
        If _UpdateCount = 0 Then
            Filas.EnsureNewRow()
            Filas.UpdateSummary()
            PerformLayout()
            Invalidate()
        End If
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        _Initializing += 1
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        If _Initializing > 0 Then _Initializing -= 1
        If _Initializing = 0 Then
            Filas.EnsureNewRow()
            PerformLayout()
            Invalidate()
        End If
    End Sub

    Friend Sub DoCellValueChanged(ColumnIndex As Integer, RowIndex As Integer)
        If _UpdateCount > 0 OrElse ColumnIndex < 0 OrElse RowIndex < 0 Then Exit Sub
        RaiseEvent CellValueChanged(Me, New DGVCellEventArgs(RowIndex, ColumnIndex))
    End Sub

    ''' <summary>
    ''' Los manejadores de UpdateSummaryCell pueden calcular el total ellos mismos y marcar
    ''' Handled; si no, lo calcula la columna.
    ''' </summary>
    Friend Sub DoUpdateSummaryCell(ColumnIndex As Integer)
        If _UpdateCount > 0 OrElse ColumnIndex < 0 OrElse ColumnIndex >= Columnas.Count Then Exit Sub
        Dim Args As New UpdateSummaryEventArgs(ColumnIndex)
        RaiseEvent UpdateSummaryCell(Me, Args)
        If Not Args.Handled Then Columnas(ColumnIndex).DoUpdateSummaryCell()
    End Sub

    Friend Sub DoColumnWidthChanged(Column As DgvColumn)
        PanelContenido.ResizeEditor()
        RaiseEvent ColumnWidthChanged(Me, New DGVColumnEventArgs(Column))
    End Sub

    ''' <summary>
    ''' Marca como modificado el formulario contenedor si es un DataForm y la cuadrícula lo pide.
    ''' </summary>
    Private Sub MarcarFormulario()
        If Not MarkFormAsModified Then Exit Sub
        Dim Formulario As Form = FindForm()
        If Formulario IsNot Nothing AndAlso Tools.FindType(Formulario, GetType(DataForm)) Then
            DirectCast(Formulario, DataForm).Modified = True
        End If
    End Sub
#End Region

#Region " Edición "
    ''' <summary>
    ''' Una celda se puede editar si la cuadrícula, su columna y la propia celda no son de solo
    ''' lectura y la columna es visible.
    ''' </summary>
    Private Function EsEditable(RowIndex As Integer, ColumnIndex As Integer) As Boolean
        If _ReadOnly Then Return False
        If RowIndex < 0 OrElse RowIndex >= Filas.Count Then Return False
        If ColumnIndex < 0 OrElse ColumnIndex >= Columnas.Count Then Return False
        Dim Col As DgvColumn = Columnas(ColumnIndex)
        If Not Col.Draw Then Return False
        If ColumnIndex >= Filas(RowIndex).Cells.Count Then Return False
        Return Not Filas(RowIndex).Cells(ColumnIndex).ReadOnly
    End Function

    ''' <summary>
    ''' Abre el control de edición de la celda actual. Si la celda no se puede editar, la
    ''' cuadrícula se queda sin editor y recibe ella el foco.
    ''' </summary>
    Public Sub BeginEdit()
        If Filas.Count = 0 OrElse Columnas.Count = 0 Then Exit Sub
        If _Fila < 0 Then _Fila = 0
        If _Fila >= Filas.Count Then _Fila = Filas.Count - 1
        If _Columna < 0 OrElse _Columna >= Columnas.Count OrElse Not Columnas(_Columna).Draw Then
            Dim Primera As Integer = SiguienteColumna(-1, True, False)
            If Primera >= 0 Then _Columna = Primera
        End If
        ' En una cuadrícula editable la edición empieza en la primera celda editable de la fila
        ' desde la actual.
        If Not _ReadOnly AndAlso Not EsEditable(_Fila, _Columna) Then
            Dim Otra As Integer = SiguienteColumnaEnFila(_Fila, _Columna, True)
            If Otra < 0 Then Otra = SiguienteColumnaEnFila(_Fila, -1, True)
            If Otra >= 0 Then _Columna = Otra
        End If
        CerrarEditor()
        Invalidate()
        If Not EsEditable(_Fila, _Columna) Then
            If ContainsFocus AndAlso Not Focused Then Focus()
            Exit Sub
        End If

        Dim Celda As DGVCell = Filas(_Fila).Cells(_Columna)
        Dim Editor As IDGVEditingControl = TryCast(Activator.CreateInstance(Celda.EditType), IDGVEditingControl)
        If Editor Is Nothing Then Exit Sub
        Dim EditorCtl As Control = DirectCast(Editor, Control)
        Editor.DataGrid = Me
        EditorCtl.Visible = False
        If TypeOf EditorCtl Is TextBoxBase Then DirectCast(EditorCtl, TextBoxBase).BorderStyle = System.Windows.Forms.BorderStyle.None
        PanelContenido.Controls.Add(EditorCtl)
        Editor.PrepareEditingControlForEdit(Celda)
        Using Estilo As DGVCellStyle = Celda.GetInheritedCellStyle()
            If Estilo.BackColor = Color.Empty Then Estilo.BackColor = BackColor
            If Estilo.ForeColor = Color.Empty Then Estilo.ForeColor = ForeColor
            Editor.ApplyCellStyleToEditingControl(Estilo)
        End Using
        Editor.EditingControlFormattedValue = Celda.Value
        Editor.EditingControlValueChanged = False
        PanelContenido.EditorControl = Editor
        EnsureVisible(_Columna, _Fila)
        PanelContenido.ResizeEditor()
        EditorCtl.Visible = True
        If ContainsFocus OrElse Focused Then
            Editor.SetFocus()
            Editor.SelectAllText()
        End If
        Invalidate()
    End Sub

    ''' <summary>
    ''' Cierra el control de edición sin grabar lo que contenga.
    ''' </summary>
    Public Sub CancelEdit()
        Dim TeniaFoco As Boolean = PanelContenido.EditorControl IsNot Nothing AndAlso DirectCast(PanelContenido.EditorControl, Control).ContainsFocus
        CerrarEditor()
        If TeniaFoco AndAlso CanFocus Then Focus()
        Invalidate()
    End Sub

    Private Sub CerrarEditor()
        If PanelContenido Is Nothing Then Exit Sub
        Dim Editor As IDGVEditingControl = PanelContenido.EditorControl
        If Editor Is Nothing Then Exit Sub
        PanelContenido.EditorControl = Nothing
        Dim EditorCtl As Control = DirectCast(Editor, Control)
        Dim TeniaFoco As Boolean = EditorCtl.ContainsFocus
        ' El foco pasa a la cuadrícula antes de quitar el editor, para que no salte a otro control
        ' del formulario.
        If TeniaFoco AndAlso CanFocus Then Focus()
        PanelContenido.Controls.Remove(EditorCtl)
        EditorCtl.Dispose()
    End Sub

    ''' <summary>
    ''' Valida el contenido del editor y lo escribe en la celda. Orden: CellValidating (un
    ''' manejador puede cambiar NewValue, cancelar, o marcar Handled para saltarse la validación
    ''' propia del editor); Validate del editor, que si falla lanza CellValidationFails y deja la
    ''' celda con su valor anterior; escritura del valor y CellValidated. El editor sigue abierto.
    ''' </summary>
    Private Function CommitEdit() As Boolean
        Dim Editor As IDGVEditingControl = PanelContenido.EditorControl
        If Editor Is Nothing Then Return True
        If Validando Then Return False
        If _Fila < 0 OrElse _Fila >= Filas.Count OrElse _Columna < 0 OrElse _Columna >= Columnas.Count Then Return True
        Dim Fila As Integer = _Fila, Columna As Integer = _Columna
        Dim Celda As DGVCell = Filas(Fila).Cells(Columna)
        Validando = True
        Try
            Dim Original As Object = Editor.EditingControlFormattedValue
            Dim Args As New DGVCellValidatingEventArgs(Fila, Columna, Original)
            RaiseEvent CellValidating(Me, Args)
            ' Un manejador que cierra el editor (CancelEdit) y sitúa él mismo la edición en otra
            ' celda deja la cuadrícula donde la ha puesto.
            If PanelContenido.EditorControl IsNot Editor Then Return False
            If Args.Cancel Then Return False
            Dim Valor As Object
            If Args.Handled Then
                Valor = Args.NewValue
            Else
                Dim Motivo As ValidationFailsReason = Editor.Validate()
                If Motivo <> ValidationFailsReason.None Then
                    RaiseEvent CellValidationFails(Me, New CellValidationFailsEventArgs(Motivo, Columna, Fila))
                    Return False
                End If
                ' El editor puede haber normalizado el texto al validar (relleno, fecha...); si el
                ' manejador cambió el valor, manda el del manejador.
                If Object.Equals(Args.NewValue, Original) Then
                    Valor = Editor.EditingControlFormattedValue
                Else
                    Valor = Args.NewValue
                End If
            End If
            ' Una fila o celda puede haber desaparecido en los manejadores.
            If Fila >= Filas.Count OrElse Filas(Fila).Cells(Columna) IsNot Celda Then Return True
            Dim Anterior As Object = Celda.Value
            Celda.Value = Valor
            If Not Object.Equals(Anterior, Celda.Value) Then MarcarFormulario()
            Editor.EditingControlValueChanged = False
            RaiseEvent CellValidated(Me, New DGVCellEventArgs(Fila, Columna))
            Return True
        Finally
            Validando = False
        End Try
    End Function

    ''' <summary>
    ''' Hace actual la celda indicada: valida la edición en curso y, si se cambia de fila, la
    ''' fila que se deja (RowValidating). Devuelve False si alguna validación lo impide.
    ''' </summary>
    Friend Function MoveTo(NuevaFila As Integer, NuevaColumna As Integer) As Boolean
        If Filas.Count = 0 Then Return False
        NuevaFila = System.Math.Max(0, System.Math.Min(Filas.Count - 1, NuevaFila))
        If NuevaColumna < 0 OrElse NuevaColumna >= Columnas.Count Then NuevaColumna = _Columna
        If Not CommitEdit() Then Return False
        Dim CambiaFila As Boolean = NuevaFila <> _Fila
        If CambiaFila AndAlso _Fila >= 0 AndAlso _Fila < Filas.Count Then
            Dim ArgsFila As New DGVRowValidatingEventArgs(_Fila)
            RaiseEvent RowValidating(Me, ArgsFila)
            If ArgsFila.Cancel Then Return False
        End If
        If NuevaFila >= Filas.Count Then NuevaFila = Filas.Count - 1
        CerrarEditor()
        _Fila = NuevaFila
        _Columna = NuevaColumna
        If CambiaFila Then RaiseEvent RowEnter(Me, New DGVCellEventArgs(_Fila, _Columna))
        EnsureVisible(_Columna, _Fila)
        BeginEdit()
        Return True
    End Function

    ''' <summary>
    ''' Siguiente (o anterior) columna visible a partir de Desde; con SoloEditables salta las de
    ''' solo lectura de la fila actual. -1 si no hay ninguna.
    ''' </summary>
    Private Function SiguienteColumna(Desde As Integer, Adelante As Boolean, SoloEditables As Boolean) As Integer
        Dim Paso As Integer = If(Adelante, 1, -1)
        Dim i As Integer = Desde + Paso
        While i >= 0 AndAlso i < Columnas.Count
            If Columnas(i).Draw AndAlso (Not SoloEditables OrElse EsEditable(_Fila, i)) Then Return i
            i += Paso
        End While
        Return -1
    End Function

    Private Function SiguienteColumnaEnFila(Fila As Integer, Desde As Integer, Adelante As Boolean) As Integer
        Dim Paso As Integer = If(Adelante, 1, -1)
        Dim i As Integer = Desde + Paso
        While i >= 0 AndAlso i < Columnas.Count
            If Columnas(i).Draw AndAlso (_ReadOnly OrElse EsEditable(Fila, i)) Then Return i
            i += Paso
        End While
        Return -1
    End Function

    ''' <summary>
    ''' Tab e Intro: siguiente celda editable, pasando a la fila siguiente al acabar la fila. Al
    ''' salir de la última celda el foco pasa al control siguiente del formulario.
    ''' </summary>
    Private Function MoverCelda(Adelante As Boolean) As Boolean
        Dim Fila As Integer = _Fila
        Dim Col As Integer = SiguienteColumnaEnFila(Fila, _Columna, Adelante)
        While Col < 0
            Fila += If(Adelante, 1, -1)
            If Fila < 0 OrElse Fila >= Filas.Count Then Exit While
            Col = SiguienteColumnaEnFila(Fila, If(Adelante, -1, Columnas.Count), Adelante)
        End While
        If Col >= 0 AndAlso Fila >= 0 AndAlso Fila < Filas.Count Then Return MoveTo(Fila, Col)
        ' Fuera de la cuadrícula: se valida y se deja el foco al siguiente control.
        If Not CommitEdit() Then Return True
        If Parent IsNot Nothing Then Parent.SelectNextControl(Me, Adelante, True, True, True)
        Return True
    End Function

    ''' <summary>
    ''' Comprueba los campos obligatorios de todas las filas (salvo la nueva) y lanza
    ''' RowValidating en cada una. Devuelve False si alguna falla.
    ''' </summary>
    Public Function ValidateAllRows() As Boolean
        If Not CommitEdit() Then Return False
        Dim Resultado As Boolean = ComprobarObligatorios()
        For i As Integer = 0 To Filas.Count - 1
            Dim Args As New DGVRowValidatingEventArgs(i)
            RaiseEvent RowValidating(Me, Args)
            If Args.Cancel Then Resultado = False
        Next
        Return Resultado
    End Function

    Private Function ComprobarObligatorios() As Boolean
        Dim Resultado As Boolean = True
        For i As Integer = 0 To Filas.Count - 1
            Dim Fila As DGVRow = Filas(i)
            If Fila.IsNewRow Then Continue For
            For c As Integer = 0 To Fila.Cells.Count - 1
                Dim Celda As DGVCell = Fila.Cells(c)
                If Not Celda.IsRequired Then Continue For
                Dim V As Object = Celda.Value
                If V Is Nothing OrElse IsDBNull(V) OrElse (TypeOf V Is String AndAlso CStr(V) = String.Empty) Then
                    RaiseEvent CellValidationFails(Me, New CellValidationFailsEventArgs(ValidationFailsReason.IsRequired, c, i))
                    Resultado = False
                End If
            Next
        Next
        Return Resultado
    End Function

    ''' <summary>
    ''' Al perder el foco (o en ValidateChildren) se valida la celda en edición, la fila actual y
    ''' los campos obligatorios de todas las filas.
    ''' </summary>
    Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
        ' Mono validates the focused grid while its form is disposed (removed from its tab), as IDTextBox.OnValidating notes.
        If FindForm()?.Disposing Then Return
        If Not CommitEdit() Then
            e.Cancel = True
        ElseIf Not ComprobarObligatorios() Then
            e.Cancel = True
        ElseIf _Fila >= 0 AndAlso _Fila < Filas.Count Then
            Dim Args As New DGVRowValidatingEventArgs(_Fila)
            RaiseEvent RowValidating(Me, Args)
            If Args.Cancel Then e.Cancel = True
        End If
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub OnEnter(e As EventArgs)
        MyBase.OnEnter(e)
        If Not IsOnEdit Then BeginEdit()
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        Dim Editor As IDGVEditingControl = PanelContenido.EditorControl
        If Editor IsNot Nothing AndAlso Not DirectCast(Editor, Control).ContainsFocus Then Editor.SetFocus()
        Invalidate()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        Invalidate()
    End Sub
#End Region

#Region " Filas: borrar y duplicar "
    ''' <summary>
    ''' Borra la fila actual a petición del usuario. RowRemoving puede cancelarlo.
    ''' </summary>
    Private Sub BorrarFilaActual()
        If Not AllowUserToDeleteRows OrElse _ReadOnly Then Exit Sub
        Dim Fila As DGVRow = CurrentRow
        If Fila Is Nothing OrElse Fila.IsNewRow Then Exit Sub
        Dim Args As New System.ComponentModel.CancelEventArgs
        RaiseEvent RowRemoving(Me, Args)
        If Args.Cancel Then Exit Sub
        CerrarEditor()
        AddRowToDeletedList(Fila)
        Filas.Remove(Fila)
        RaiseEvent RowRemoved(Me, New DgvRowRemovedEventArgs(Fila))
        MarcarFormulario()
        If _Fila >= Filas.Count Then _Fila = Filas.Count - 1
        If _Fila >= 0 Then RaiseEvent RowEnter(Me, New DGVCellEventArgs(_Fila, _Columna))
        BeginEdit()
    End Sub

    ''' <summary>
    ''' Inserta bajo la fila actual una copia de sus valores.
    ''' </summary>
    Private Sub DuplicarFilaActual()
        If Not AllowUserToCloneRow OrElse _ReadOnly Then Exit Sub
        Dim Fila As DGVRow = CurrentRow
        If Fila Is Nothing OrElse Fila.IsNewRow Then Exit Sub
        If Not CommitEdit() Then Exit Sub
        CerrarEditor()
        Dim Copia As DGVRow = DirectCast(Fila.Clone, DGVRow)
        Filas.Insert(_Fila + 1, Copia)
        MarcarFormulario()
        MoveTo(_Fila + 1, _Columna)
    End Sub

    ''' <summary>
    ''' Ordena por la columna indicada, alternando el sentido si ya estaba ordenada por ella. -1
    ''' quita la marca de orden.
    ''' </summary>
    Public Sub Sort(ColumnIndex As Integer)
        If ColumnIndex < 0 OrElse ColumnIndex >= Columnas.Count Then
            _SortedColumn = -1
            _SortedDirection = ListSortDirection.Ascending
            Invalidate()
            Exit Sub
        End If
        Dim Sentido As ListSortDirection = ListSortDirection.Ascending
        If _SortedColumn = ColumnIndex AndAlso _SortedDirection = ListSortDirection.Ascending Then Sentido = ListSortDirection.Descending
        Sort(ColumnIndex, Sentido)
    End Sub

    Public Sub Sort(Column As DgvColumn, Direction As ListSortDirection)
        Sort(Column.ColumnIndex, Direction)
    End Sub

    Public Sub Sort(ColumnIndex As Integer, Direction As ListSortDirection)
        If ColumnIndex < 0 OrElse ColumnIndex >= Columnas.Count Then Exit Sub
        Dim Editando As Boolean = IsOnEdit
        If Editando AndAlso Not CommitEdit() Then Exit Sub
        Dim Actual As DGVRow = CurrentRow
        CerrarEditor()
        Filas.Sort(ColumnIndex, Direction)
        _SortedColumn = ColumnIndex
        _SortedDirection = Direction
        If Actual IsNot Nothing AndAlso Actual.RowIndex >= 0 Then _Fila = Actual.RowIndex
        Invalidate()
        If Editando Then BeginEdit()
    End Sub
#End Region

#Region " Teclado "
    ''' <summary>
    ''' Teclas que la cuadrícula usa para moverse y editar.
    ''' </summary>
    Private Function CuadriculaQuiereTecla(keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Tab, Keys.Tab Or Keys.Shift, Keys.Enter, Keys.Escape,
                 Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown,
                 Keys.Delete Or Keys.Control, Keys.Insert Or Keys.Control
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Las teclas pulsadas en el editor pasan por aquí antes de llegar a él: primero CellKeyDown,
    ''' y luego el editor decide con EditingControlWantsInputKey si se queda la tecla o la procesa
    ''' la cuadrícula.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Const WM_KEYDOWN As Integer = &H100, WM_SYSKEYDOWN As Integer = &H104
        Dim Editor As IDGVEditingControl = PanelContenido.EditorControl
        If (msg.Msg = WM_KEYDOWN OrElse msg.Msg = WM_SYSKEYDOWN) AndAlso Editor IsNot Nothing AndAlso DirectCast(Editor, Control).ContainsFocus Then
            Dim Args As New DGVCellKeyEventArgs(_Fila, _Columna, keyData)
            RaiseEvent CellKeyDown(Me, Args)
            If Args.Handled Then Return True
            Dim Quiere As Boolean = CuadriculaQuiereTecla(keyData)
            If Not Editor.EditingControlWantsInputKey(keyData, Quiere) AndAlso Quiere Then
                If ProcesarTecla(keyData) Then Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown
                Return True
        End Select
        Return MyBase.IsInputKey(keyData)
    End Function

    ''' <summary>
    ''' Teclas recibidas por la propia cuadrícula, cuando no hay editor abierto.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If CurrentCell IsNot Nothing Then
            Dim Args As New DGVCellKeyEventArgs(_Fila, _Columna, e.KeyData)
            RaiseEvent CellKeyDown(Me, Args)
            If Args.Handled Then
                e.Handled = True
                e.SuppressKeyPress = Args.SuppressKeyPress
                Exit Sub
            End If
        End If
        MyBase.OnKeyDown(e)
        If e.Handled Then Exit Sub
        If CuadriculaQuiereTecla(e.KeyData) AndAlso ProcesarTecla(e.KeyData) Then
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Function ProcesarTecla(keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Tab, Keys.Enter
                Return MoverCelda(True)
            Case Keys.Tab Or Keys.Shift
                Return MoverCelda(False)
            Case Keys.Up
                If _Fila > 0 Then MoveTo(_Fila - 1, _Columna)
                Return True
            Case Keys.Down
                If _Fila < Filas.Count - 1 Then MoveTo(_Fila + 1, _Columna)
                Return True
            Case Keys.PageUp
                MoveTo(_Fila - RowsPerPage, _Columna)
                Return True
            Case Keys.PageDown
                MoveTo(_Fila + RowsPerPage, _Columna)
                Return True
            Case Keys.Left, Keys.Right
                Dim Col As Integer = SiguienteColumna(_Columna, keyData = Keys.Right, False)
                If Col >= 0 Then MoveTo(_Fila, Col)
                Return True
            Case Keys.Escape
                ' Escape devuelve al editor el valor de la celda; si no había cambios la tecla
                ' sigue su camino (botón Cancelar del formulario).
                Dim Editor As IDGVEditingControl = PanelContenido.EditorControl
                If Editor Is Nothing OrElse CurrentCell Is Nothing OrElse Not Editor.EditingControlValueChanged Then Return False
                Editor.EditingControlFormattedValue = CurrentCell.Value
                Editor.EditingControlValueChanged = False
                Editor.SelectAllText()
                Return True
            Case Keys.Delete Or Keys.Control
                BorrarFilaActual()
                Return True
            Case Keys.Insert Or Keys.Control
                DuplicarFilaActual()
                Return True
        End Select
        Return False
    End Function
#End Region

#Region " Ratón (llamado desde el panel de contenido) "
    Friend Sub ContentMouseDown(e As MouseEventArgs)
        If Not Focused AndAlso Not ContainsFocus AndAlso CanFocus Then
            ' El foco entra primero en la cuadrícula; si la validación del control anterior lo
            ' impide, no se cambia de celda.
            Focus()
            If Not ContainsFocus Then Exit Sub
        End If
        Dim HT As HitTestInfo = HitTest(e.X + PanelContenido.Left, e.Y + PanelContenido.Top)
        If HT.Type <> DGVHitTypes.RegularCell AndAlso HT.Type <> DGVHitTypes.ErrorIcon Then Exit Sub
        If HT.RowIndex = _Fila AndAlso HT.ColumnIndex = _Columna AndAlso IsOnEdit Then Exit Sub
        MoveTo(HT.RowIndex, HT.ColumnIndex)
    End Sub

    Friend Sub ContentMouseClick(e As MouseEventArgs)
        Dim HT As HitTestInfo = HitTest(e.X + PanelContenido.Left, e.Y + PanelContenido.Top)
        OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, e.X + PanelContenido.Left, e.Y + PanelContenido.Top, e.Delta))
        If HT.RowIndex >= 0 AndAlso HT.ColumnIndex >= 0 AndAlso HT.RowIndex = _Fila Then
            RaiseEvent CellClick(Me, New DGVCellEventArgs(HT.RowIndex, HT.ColumnIndex))
        End If
    End Sub

    Friend Sub ContentMouseDoubleClick(e As MouseEventArgs)
        Dim HT As HitTestInfo = HitTest(e.X + PanelContenido.Left, e.Y + PanelContenido.Top)
        If HT.RowIndex >= 0 AndAlso HT.ColumnIndex >= 0 Then
            RaiseEvent CellDoubleClick(Me, New DGVCellEventArgs(HT.RowIndex, HT.ColumnIndex))
        End If
    End Sub

    ''' <summary>
    ''' Pulsación del botón de la celda en edición. Si ningún manejador marca Handled, el editor
    ''' que sabe buscar (IDbSearch) abre su búsqueda.
    ''' </summary>
    Friend Sub ButtonClicked(e As MouseEventArgs)
        If CurrentCell Is Nothing Then Exit Sub
        Dim Args As New CellButtonClickEventArgs(e, _Fila, _Columna)
        RaiseEvent CellButtonClick(Me, Args)
        If Args.Handled Then Exit Sub
        Dim Buscador As IDbSearch = TryCast(PanelContenido.EditorControl, IDbSearch)
        If Buscador IsNot Nothing Then Buscador.Search()
    End Sub
#End Region

#Region " HitTestInfo "
    ''' <summary>
    ''' Resultado de HitTest. Los índices valen -1 cuando no se aplican.
    ''' </summary>
    Public Class HitTestInfo
        Public Property Type As DGVHitTypes = DGVHitTypes.ControlMargin
        Public Property RowIndex As Integer = -1
        Public Property ColumnIndex As Integer = -1
        ''' <summary>Columna cuyo borde derecho está bajo el puntero (redimensionar).</summary>
        Public Property SizingColumn As Integer = -1
        ''' <summary>Columna visible de ancho cero que se puede recuperar arrastrando.</summary>
        Public Property RecoveringColumn As Integer = -1
    End Class
#End Region

End Class
End Namespace
