Imports System.ComponentModel
Imports Pribeza.WinForms
Imports Pribeza.Licensing
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Data.Common
Imports Pribeza.Data.Exceptions

Namespace Data
''' <summary>
''' Esta clase contiene todo el comportamiento necesario para la obtención de los datos requeridos
''' </summary>
Public Class ReportDefinition
    Implements IDisposable

    ''' <summary>
    ''' Se lanza tras generarse el SQL definitivo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Event ResultPreview(sender As Object, e As ResultPreviewEventArgs)

    ''' <summary>
    ''' Dispara el evento ResultPreview
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overridable Sub OnResultPreview(e As ResultPreviewEventArgs)
        RaiseEvent ResultPreview(Me, e)
    End Sub

    ''' <summary>
    ''' Se lanza tras un cambio en el contenido de un Objeto Filter en el DGVFiltros
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">Contiene información del origen del evento</param>
    Public Event FilterValueChanged(sender As Object, e As FilterValueChangedEventArgs)

    ''' <summary>
    ''' Dispara el evento FilterValueChanged
    ''' </summary>
    ''' <param name="e">Contiene información del origen del evento</param>
    Public Overridable Sub OnFilterValueChanged(e As FilterValueChangedEventArgs)
        RaiseEvent FilterValueChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Representa la información del filtro cuyo contenido ha cambiado
    ''' </summary>
    Public Class FilterValueChangedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Carries the grid and the cell coordinates of a changed filter; the filter itself is read
        ''' from the row's Tag when requested.
        ''' </summary>
        Private _ColumnIndex As Integer
        Private _RowIndex As Integer
        Private _DGV As DGV

        Sub New(DGV As DGV, RowIndex As Integer, ColumnIndex As Integer)
            _DGV = DGV
            _RowIndex = RowIndex
            _ColumnIndex = ColumnIndex
        End Sub

        ''' <summary>
        ''' Columna perteneciente al filtro cambiado
        ''' </summary>
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return _ColumnIndex
            End Get
        End Property

        ''' <summary>
        ''' Fila perteneciente al filtro cambiado
        ''' </summary>
        Public ReadOnly Property RowIndex As Integer
            Get
                Return _RowIndex
            End Get
        End Property

        ''' <summary>
        ''' Filtro cuyo valor ha cambiado
        ''' </summary>
        Public ReadOnly Property Filter As SearchField
            Get
                ' The row's Tag is converted to SearchField. A row without a Tag gives Nothing,
                ' and a Tag of another type throws InvalidCastException. RowIndex must be a valid
                ' row of the grid.
                Return DGV.Rows(RowIndex).Tag
            End Get
        End Property

        ''' <summary>
        ''' DGVFiltros
        ''' </summary>
        Public ReadOnly Property DGV As DGV
            Get
                Return _DGV
            End Get
        End Property

        ''' <summary>
        ''' Obtiene la celda asociada a un filtro dado
        ''' </summary>
        ''' <param name="Filter">Filtro</param>
        ''' <returns>DGVCell o Nothing si el filtro no está asociado a la tabla.</returns>
        Public Function GetDGVCell(Filter As SearchField) As DGVCell
            For Each row As DGVRow In DGV.Rows
                ' Matching is by reference, so only a row tagged with this exact instance matches,
                ' and the first such row wins.
                If row.Tag IsNot Nothing AndAlso row.Tag Is Filter Then
                    ' The third cell of the row is returned, so the grid must keep the filter's
                    ' cell at index 2.
                    Return row.Cells(2)
                End If
            Next
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' Identifica el Objeto conexión utilizado por el objeto.
    ''' </summary>
    ''' <returns><see cref="Pribeza.Data.IConn"/></returns>
    Public ReadOnly Property Connection As IConn

    ''' <summary>
    ''' Lista que contiene los objetos de búsqueda de la condición Where
    ''' </summary>
    Private FiltrosWhere As New List(Of SearchField)

    ''' <summary>
    ''' Lista que contiene los objetos de búsqueda de la condición Having
    ''' </summary>
    Private FiltrosHaving As New List(Of SearchField)

    ''' <summary>
    ''' Lista con las relaciones a tener en cuenta durante la creación del Dataset
    ''' </summary>
    Private Relaciones As New SearchRelationCollection

    ''' <summary>
    ''' Lista que contiene los objetos de busqueda cuyos valores han de mostrarse en la búsqueda
    ''' </summary>
    Private Resultados As New Collection(Of SearchResult)

    ''' <summary>
    ''' Campos por los que ordenar la búsqueda
    ''' </summary>
    Private Orden As New List(Of SortField)

    ''' <summary>
    ''' Campos por los que agrupar la búsqueda
    ''' </summary>
    Private Agrupar As New List(Of String)

    ''' <summary>
    ''' Representa el tipo de la ventana a Mostrar
    ''' </summary>
    Private Ventana As Type = GetType(FindWindow)

    ''' <summary>
    ''' Contiene el nombre de la tabla receptora de la búsqueda
    ''' </summary>
    Private Tabla As String = Nothing

    ''' <summary>
    ''' Nombre de la tabla receptoras
    ''' </summary>
    Private _DataSetName As String = Nothing

    ''' <summary>
    ''' Titulo de la ventana a mostrar
    ''' </summary>
    Private Titulo As String = String.Empty

    ''' <summary>
    ''' Campos Extensores. Campos adicionales no contemplados en la búsqueda
    ''' </summary>
    Private Extensiones As New List(Of ReportDataSource)

    ''' <summary>
    ''' Esquema
    ''' </summary>
    Private Esquema As String = String.Empty

    ''' <summary>
    ''' Alias
    ''' </summary>
    Private Apodo As String = String.Empty

    ''' <summary>
    ''' Parámetros creados por el programador
    ''' </summary>
    Private _CustomParams As New List(Of DbParameter)

    ''' <summary>
    ''' Objeto <see cref="ListViewItem"/> obtenido por el Método <see cref="ToSmallList(ByRef String)"/>
    ''' </summary>
    Private LastSmallListItem As ListViewItem

    ''' <summary>
    ''' Formulario de Búsqueda
    ''' </summary>
    Private SearchDialog As IFindWindow

    ''' <summary>
    ''' Bloqueo del cuadro de diálogo
    ''' </summary>
    Private BloqueoFiltrosPersonalizados As Boolean = False

    ''' <summary>
    ''' Inicia la configuración necesaria como el identificador de tabla o el objeto conexión
    ''' </summary>
    ''' <param name="Conexion">Conexión</param>
    ''' <param name="TableName">Tabla</param>
    Public Sub New(Conexion As IConn, TableName As String)
        Me.New(Conexion, TableName, String.Empty)
    End Sub

    ''' <summary>
    ''' Inicia la configuración necesaria como el identificador de tabla o el objeto conexión
    ''' </summary>
    ''' <param name="Conexion">Conexión</param>
    ''' <param name="TableName">Tabla</param>
    ''' <param name="Schema">Esquema</param>
    Public Sub New(Conexion As IConn, TableName As String, Schema As String)
        ' Runs before any field is assigned, so if it throws, no instance is created. The
        ' two-argument constructor reaches it through this one.
        VerifyActivation()
        _Connection = Conexion
        Tabla = TableName
        Esquema = Schema
    End Sub

    ''' <summary>
    ''' Inicia la configuración necesaria como el identificador de tabla o el objeto conexión
    ''' </summary>
    ''' <param name="Conexion">Conexión</param>
    ''' <param name="TableName">Tabla</param>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="Alias">Alias</param>
    Public Sub New(Conexion As IConn, TableName As String, Schema As String, [Alias] As String)
        ' Repeats the check of the three-argument constructor, which this one does not call.
        VerifyActivation()
        _Connection = Conexion
        Tabla = TableName
        Esquema = Schema
        ' Goes through the Alias property, so an empty value keeps the fallback to the bracketed
        ' table name.
        Me.Alias = [Alias]
    End Sub

    ''' <summary>
    ''' Este campo pude usarse para marcar las instancias de clase que deben ser usadas para mostrar al usuario
    ''' </summary>
    Public Property Tag As Object

    ''' <summary>
    ''' Obtiene el alias asignado a la tabla receptora
    ''' </summary>
    ''' <returns></returns>
    Public Property [Alias] As String
        Get
            ' Nothing and an empty string both fall back to the bracketed table name, since VB
            ' compares Nothing as equal to String.Empty. For table Clientes the alias is
            ' [Clientes], so this getter never returns an empty string.
            If Apodo = String.Empty Then
                Return "[" & TableName & "]"
            Else
                Return Apodo
            End If
        End Get
        Set(value As String)
            Apodo = value
        End Set
    End Property

    ''' <summary>
    ''' Nombre de los <see cref="DataTable"/> generados en los Datasets
    ''' </summary>
    Public Property DataSetName As String
        Get
            ' Only Nothing falls back to TableName; an empty string set here is kept as the name.
            If _DataSetName IsNot Nothing Then
                Return _DataSetName
            Else
                Return TableName
            End If
        End Get
        Set(value As String)
            _DataSetName = value
        End Set
    End Property

    ''' <summary>
    ''' obtiene o establece El nombre Completo de la Tabla. Adaptado a la sintaxis de SQL
    ''' </summary>
    ''' <returns>Cadena formateada con el esquema y el nombre de tabla correspondiente</returns>
    Public ReadOnly Property SQLTableName()
        Get
            ' A schema of Nothing or empty is left out. Schema dbo and table Clientes give
            ' [dbo].[Clientes], and no schema gives [Clientes].
            If Esquema = String.Empty Then
                Return String.Format("[{0}]", Tabla)
            Else
                Return String.Format("[{0}].[{1}]", Esquema, Tabla)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Obtiene o establece el nombre del esquema
    ''' </summary>
    ''' <returns>String</returns>
    Public Property Schema As String
        Get
            Return Esquema
        End Get
        Set(value As String)
            Esquema = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene una colección que contiene las Tablas 
    ''' </summary>
    ''' <returns>Colección</returns>
    Public ReadOnly Property ReportTables As List(Of ReportDataSource)
        Get
            Return Extensiones
        End Get
    End Property

    ''' <summary>
    ''' Obtiene o asigna el titulo de la ventana donde se mostrarán los resultados
    ''' </summary>
    ''' <returns>String</returns>
    Public Property Title As String
        Get
            Return Titulo
        End Get
        Set(value As String)
            Titulo = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o Asigna el tipo de la ventana donde se mostrarán los resultados de la búsqueda
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property Window As Type
        Get
            Return Ventana
        End Get
        Set(value As Type)
            ' Only types implementing IFindWindow are accepted, and Nothing also fails this check
            ' and throws. The type is read only when the dialog is first created, so a change
            ' after that does not affect the existing dialog.
            If Not GetType(IFindWindow).IsAssignableFrom(value) Then
                Throw New ArgumentException("El tipo indicado no deriva del Tipo FindWindow")
            End If
            Ventana = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene la colección de campos por los que ordenar la búsqueda
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable ReadOnly Property SortBy As List(Of SortField)
        Get
            Return Orden
        End Get
    End Property

    ''' <summary>
    ''' Obtiene la colección de campos por los que agrupar la búsqueda
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable ReadOnly Property GroupBy As List(Of String)
        Get
            Return Agrupar
        End Get
    End Property

    ''' <summary>
    ''' Obtiene la lista de objetos de búsqueda cuyos valores han de mostrarse en pantalla
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable ReadOnly Property Results As Collection(Of SearchResult)
        Get
            Return Resultados
        End Get
    End Property

    ''' <summary>
    ''' Obtiene la colección que especifica las tablas relacionadas con nuestra tabla receptora
    ''' </summary>
    Public Overridable ReadOnly Property Relations As SearchRelationCollection
        Get
            Return Relaciones
        End Get
    End Property

    ''' <summary>
    ''' Obtiene la lista de objetos de búsqueda 
    ''' </summary>
    Public Overridable ReadOnly Property Fields As List(Of SearchField)
        Get
            Return FiltrosWhere
        End Get
    End Property

    ''' <summary>
    ''' Obtiene los campos Having
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable ReadOnly Property Having As List(Of SearchField)
        Get
            Return FiltrosHaving
        End Get
    End Property

    ''' <summary>
    ''' Obtiene o modifica el nombre de la tabla a consultar
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Overridable Property TableName As String
        Get
            Return Tabla
        End Get
        Set(value As String)
            Tabla = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece un sentencia SQL personalizada a insertar entre paréntesis en la cláusula FROM
    ''' </summary>
    Public Property CustomQuery As String

    ''' <summary>
    ''' Obtiene o establece si la consulta debe contener la cláusula DISTINCT.
    ''' </summary>
    Public Property Distinct As Boolean = False

    ''' <summary>
    ''' Parámetros creados por el programador
    ''' </summary>
    ''' <example>
    ''' <code language="vbnet">
    ''' Dim Rd As New ReportDefinition(My.Connection, "CtCtes")
    ''' Rd.CustomParams.Add(My.Connection.CreateParam("SessionID", "14574787"))
    ''' Dim SQL = Rd.GetSQLSentence(False, Nothing)
    ''' </code>
    ''' </example>
    Public ReadOnly Property CustomParams As List(Of DbParameter)
        Get
            Return _CustomParams
        End Get
    End Property

    ''' <summary>
    ''' Obtiene un valor que indica si los filtros han de ser inmutables al estado inicial indicado en la propiedad
    ''' <see cref="DefaultValue"/>
    ''' </summary>
    ''' <returns></returns>
    Public Overridable Property BlockFilters As Boolean
        Get
            Return BloqueoFiltrosPersonalizados
        End Get
        Set(value As Boolean)
            BloqueoFiltrosPersonalizados = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene el tipo de pivot
    ''' </summary>
    ''' <returns></returns>
    Public Property Pivot As Pivot

    ''' <summary>
    ''' Solicita la consulta SQL 
    ''' </summary>
    ''' <param name="ShowDialog">Indica si se ha de mostrar el formulario de busqueda</param>
    ''' <param name="Parent">Formulario base que actuará como padre del formulario de búsqueda, o Nothing.</param>
    Public Function GetSQLSentence(ShowDialog As Boolean, Parent As Form) As String
        Return GetSQLSentence(ShowDialog, Parent, Nothing)
    End Function

    ''' <summary>
    ''' Solicita la consulta SQL 
    ''' </summary>
    ''' <param name="ShowDialog">Indica si se ha de mostrar el formulario de busqueda</param>
    ''' <param name="Parent">Formulario base que actuará como padre del formulario de búsqueda, o Nothing.</param>
    ''' <param name="Params">Lista de parametros lista para rellenar</param>
    Public Function GetSQLSentence(ShowDialog As Boolean, Parent As Form, Params As List(Of DbParameter)) As String
        If Params IsNot Nothing Then
            ' The custom parameters are appended on every call, so a list reused between calls
            ' gets them twice. When Params is Nothing they are not collected anywhere, and the
            ' caller has to supply them.
            Params.AddRange(Me._CustomParams.ToArray)
        End If
        Dim tablas As New Dictionary(Of String, String)
        Dim SQL As String
        If Not ShowDialog Then
            SQL = GetSQLSentence(tablas, Params)
        Else
            SQL = Me.ShowDialog(Parent, tablas, Params)
            ' A cancelled dialog returns before ResultPreview is raised.
            If SQL Is Nothing Then Return Nothing
        End If
        ' Handlers of ResultPreview may replace e.SQL or set Cancel. The returned text is e.SQL,
        ' not the locally built SQL, and a cancel gives Nothing just like a cancelled dialog.
        Dim e As New ResultPreviewEventArgs(Me, SQL, Params)
        OnResultPreview(e)
        If e.Cancel Then Return Nothing
        Return e.SQL
    End Function

    ''' <summary>
    ''' Solicita la cláusula WHERE
    ''' </summary>
    ''' <param name="ShowDialog">Indica si se ha de mostrar el formulario de busqueda</param>
    ''' <param name="Parent">Formulario base que actuará como padre del formulario de búsqueda, o Nothing.</param>
    ''' <param name="params">Lista de parámetros que contendrá su formato correcto</param>
    ''' <param name="DcTablas">Contendrá las tablas y su Nombre (o alias) asociado una vez ejecutado el método</param>
    Public Function GetWhereClausule(ShowDialog As Boolean,
                                     Parent As Form,
                                     DcTablas As Dictionary(Of String, String),
                                     params As List(Of DbParameter)
                                     ) As String
        If params IsNot Nothing Then params.AddRange(Me._CustomParams.ToArray)
        ' The dialog is shown only so the user can set filter values. The full sentence it returns
        ' is discarded, and only the WHERE clause below is built from the updated filters.
        If ShowDialog AndAlso Me.ShowDialog(Parent, DcTablas, params) Is Nothing Then Return Nothing
        Dim SQL As String = Connection.GetWhereClausule(params, DcTablas, FiltrosWhere.ToArray)
        Dim e As New ResultPreviewEventArgs(Me, SQL, params)
        OnResultPreview(e)
        If e.Cancel Then Return Nothing
        Return e.SQL
    End Function

    ''' <summary>
    ''' Accede a la información del usuario y devuelve la información siguiendo las preferencias del mismo
    ''' </summary>
    ''' <param name="ShowDialog">Indica si mostrar el formulario de Búsqueda.</param>
    ''' <returns><see cref="DbDataReader"/></returns>
    Public Function CreateReader(ShowDialog As Boolean, Parent As Form) As DbDataReader
        Dim Params As New List(Of DbParameter)
        Dim SQL As String = GetSQLSentence(ShowDialog, Parent, Params)
        If SQL Is Nothing Then Return Nothing
        ' Params has been filled by GetSQLSentence, custom parameters included, and is sent with
        ' the sentence.
        Return Connection.ExecuteRead(SQL, Params.ToArray)
    End Function

    ''' <summary>
    ''' Accede a la información del usuario y devuelve la información siguiendo las preferencias del mismo
    ''' </summary>
    ''' <param name="ShowDialog">Indica si mostrar el formulario de Búsqueda.</param>
    ''' <returns><see cref="DataSet"/></returns>
    Public Function CreateDataSet(ShowDialog As Boolean, Optional Parent As Form = Nothing, Optional EnforceConstraints As Boolean = True) As DataSet
        Dim Sources As New List(Of ReportDataSource)
        Dim Params As New List(Of DbParameter)
        Dim SQL As String = GetSQLSentence(ShowDialog, Parent, Params)
        If SQL Is Nothing Then Return Nothing
        ' With TableName set to Nothing, the main query is still generated and the dialog still
        ' shown, but the query is not loaded. The DataSet then contains only the ReportTables
        ' sources.
        If TableName IsNot Nothing Then Sources.Add(New ReportDataSource(SQL, DataSetName, Params.ToArray))
        Sources.AddRange(Extensiones)
        Dim ds As New DataSet With {.EnforceConstraints = EnforceConstraints}
        For Each source In Sources
            ' Loading is all or nothing: the first source that fails disposes the whole DataSet,
            ' and the method returns Nothing.
            If Not source.AddDataTable(Connection, ds) Then
                ds.Dispose()
                Return Nothing
            End If
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Accede a la información del usuario y devuelve la información siguiendo las preferencias del mismo
    ''' </summary>
    ''' <param name="ShowDialog">Indica si mostrar el formulario de Búsqueda.</param>
    ''' <returns><see cref="Data.DataTable"/></returns>
    Public Function CreateDataTable(ShowDialog As Boolean, Optional Parent As Form = Nothing) As System.Data.DataTable
        Dim Params As New List(Of DbParameter)
        Dim SQL As String = GetSQLSentence(ShowDialog, Parent, Params)
        If SQL Is Nothing Then Return Nothing
        ''Obtenemos el DataReader...
        Using dr As IDataReader = Connection.ExecuteRead(SQL, Params.ToArray)
            ' A reader of Nothing from the connection gives Nothing instead of an empty table.
            If dr Is Nothing Then Return Nothing
            ''Obtenemos un DataTable con los datos obtenidos del DataReader...
            Dim dt As New System.Data.DataTable(TableName)
            dt.Load(dr)
            Return dt
        End Using
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String) As Boolean
        ' Overloads without MaxSize limit the window to 600 by 200.
        Return ToSmallList(Result, Nothing, New Size(600, 200), Nothing)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="Parent"></param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, Parent As Form) As Boolean
        Return ToSmallList(Result, Nothing, New Size(600, 200), Parent)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="Location">Punto, relativo a la esquina superior Izquierda de la pantalla, en cuyas coordenadas será ubicado</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, Location? As Point) As Boolean
        Return ToSmallList(Result, Location, New Size(600, 200), Nothing)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="MaxSize">Tamaño máximo</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, MaxSize As Size) As Boolean
        Return ToSmallList(Result, Nothing, MaxSize, Nothing)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="MaxSize">Tamaño máximo</param>
    ''' <param name="Parent">Ventana padre</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, MaxSize As Size, Parent As Form) As Boolean
        Return ToSmallList(Result, Nothing, MaxSize, Parent)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Parent">Ventana padre</param>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="Location">Punto, relativo a la esquina superior Izquierda de la pantalla, en cuyas coordenadas será ubicado</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, Location? As Point, Parent As Form) As Boolean
        Return ToSmallList(Result, Location, New Size(600, 200), Parent)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="Location">Punto, relativo a la esquina superior Izquierda de la pantalla, en cuyas coordenadas será ubicado</param>
    ''' <param name="MaxSize">Tamaño máximo</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, Location? As Point, MaxSize As Size) As Boolean
        Return ToSmallList(Result, Location, MaxSize, Nothing)
    End Function

    ''' <summary>
    ''' Obtiene una lista compacta. Una ventana flotante que contiene una única columna de datos
    ''' </summary>
    ''' <param name="Result">Valor a seleccionar inicialmente</param>
    ''' <param name="Location">Punto, relativo a la esquina superior Izquierda de la pantalla, en cuyas coordenadas será ubicado</param>
    ''' <param name="MaxSize">Tamaño máximo</param>
    ''' <param name="Parent">Ventana padre</param>
    ''' <returns></returns>
    Public Function ToSmallList(ByRef Result As String, Location? As Point, MaxSize As Size, Parent As Form) As Boolean
        Dim buscado As ListViewItem = Nothing
        'Creamos la ventana.
        Using Ventana As New FrmSmallList
            ' The search dialog is never shown here; the list uses the filters' current values.
            Using dr As DbDataReader = CreateReader(False, Parent) 'Ejecutamos la consulta anterior...
                ' False is returned only when the query produced no reader.
                If dr Is Nothing Then Return False
                Ventana.Text = Title
                For Each r In Resultados
                    Dim col As New ColumnHeader With {.Text = r.Title, .TextAlign = r.Align}
                    Ventana.Lista.Columns.Add(col)
                Next
                For f = 0 To dr.FieldCount - 1
                    Ventana.Lista(f) = dr.GetFieldType(f)
                Next
                Ventana.Lista.BeginUpdate()
                ' At most 100 rows are loaded. The count is checked after Read, so one row past
                ' the limit is read and dropped, and later rows are never shown.
                Do While dr.Read AndAlso Ventana.Lista.Items.Count < 100
                    ' The first column is the key. It is shown unformatted, compared with Result
                    ' and used for sorting. A NULL there becomes an empty string, since
                    ' DBNull.ToString returns one.
                    Dim lvi As New ListViewItem(dr.Item(0).ToString)
                    ' Reader column col is formatted with Results(col). This relies on the SELECT
                    ' list being built from Results in the same order, so the query must return no
                    ' more columns than Results holds.
                    For col = 1 To dr.FieldCount - 1
                        'Si el campo contiene Nulos...
                        If dr.IsDBNull(col) Then
                            lvi.SubItems.Add(String.Empty)
                            'Si el campo contiene un formato personalizado...
                        ElseIf Resultados(col).Format.CustomFormat <> String.Empty Then
                            lvi.SubItems.Add(Format(dr(col), Resultados(col).Format.CustomFormat))
                            'Si el campo contiene un campo fechahora
                        ElseIf dr.GetFieldType(col).Equals(GetType(Date)) Then
                            lvi.SubItems.Add(FormatDateTime(dr(col), Resultados(col).Format.DateFormat))
                            'Si el campo contiene un número decimal...
                        ElseIf dr.GetFieldType(col).Equals(GetType(Decimal)) Then
                            ' A leading zero is forced, and negatives use a minus sign instead of
                            ' parentheses. With Decimals = 2, 0.5 shows as 0.50 and -3 as -3.00,
                            ' with digit grouping taken from GroupDigist.
                            lvi.SubItems.Add(FormatNumber(dr(col), Resultados(col).Format.Decimals, TriState.True, TriState.False, Resultados(col).Format.GroupDigist))
                            'Si el campo contiene números enteros...
                        ElseIf DbFieldNumeric.IsNumericType(dr.GetFieldType(col)) Then
                            ' Other numeric types are shown with no decimals, so a double 2.6 is
                            ' shown as 3.
                            lvi.SubItems.Add(FormatNumber(dr(col), 0, TriState.True, TriState.False, Resultados(col).Format.GroupDigist))
                            'En otros casos...
                        Else
                            lvi.SubItems.Add(dr.Item(col).ToString)
                        End If
                    Next
                    Ventana.Lista.Items.Add(lvi)
                    ' Only the first row whose key equals Result is remembered for preselection.
                    If buscado Is Nothing AndAlso lvi.Text = Result Then
                        buscado = lvi
                    End If
                Loop
            End Using
            Ventana.Lista.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Ventana.Lista.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Ventana.Lista.EndUpdate()
            ' Sorting happens after the 100-row cap, so it orders only the rows that were kept,
            ' not the whole result.
            Ventana.Lista.Sort(0)
            If Ventana.Lista.Items.Count = 0 Then
                ' For an empty list the window is 100 wide and two header heights tall, each
                ' limited by MaxSize.
                Ventana.ClientSize = New Size(System.Math.Min(100, MaxSize.Width), System.Math.Min(Ventana.Lista.GetHeaderHeight * 2, MaxSize.Height))
            Else 'Calculamos el tamaño de la ventana hasta 20 registros
                Dim RectFila = Ventana.Lista.GetItemRect(0)
                ' The height covers every loaded row (up to 100), the header and the list's
                ' border, and is then cut to MaxSize.Height. Rows 17 high, 10 rows, a header of 20
                ' and a border of 4 give 17 * 10 + 20 + 4 = 194, which fits the default 200; 12
                ' rows give 228, cut to 200. RectFila's height is taken as the height of every
                ' row.
                Dim h As Integer = RectFila.Height * Ventana.Lista.Items.Count + Ventana.Lista.GetHeaderHeight + (Ventana.Lista.Size.Height - Ventana.Lista.ClientSize.Height)
                ' The width is the list's border plus the sum of the auto-sized column widths, cut
                ' to MaxSize.Width (600 by default).
                Dim w As Integer = Ventana.Lista.Size.Width - Ventana.Lista.ClientSize.Width
                For Each c As ColumnHeader In Ventana.Lista.Columns
                    w += c.Width
                Next
                Ventana.ClientSize = New Size(System.Math.Min(w, MaxSize.Width), System.Math.Min(h, MaxSize.Height))
                If buscado IsNot Nothing Then
                    ' Mono scrolls the list at once, before the window lays it out, and throws; .NET does nothing until shown.
                    buscado.Focused = True : buscado.Selected = True : If Type.GetType("Mono.Runtime") Is Nothing Then buscado.EnsureVisible()
                Else
                    ' With no row matching Result, the first row after sorting is selected.
                    Ventana.Lista.SelectedIndices.Add(0)
                End If
            End If
            ' With no location and no parent the window is centred on the screen, and with a
            ' parent alone it is centred on the parent. An explicit location is used after being
            ' moved back so the right and bottom edges stay inside the working area.
            If Location Is Nothing AndAlso Parent Is Nothing Then
                Ventana.StartPosition = FormStartPosition.CenterScreen
            ElseIf Location Is Nothing Then
                Ventana.StartPosition = FormStartPosition.CenterParent
            Else
                Ventana.StartPosition = FormStartPosition.Manual
                ' Example: working area 1920 wide, window 400 wide, X = 1700. Since 1700 + 400 >
                ' 1920, X becomes 1520. Location is passed by value, so the caller's point is
                ' unchanged.
                If Location.Value.X + Ventana.Width > Screen.GetWorkingArea(Ventana).Right Then
                    Location = New Point(Screen.GetWorkingArea(Ventana).Right - Ventana.Width, Location.Value.Y)
                End If
                If Location.Value.Y + Ventana.Height > Screen.GetWorkingArea(Ventana).Bottom Then
                    Location = New Point(Location.Value.X, Screen.GetWorkingArea(Ventana).Bottom - Ventana.Height)
                End If
                Ventana.Location = Location.Value
            End If
            ' Result and the remembered item change only on OK. A cancelled window still makes the
            ' method return True with Result unchanged, so True means the list was shown, not that
            ' a value was chosen.
            If Ventana.ShowDialog(Parent) = DialogResult.OK Then
                Result = Ventana.SelectedValue
                Me.LastSmallListItem = Ventana.Lista.SelectedItems(0)
            End If
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Obtiene el objeto <see cref="ListViewItem"/> obtenido por el Método <see cref="ToSmallList(ByRef String)"/>
    ''' </summary>
    Public Function GetSmallListSelectedItem() As ListViewItem
        ' This is Nothing until a ToSmallList call ends with OK. A later cancelled call leaves the
        ' previous item in place.
        Return LastSmallListItem
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchDateField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Field">Nombre del Campo a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddDatePickerFilter(Text As String, Condition As SearchCondition, Field As String) As SearchDateField
        Dim sc As New SearchDateField(Text, Condition, Field)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchNumericField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    ''' <seealso cref="AddNumericFilter(String, SearchCondition, Byte, String())"/>
    Public Function AddNumericFilter(Text As String,
                                     Condition As SearchCondition,
                                     ParamArray Fields As String()
                            ) As SearchNumericField
        Dim sc As New SearchNumericField(Text, Condition, Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchNumericField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Decimals">Decimales del campo</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddNumericFilter(Text As String,
                                     Condition As SearchCondition,
                                    Decimals As Integer,
                                    ParamArray Fields As String()
                            ) As SearchNumericField
        Dim sc As New SearchNumericField(Text, Condition, CByte(Decimals), Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchNumericField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Decimals">Decimales del campo</param>
    ''' <param name="Field">Campo a Filtrar</param>
    ''' <param name="DefaultValue">Valor predeterminado</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddNumericFilter(Text As String,
                                     Condition As SearchCondition,
                                    Decimals As Integer,
                                    Field As String, DefaultValue As Decimal
                                ) As SearchNumericField
        Dim sc As New SearchNumericField(Text, Condition, CByte(Decimals), Field, DefaultValue)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchTextField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    ''' <seealso cref="AddTextFilter(String, SearchCondition, Boolean, Integer, String())"/>
    Public Function AddTextFilter(Text As String,
                                  Condition As SearchCondition,
                                  ParamArray Fields As String()
                                ) As SearchTextField
        Dim sc As New SearchTextField(Text, Condition, Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchTextField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="DefaultValue">Valor predeterminado</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    ''' <seealso cref="AddTextFilter(String, SearchCondition, Boolean, Integer, String())"/>
    Public Function AddTextFilter(Text As String,
                                  DefaultValue As String,
                                  Condition As SearchCondition,
                                  ParamArray Fields As String()
                            ) As SearchTextField
        Dim sc As New SearchTextField(Text, DefaultValue, Condition, Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchTextField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="AutoFill">Indica si se ha de rellenar el contenido antes de la evaluación</param>
    ''' <param name="Length">Número máximo de caracteres admitidos por el control</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddTextFilter(Text As String,
                                  Condition As SearchCondition,
                                  AutoFill As Boolean, Length As Integer,
                                  ParamArray Fields As String()
                            ) As SearchTextField
        ' Length goes through CByte, so it must be within 0 to 255; a value of 300 throws
        ' OverflowException.
        Dim sc As New SearchTextField(Text, Condition, AutoFill, CByte(Length), Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchTextField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="DefaultValue">Valor predeterminado</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="AutoFill">Indica si se ha de rellenar el contenido antes de la evaluación</param>
    ''' <param name="Length">Número máximo de caracteres admitidos por el control</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddTextFilter(Text As String,
                                  DefaultValue As String,
                                  Condition As SearchCondition,
                                  AutoFill As Boolean, Length As Integer,
                                  ParamArray Fields As String()
                            ) As SearchTextField
        Dim sc As New SearchTextField(Text, DefaultValue, Condition, AutoFill, CByte(Length), Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchTextField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="AutoFill">Indica si se ha de rellenar el contenido antes de la evaluación</param>
    ''' <param name="Length">Número máximo de caracteres admitidos por el control</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddTextFilter(Text As String,
                                  Condition As SearchCondition,
                                  AutoFill As Boolean, Length As Integer,
                                  FillingChar As Char,
                                  ParamArray Fields As String()
                            ) As SearchTextField
        ' As in the other overloads, Length must fit in a byte.
        Dim sc As New SearchTextField(Text, Condition, AutoFill, CByte(Length), FillingChar, Fields)
        FiltrosWhere.Add(sc)
        Return sc
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchComboBoxField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Values">Valores contenidos en el combo</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddComboBoxFilter(Text As String,
                                        Condition As SearchCondition,
                                        Values As String(),
                                        ParamArray Fields As String()
                                   ) As SearchComboBoxField
        Dim Fi As New SearchComboBoxField(Text, Condition, Values, Fields) With {
            .ResultType = DbContentType.String
        }
        FiltrosWhere.Add(Fi)
        Return Fi
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchComboBoxField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="Values">Valores contenidos en el combo</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddComboBoxFilter(Text As String,
                                        Condition As SearchCondition,
                                        Values As ExtendedComboItem(),
                                        ParamArray Fields As String()
                                   ) As SearchComboBoxField
        Dim Fi As New SearchComboBoxField(Text, Condition, Values, Fields) With {
            .ResultType = DbContentType.String
        }
        FiltrosWhere.Add(Fi)
        Return Fi
    End Function

    ''' <summary>
    ''' Añade un objeto del tipo SearchComboBoxField
    ''' </summary>
    ''' <param name="Text">Texto a mostrar en el literal del filtro</param>
    ''' <param name="Condition">Condicion (relación entre filtro y Fields())</param>
    ''' <param name="FromTable">Tabla de la que obtener los valores</param>
    ''' <param name="FieldName">Campo a Filtrar</param>
    ''' <param name="Fields">Campos a Filtrar</param>
    ''' <returns>Objeto añadido</returns>
    Public Function AddComboBoxFilter(Text As String,
                                      Condition As SearchCondition,
                                      FromTable As String,
                                      FieldName As String,
                                      ParamArray Fields As String()
                            ) As SearchComboBoxField
        Dim Values As New List(Of ExtendedComboItem)
        ' The lookup table must have a column named Id. FieldName is used both in the SQL text and
        ' as the reader column name, so it must be a plain column whose result name equals it.
        ' Table and field names are inserted into the SQL text as given.
        Using dr As DbDataReader = Connection.ExecuteRead(
            "SELECT Id, " & FieldName & " FROM " & FromTable & " ORDER BY " & FieldName)
            ' With no reader, Nothing is returned and no filter is added.
            If dr Is Nothing Then Return Nothing
            Do While dr.Read
                ' Rows whose display value is NULL are skipped. Each item shows the FieldName
                ' value and carries the Id as text, in FieldName order.
                If Not IsDBNull(dr(FieldName)) Then Values.Add(New ExtendedComboItem(dr(FieldName).ToString, CStr(dr("ID"))))
            Loop
        End Using
        ' The filter starts with an empty array of values and is filled with the loaded items.
        Dim Fi As New SearchComboBoxField(Text, Condition, New String(-1) {}, Fields)
        Fi.ComboBoxItems.AddRange(Values)
        Fi.ResultType = DbContentType.ForeignKey
        FiltrosWhere.Add(Fi)
        Return Fi
    End Function

    ''' <summary>
    ''' Agrega una columna de salida
    ''' </summary>
    ''' <param name="FieldName">Nombre del campo de búsqueda de la tabla, 
    ''' si es el nombre de campo obtenido NO contiene puntos ORIGEN.CASILLA, usa el objeto
    ''' <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <returns>Objeto <see cref="SearchResult"/></returns>
    ''' <seealso cref="AddColumn(String, String)"/>
    Public Function AddColumn(FieldName As String) As SearchResult
        Dim c As New SearchResult(FieldName)
        Resultados.Add(c)
        Return c
    End Function

    ''' <summary>
    ''' Agrega una columna de salida con un nombre predeterminado (Alias)
    ''' </summary>
    ''' <param name="FieldName">Nombre del campo de búsqueda de la tabla, 
    ''' si es el nombre de campo obtenido NO contiene puntos ORIGEN.CASILLA, usa el objeto
    ''' <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <param name="Alias">Titulo que se le dará al objeto a la hora de mostrarlo por pantalla</param>
    ''' <returns>Objeto <see cref="SearchResult"/></returns>
    ''' <seealso cref="AddColumn(String)"/>
    Public Function AddColumn(FieldName As String, [Alias] As String) As SearchResult
        Dim c As New SearchResult(FieldName, FieldName, [Alias])
        Resultados.Add(c)
        Return c
    End Function

    ''' <summary>
    ''' Agrega una tabla relacionada
    ''' </summary>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="RelatedTableName">Tabla relacionada</param>
    ''' <param name="LeftField">Campo responsable de la relación del lado izquierdo de la tabla. Si se escribe de la forma
    ''' [Tabla].[Campo] el Parámetro DefaultTableMaster no es necesario. En otros casos, si no se declara 
    ''' la tabla, al igual que el parámetro 4 se usará la tabla <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <param name="RightField">Campo de la tabla destino de la relación al lado derecho de la tabla</param>
    ''' <param name="RelationType">Tipo de relación con la tabla relacionada(LEFT, RIGHT, FULL, INNER, OUTER, etc...)</param>
    ''' <returns>Instancia que contiene la información de la tabla relacionada</returns>
    Public Function AddRelation(Schema As String,
                                RelatedTableName As String,
                                LeftField As String, RightField As String,
                                RelationType As RelationType, ParamArray Relations As SearchRelation()
                               ) As SearchRelation
        Dim x As New SearchRelation(Schema, RelatedTableName, LeftField, RightField, RelationType, Relations)
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Agrega una tabla relacionada
    ''' </summary>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="RelatedTableName">Tabla relacionada</param>
    ''' <param name="LeftFields">Campos, del lado izquierdo de la tabla, responsables de establecer el vínculo con la tabla relacionada. 
    ''' El orden de los campos ha de corresponderse con el orden de los apuntados en RightFields. Si los campos se han escrito de la forma
    ''' [Tabla].[Campo], el Parámetro DefaultTableMaster no es necesario. En el resto de los casos, si no se declara 
    ''' la tabla, se asignará la tabla <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <param name="RightFields">Campos de la tabla destino</param>
    ''' <param name="RelationType">Tipo de relación con la tabla relacionada(LEFT, RIGHT, FULL, INNER, OUTER, etc...)</param>
    ''' <param name="Relations">Relaciones secundarias</param>
    ''' <returns>Instancia que contiene la información de la tabla relacionada</returns>
    Public Function AddRelation(Schema As String,
                                RelatedTableName As String,
                                LeftFields As IEnumerable(Of String),
                                RightFields As IEnumerable(Of String),
                                RelationType As RelationType, ParamArray Relations As SearchRelation()
                               ) As SearchRelation
        Dim x As New SearchRelation(Schema, RelatedTableName, LeftFields, RightFields, RelationType, Relations)
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Agrega una tabla relacionada
    ''' </summary>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="RelatedTableName">Tabla relacionada</param>
    ''' <param name="LeftField">Campo responsable de la relación del lado izquierdo de la tabla. Si se escribe de la forma
    ''' [Tabla].[Campo] el Parámetro DefaultTableMaster no es necesario. En otros casos, si no se declara 
    ''' la tabla, se usará la tabla <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <param name="RightField">Campo de la tabla destino de la relación al lado derecho de la tabla</param>
    ''' <param name="RelationType">Tipo de relación con la tabla relacionada(LEFT, RIGHT, FULL, INNER, OUTER, etc...)</param>
    ''' <param name="Relations">Relaciones secundarias</param>
    ''' <returns>Instancia que contiene la información de la tabla relacionada</returns>
    Public Function AddRelation(Schema As String,
                                RelatedTableName As String,
                                LeftField As String, RightField As String,
                                RelationType As RelationType, [Alias] As String, ParamArray Relations As SearchRelation()
                               ) As SearchRelation
        Dim x As New SearchRelation(Schema, RelatedTableName, LeftField, RightField, RelationType, [Alias], Relations)
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Agrega una tabla relacionada
    ''' </summary>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="RelatedTableName">Tabla relacionada</param>
    ''' <param name="LeftFields">Campos, del lado izquierdo de la tabla, responsables de establecer el vínculo con la tabla relacionada.
    ''' El orden de los campos ha de corresponderse con el orden de los apuntados en RightFields. Si los campos se han escrito de la forma
    ''' [Tabla].[Campo], el Parámetro DefaultTableMaster no es necesario. En el resto de los casos, si no se declara 
    ''' la tabla, se asignará la tabla <see cref="Options.Options.DefaultReportTable"/></param>
    ''' <param name="RightFields">Campos de la tabla destino</param>
    ''' <param name="RelationType">Tipo de relación con la tabla relacionada(LEFT, RIGHT, FULL, INNER, OUTER, etc...)</param>
    ''' <param name="Relations">Relaciones secundarias</param>
    ''' <returns>Instancia que contiene la información de la tabla relacionada</returns>
    Public Function AddRelation(Schema As String,
                                RelatedTableName As String,
                                LeftFields As IEnumerable(Of String),
                                RightFields As IEnumerable(Of String),
                                RelationType As RelationType,
                                [Alias] As String, ParamArray Relations As SearchRelation()
                               ) As SearchRelation
        Dim x As New SearchRelation(Schema, RelatedTableName, LeftFields, RightFields, RelationType, [Alias], Relations)
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Agrega una tabla relacionada
    ''' </summary>
    ''' <param name="Schema">Esquema</param>
    ''' <param name="RelatedTableName">Tabla relacionada</param>
    ''' <param name="RelationType">Tipo de relación con la tabla relacionada(LEFT, RIGHT, FULL, INNER, OUTER, etc...)</param>
    ''' <param name="Alias">Alias de la tabla relacionada</param>
    ''' <returns>Instancia que contiene la información de la tabla relacionada</returns>
    Public Function AddRelation(Schema As String, RelatedTableName As String, RelationType As RelationType, [Alias] As String) As SearchRelation
        Dim x As New SearchRelation(Schema, RelatedTableName, RelationType, [Alias])
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Declara una consulta del estilo (cross | outer) apply que añade columnas de la consulta a la izquierda a la que se enlaza
    ''' </summary>
    ''' <param name="Query">Consulta SQL</param>
    ''' <param name="Alias">Alias de la consulta</param>
    ''' <returns></returns>
    Public Function AddOuterApply(Query As String, [Alias] As String)
        Dim x As New SearchRelation(Query, [Alias])
        Relaciones.Add(x)
        Return x
    End Function

    ''' <summary>
    ''' Obtiene la cláusula GROUP BY de la consulta
    ''' </summary>
    Friend Function GetGroupClausule() As String
        ' No grouping fields give an empty clause; fields a and b give GROUP BY a, b. Field names
        ' are inserted as written.
        Dim Clausule = String.Join(", ", Agrupar.ToArray)
        If Clausule = String.Empty Then Return String.Empty
        Return "GROUP BY " & Clausule
    End Function

    ''' <summary>
    ''' Controla la muestra, interacción y opciones proporcionadas por el formulario de búsqueda
    ''' </summary>
    ''' <returns>Sentencia SQL</returns>
    Private Function ShowDialog(Parent As Form, DcTablas As Dictionary(Of String, String), Parameters As List(Of DbParameter)) As String
        If SearchDialog Is Nothing Then
            ' Dispose() sets SearchDialog to Nothing, so after disposal any call that needs the
            ' dialog reaches this check and throws.
            If Me.disposedValue Then Throw New ObjectDisposedException("Se ha llamado a Dispose en este objeto")
            ' The window type is created through the first constructor returned by
            ' GetConstructors, invoked with no arguments, so that constructor must take no
            ' parameters. The dialog is built once and cached. Filters, having filters and sort
            ' fields added after the first display are not shown in it, and neither is a later
            ' change of Window or Title.
            SearchDialog = CType(Ventana.GetConstructors()(0).Invoke(Nothing), IFindWindow)
            SearchDialog.Report = Me
            SearchDialog.Title = Titulo
            SearchDialog.DgvFiltros.BeginUpdate()
            For Each Filter As SearchField In FiltrosWhere
                SearchDialog.AddFilter(Filter, FilterKind.Where)
            Next
            For Each filter As SearchField In FiltrosHaving
                SearchDialog.AddFilter(filter, FilterKind.Having)
            Next
            For Each ordfield In Orden
                SearchDialog.AddSort(ordfield)
            Next
            SearchDialog.DgvFiltros.EndUpdate()
        End If
        If SearchDialog.ShowDialog(Parent) = DialogResult.OK Then
            ' The grid values must be copied back into the filter and sort objects before the SQL
            ' is built. Otherwise the sentence would use the values from before the dialog.
            SearchDialog.UpdateFilterValues()
            SearchDialog.UpdateSortFields()
            Return GetSQLSentence(DcTablas, Parameters)
        Else
            ' A cancel returns Nothing and records CancelledByUser on the connection. Callers that
            ' receive Nothing can check LastErrorMsg to see that the user cancelled.
            Connection.LastErrorMsg = New CancelledByUser()
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Obtiene la cláusula SELECT Y FROM de la consulta eliminando los duplicados
    ''' </summary>
    ''' <returns></returns>
    Private Function GetSelectString(DcTablas As Dictionary(Of String, String)) As String
        Dim CasillasSelect As New List(Of String)
        For Each r In Resultados
            CasillasSelect.Add(r.GetFieldName())
        Next
        ' The optional DISTINCT keyword comes from the connection and is padded with spaces.
        ' Columns follow the order of Results, which ToSmallList relies on when formatting.
        Dim SQL = "SELECT " & If(Distinct, " " & Connection.Distinct & " ", "") &
                    String.Join(", ", CasillasSelect.ToArray) & " FROM "
        If String.IsNullOrEmpty(CustomQuery) Then
            ' Without a custom query the main table is joined under Alias. With one, the query is
            ' wrapped in parentheses as a derived table under the same alias.
            Return SQL & Relaciones.GetRelationString(SQLTableName, [Alias], DcTablas)
        Else
            Dim AliasCustomQuery = If(String.IsNullOrEmpty(Me.Alias), "DefaultAlias", Me.Alias)
            Return SQL & Relaciones.GetRelationString("(" & CustomQuery & ")", AliasCustomQuery, DcTablas)

        End If

    End Function

    ''' <summary>
    ''' Genera la sentencia SQL del informe
    ''' </summary>
    ''' <param name="DcTablas">Diccionario que contendrá las tablas obtenidas y su posición en la consulta</param>
    ''' <param name="Parameters">Lista que contendrá los parámetros</param>
    Private Function GetSQLSentence(DcTablas As Dictionary(Of String, String), Parameters As List(Of DbParameter)) As String
        If Me.Pivot Is Nothing Then
            ' The String.Format arguments are evaluated left to right. GetSelectString therefore
            ' receives DcTablas before the WHERE and HAVING builders do, and WHERE parameters are
            ' added to Parameters before HAVING ones. Reordering these arguments changes both.
            Return String.Format("{0}
                     {1}
                     {2}
                     {3}
                     {4}", GetSelectString(DcTablas),
                    Connection.GetWhereClausule(Parameters, DcTablas, FiltrosWhere.ToArray),
                    GetGroupClausule, Connection.GetHavingClausule(Parameters, DcTablas, FiltrosHaving.ToArray),
                    Connection.GetSortClausule(Orden))

        Else
            ' With a pivot, ORDER BY is kept out of the inner query. It is appended after the text
            ' returned by Pivot.TOSQL, so the sort applies to the pivoted result.
            Return Me.Pivot.TOSQL(Me, String.Format("{0}
                     {1}
                     {2}
                     {3}",
                    GetSelectString(DcTablas),
                    Connection.GetWhereClausule(Parameters, DcTablas, FiltrosWhere.ToArray),
                    GetGroupClausule, Connection.GetHavingClausule(Parameters, DcTablas, FiltrosHaving.ToArray))
            ) & vbNewLine & Connection.GetSortClausule(Orden)
        End If

    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Set by Dispose and checked before a new search dialog is created.
    ''' </summary>
    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ''' <summary>
    ''' Libera los recursos
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the first call does any work. The search dialog is disposed only when disposing is
        ' True, but the lists are released in either case. After disposal, Fields, Results, SortBy
        ' and the other list properties return Nothing, and the Add methods throw
        ' NullReferenceException.
        If Not Me.disposedValue Then
            If disposing Then
                If SearchDialog IsNot Nothing Then
                    SearchDialog.Dispose()
                    SearchDialog = Nothing
                End If
            End If
            FiltrosWhere = Nothing
            FiltrosHaving = Nothing
            Relaciones = Nothing
            Resultados = Nothing
            Orden = Nothing
            Agrupar = Nothing
            Extensiones = Nothing
            _CustomParams = Nothing
        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic agrega este código para implementar correctamente el patrón descartable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Ponga el código de limpieza en Dispose(disposing As Boolean).
        Dispose(True)
    End Sub
#End Region

    ''' <summary>
    ''' Proporciona datos sobre un Filter a punto de generar la sentencia SQL
    ''' </summary>
    Public Class ResultPreviewEventArgs
        Inherits CancelEventArgs
        ''' <summary>
        ''' Keeps the report so handlers can rebuild the SQL or its clauses from the current
        ''' filters.
        ''' </summary>
        Private ReadOnly Report As ReportDefinition
        ''' <summary>
        ''' Parámetros obtenidos
        ''' </summary>
        Private ReadOnly _Params As List(Of DbParameter)
        Private _SQL As String

        ''' <summary>
        ''' Inicializa la instancia recibiendo Report...
        ''' </summary>
        ''' <param name="RP">Reporte</param>
        ''' <param name="SQL">Cadena SQL</param>
        Friend Sub New(RP As ReportDefinition, SQL As String, Params As List(Of DbParameter))
            Me.SQL = SQL
            ' Params is the same list the caller passed, and it is Nothing when the caller passed
            ' none.
            Me._Params = Params
            Report = RP
        End Sub

        ''' <summary>
        ''' Obtiene o establece el contenido de la cadena SQL
        ''' </summary>
        ''' <returns></returns>
        Public Property SQL() As String
            Get
                Return _SQL
            End Get
            Set(value As String)
                _SQL = value
            End Set
        End Property

        ''' <summary>
        ''' Obtiene los parámetros obtenidos
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property Params As List(Of DbParameter)
            Get
                Return _Params
            End Get
        End Property

        ''' <summary>
        ''' Regenera las cadenas SQL tras un cambio sustancial en el modelo
        ''' </summary>
        Public Sub RegenerateSQL()
            ' The event's list is cleared and refilled, so RegenerateSQL needs the event to carry
            ' a list. A fresh table dictionary is used, and the SQL reflects the filter values at
            ' the time of the call.
            Params.Clear()
            Params.AddRange(Report._CustomParams.ToArray)
            Dim tablas As New Dictionary(Of String, String)
            Me.SQL = Report.GetSQLSentence(tablas, Params)
        End Sub

        ''' <summary>
        ''' Obtiene la cláusula WHERE
        ''' </summary>
        Public Function GetWhereClausule(params As List(Of DbParameter)) As String
            ' Tables are collected into a new dictionary, not the one from the original query, and
            ' parameters are appended to the list passed in.
            Dim Tablas As New Dictionary(Of String, String)
            If String.IsNullOrEmpty(Report.CustomQuery) Then
                Report.Relaciones.GetRelationString(Report.SQLTableName, Me.Report.Alias, Tablas)
            Else
                Report.Relaciones.GetRelationString("(" & Report.CustomQuery & ")", If(String.IsNullOrEmpty(Report.Alias), "DefaultAlias", Report.Alias), Tablas)
            End If
            Return Report.Connection.GetWhereClausule(params, Tablas, Report.FiltrosWhere.ToArray)
        End Function

        ''' <summary>
        ''' Obtiene la cláusula FROM
        ''' </summary>
        Public Function GetFromClausule() As String
            ' The FROM clause is built without collecting table names. The main table is used
            ' without a custom query; otherwise the query is wrapped as a derived table under the
            ' alias.
            If String.IsNullOrEmpty(Report.CustomQuery) Then
                Return "FROM " & Report.Relaciones.GetRelationString(
                         Report.SQLTableName, Me.Report.Alias, Nothing)
            Else
                Dim AliasCustomQuery = If(String.IsNullOrEmpty(Report.Alias), "DefaultAlias", Report.Alias)

                Return "FROM " & Report.Relaciones.GetRelationString("(" & Report.CustomQuery & ")", AliasCustomQuery, Nothing)

            End If
        End Function

    End Class
End Class
End Namespace
