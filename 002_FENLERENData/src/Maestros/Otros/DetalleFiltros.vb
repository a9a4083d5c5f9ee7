' Reads and writes rows of Main.DetalleFiltros, where each row is one line of a filter, grouped by
' the parent key Filtro. The constructor registers the fields, and the typed properties read and
' write them by the same names. SetSortIndex changes one row's order directly in the database.
' LoadTableColumns fills a combo box with a table's usable columns, using GetTipoFiltro to keep
' only handled types, and records their type data in a dictionary the caller owns. LoadComboBox
' fills a combo with the stored options of the current row. Both loaders borrow the shared Command
' and empty its parameter list in Finally. On an error they store the exception in
' ICONN.LastErrorMsg and return False.
Option Explicit On
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Otros

Namespace Maestros.Otros
<Auditable("Esquema Principal", "Filtros Personalizados (Detalles)", "DetalleFiltros")> _
Public Class DetalleFiltros
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Sets table name, schema "Main" and an ID length of 10, then registers every field. Each
    ''' property below reads its value by the exact name used here, including the spelling "Lenght",
    ''' so a rename must be made in both places.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.TableName = "DetalleFiltros"
        Me.MaxIdLenght = 10
        Me.FixedLenght = True
        Me.Schema = "Main"
        ' Filtro is the 10-character link to the parent filter. The other file's queries select
        ' detail rows by this column.
        FieldCollection.AddText("Filtro", 10).IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddNumeric("TipoFiltro")
        FieldCollection.AddNumeric("TipoContenido")
        FieldCollection.AddText("TextoFiltro", 200)
        FieldCollection.AddNumeric("CondicionFiltro")
        FieldCollection.AddBoolean("AutoFill")
        FieldCollection.AddNumeric("Lenght")
        FieldCollection.AddText("FillingChar", 1)
        FieldCollection.AddText("CampoFiltro", 200)
        FieldCollection.AddText("ValorDefecto", 200, True)
        FieldCollection.AddBoolean("Oculto")
        FieldCollection.AddBoolean("Skip")
        FieldCollection.AddText("RelatedTable", 200)
        FieldCollection.AddNumeric("MaxValue")
        FieldCollection.AddNumeric("MinValue")
        FieldCollection.AddBoolean("IsRequired", True)
        FieldCollection.AddBoolean("CanDelete", True)
    End Sub
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property Filtro() As String
        Get
            Return CStr(Me.Item("Filtro"))
        End Get
        Set(ByVal Value As String)
            Me("Filtro") = Value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property SortIndex() As Integer
        Get
            Return CInt(Item("SortIndex"))
        End Get
        Set(ByVal value As Integer)
            Item("SortIndex") = value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property TipoFiltro() As TipoFiltros
        Get
            ' The stored number goes through CByte before it becomes a TipoFiltros, so a stored
            ' value outside 0 to 255 throws OverflowException when read.
            Return CByte(Me("TipoFiltro"))
        End Get
        Set(ByVal Value As TipoFiltros)
            Me("TipoFiltro") = CInt(Value)
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property TipoContenido() As Pribeza.WinForms.DbContentType
        Get
            ' As with TipoFiltro, the value must fit in a byte to be read back as a DbContentType.
            Return CByte(Me("TipoContenido"))
        End Get
        Set(ByVal Value As Pribeza.WinForms.DbContentType)
            Me("TipoContenido") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property TextoFiltro() As String
        Get
            Return CStr(Me("TextoFiltro"))
        End Get
        Set(ByVal Value As String)
            Me("TextoFiltro") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property CondicionFiltro() As Pribeza.Data.SearchCondition
        Get
            ' Converted through CInt rather than CByte, so any Integer value of a SearchCondition
            ' reads back.
            Return CType(CInt(Me("CondicionFiltro")), Pribeza.Data.SearchCondition)
        End Get
        Set(ByVal Value As Pribeza.Data.SearchCondition)
            Me("CondicionFiltro") = CInt(Value)
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property AutoFill() As Boolean
        Get
            Return CBool(Me("AutoFill"))
        End Get
        Set(ByVal Value As Boolean)
            Me("AutoFill") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property Lenght() As Integer
        Get
            Return CInt(Item("Lenght"))
        End Get
        Set(ByVal value As Integer)
            Item("Lenght") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property CampoFiltro() As String
        Get
            Return CStr(Me("CampoFiltro"))
        End Get
        Set(ByVal Value As String)
            Me("CampoFiltro") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property ValorDefecto() As String
        Get
            Return CStr(Me("ValorDefecto"))
        End Get
        Set(ByVal Value As String)
            Me("ValorDefecto") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property Oculto() As Boolean
        Get
            Return CBool(Me("Oculto"))
        End Get
        Set(ByVal Value As Boolean)
            Me("Oculto") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property Skip() As Boolean
        Get
            Return CBool(Me("Skip"))
        End Get
        Set(ByVal Value As Boolean)
            Me("Skip") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property FillingChar() As String
        Get
            Return CStr(Me("FillingChar"))
        End Get
        Set(ByVal Value As String)
            Me("FillingChar") = Value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property RelatedTable() As String
        Get
            Return CStr(Me("RelatedTable"))
        End Get
        Set(ByVal Value As String)
            Me("RelatedTable") = Value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property MaxValue() As Integer
        Get
            Return CInt(Item("MaxValue"))
        End Get
        Set(ByVal value As Integer)
            Item("MaxValue") = value
        End Set
    End Property
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property MinValue() As Integer
        Get
            Return CInt(Item("MinValue"))
        End Get
        Set(ByVal value As Integer)
            Item("MinValue") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property IsRequired() As Boolean
        Get
            Return CBool(Item("IsRequired"))
        End Get
        Set(ByVal value As Boolean)
            Item("IsRequired") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> _
    Public Property CanDelete() As Boolean
        Get
            Return CBool(Item("CanDelete"))
        End Get
        Set(ByVal value As Boolean)
            Item("CanDelete") = value
        End Set
    End Property


    ''' <summary>
    ''' Updates SortIndex for the row whose ID is IdDetalleFiltro, not for the row loaded in this
    ''' instance. The returned Boolean is whatever ICONN.ExecuteNonQuery reports.
    ''' </summary>
    Public Function SetSortIndex(ByVal IdDetalleFiltro As String, ByVal SortIndex As String, Optional ByVal TRS As System.Data.SqlClient.SqlTransaction = Nothing) As Boolean
        Dim Sql As String
        Sql = "UPDATE Main.DetalleFiltros SET SortIndex = @SortIndex WHERE ID = @IdDetalleFiltro"
        ' SortIndex is sent as a string parameter and converted to the column's type by the
        ' server, so non-numeric text makes the update fail there. TRS lets the update run inside
        ' a transaction the caller has already opened.
        Return ICONN.ExecuteNonQuery(Sql, TRS, _
                        New System.Data.IDataParameter() {New System.Data.SqlClient.SqlParameter("@IdDetalleFiltro", IdDetalleFiltro), _
                         New System.Data.SqlClient.SqlParameter("@SortIndex", SortIndex)})

    End Function

    ''' <summary>
    ''' Lists the columns of Esquema.Tabla in the connection's current database. Each column is
    ''' returned once per foreign key it belongs to, with the referenced table's name, or with none.
    ''' Each column of a handled type becomes a combo item whose text is the bare column name and
    ''' whose value is "AliasTabla.Column". For example, AliasTabla "C" and an nvarchar(100) column
    ''' "Nombre" give the key "C.Nombre" and the list {"nvarchar","100","","",""}, because DBNull
    ''' converts to "". DCDatosTabla is kept across calls, so several tables with different aliases
    ''' can be gathered into one dictionary.
    ''' </summary>
    Public Function LoadTableColumns(ByRef Control As Pribeza.WinForms.ComboBox, ByRef DCDatosTabla As Dictionary(Of String, List(Of String)), ByVal Tabla As String, ByVal Esquema As String, ByVal AliasTabla As String) As Boolean
        Control.BeginUpdate()
        Control.Items.Clear()
        Dim Retorno As Boolean = True
        ' The parameters go onto the shared Command and are removed in Finally, so a later query
        ' on the same Command does not find them still there.
        With Me.Command.Parameters
            .Add(New System.Data.SqlClient.SqlParameter("@Tabla", Tabla))
            ' The database name comes from the open connection, so TABLE_CATALOG limits the search
            ' to the current database.
            .Add(New System.Data.SqlClient.SqlParameter("@DataBase", Command.Connection.Database))
            .Add(New System.Data.SqlClient.SqlParameter("@Schema", Esquema))
            'Columnas FK Relacionadas
        End With
        Command.CommandText = "SELECT DISTINCT COLUMN_NAME, DATA_TYPE, CHARACTER_MAXIMUM_LENGTH, NUMERIC_PRECISION, NUMERIC_SCALE, OBJECT_NAME(A.referenced_object_id) AS TablaRelacionada" & vbCrLf &
                                       vbTab & vbTab & vbTab & "                           FROM Information_Schema.Columns COL" & vbCrLf &
                                       "                                       LEFT JOIN sys.foreign_key_columns A ON OBJECT_NAME(A.parent_object_id ) = COL.TABLE_NAME AND COL_NAME (A.parent_object_id,parent_column_id )= COL.COLUMN_NAME" & vbCrLf &
                                       "                                       LEFT JOIN sys.tables B ON B.object_id = a.parent_object_id" & vbCrLf &
                                       "                                       LEFT JOIN sys.tables C ON C.object_id = a.referenced_object_id" & vbCrLf &
                                       "                                       WHERE TABLE_NAME = @Tabla AND TABLE_SCHEMA = @Schema AND TABLE_CATALOG = @DataBase"
        Try
            Using DR As System.Data.Common.DbDataReader = Command.ExecuteReader
                While DR.Read
                    Dim Campo As String = AliasTabla & "." & DR("COLUMN_NAME").ToString
                    ' Drops types that GetTipoFiltro does not handle. It also skips keys already
                    ' present, so a column in two foreign keys keeps only its first related table,
                    ' and a column already listed by an earlier call is not added again.
                    If GetTipoFiltro(DR("DATA_TYPE").ToString) <> TipoFiltros.NoControlado AndAlso DCDatosTabla.ContainsKey(Campo) = False Then
                        Dim Item As New Pribeza.WinForms.ExtendedComboItem(DR("COLUMN_NAME").ToString, Campo)
                        Control.Items.Add(Item)
                        ' The list order is fixed: data type, maximum character length, numeric
                        ' precision, numeric scale, then related table. Readers of DCDatosTabla
                        ' index into it by position.
                        DCDatosTabla(Campo) = New List(Of String)
                        DCDatosTabla(Campo).Add(DR("DATA_TYPE").ToString)
                        DCDatosTabla(Campo).Add(DR("CHARACTER_MAXIMUM_LENGTH").ToString)
                        DCDatosTabla(Campo).Add(DR("NUMERIC_PRECISION").ToString)
                        DCDatosTabla(Campo).Add(DR("NUMERIC_SCALE").ToString)
                        DCDatosTabla(Campo).Add(DR("TablaRelacionada").ToString)
                    End If
                End While
            End Using
        Catch ex As Exception
            ' Items read before the failure stay in the combo and in DCDatosTabla. Only the return
            ' value shows the load was incomplete.
            Me.ICONN.LastErrorMsg = ex
            Retorno = False
        Finally
            Me.Command.Parameters.Clear()
            ' Placed in Finally so every BeginUpdate is matched on both the success path and the
            ' error path.
            Control.EndUpdate()
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Fills the combo with the options stored in DetalleFiltrosComboBox for this row's ID. Each
    ''' item shows Nombre, carries Codigo as its value and keeps the option's own ID in Tag. The row
    ''' must already be loaded, because both its ID and its TipoFiltro are used.
    ''' </summary>
    Public Function LoadComboBox(ByRef Control As Pribeza.WinForms.ComboBox) As Boolean
        Control.BeginUpdate()
        Control.Items.Clear()
        Dim Retorno As Boolean = True
        If Me.TipoFiltro <> TipoFiltros.ComboBoxFilter Then
            Retorno = False
            ' This branch does not pass through the Try, so it must end the update itself. The
            ' combo is left empty, and the return value is False.
            Control.EndUpdate()
        Else
            With Me.Command.Parameters
                .Add(New System.Data.SqlClient.SqlParameter("@IdDetalleFiltro", Me.ID))
            End With
            Command.CommandText = "SELECT * FROM Main.DetalleFiltrosComboBox WHERE DetalleFiltros = @IdDetalleFiltro"
            Try
                ' The content type is set from TipoContenido before the items are added.
                Control.ContentType = Me.TipoContenido
                Using DR As System.Data.Common.DbDataReader = Command.ExecuteReader
                    While DR.Read
                        Dim Item As New Pribeza.WinForms.ExtendedComboItem(DR("Nombre"), DR("Codigo"))
                        Item.Tag = DR("ID")
                        Control.Items.Add(Item)
                    End While
                End Using
            Catch ex As Exception
                Me.ICONN.LastErrorMsg = ex
                Retorno = False
            Finally
                Me.Command.Parameters.Clear()
                Control.EndUpdate()
            End Try
        End If
        Return Retorno
    End Function


    ''' <summary>
    ''' Maps a DATA_TYPE name from Information_Schema to a filter kind. "bit" counts as numeric, and
    ''' "datetime" and "date" count as dates. Any other name, such as "decimal", "text" or
    ''' "datetime2", gives NoControlado, which LoadTableColumns excludes.
    ''' </summary>
    Public Function GetTipoFiltro(ByVal Data_type As String) As FENLEREN.Data.MainTables.TipoFiltros
        Select Case Data_type
            Case "varchar"
                Return TipoFiltros.TextFilter
            Case "nchar"
                Return TipoFiltros.TextFilter
            Case "nvarchar"
                Return TipoFiltros.TextFilter
            Case "char"
                Return TipoFiltros.TextFilter
            Case "ntext"
                Return TipoFiltros.TextFilter
            Case "int"
                Return TipoFiltros.NumericFilter
            Case "smallint"
                Return TipoFiltros.NumericFilter
            Case "numeric"
                Return TipoFiltros.NumericFilter
            Case "tinyint"
                Return TipoFiltros.NumericFilter
            Case "bigint"
                Return TipoFiltros.NumericFilter
            Case "bit"
                Return TipoFiltros.NumericFilter
            Case "datetime"
                Return TipoFiltros.DateFilter
            Case "date"
                Return TipoFiltros.DateFilter
            Case Else
                Return TipoFiltros.NoControlado
        End Select
    End Function
End Class
End Namespace
