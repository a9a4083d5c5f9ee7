' A grid column whose cells are DGVComboBoxCell and whose item list is the default source for
' those cells. Each behaviour property stores its value in the cell template and, when the column
' sits in a grid that has a new row, also in that row's cell; other rows keep what they had.
' LoadTable and LoadColumn replace the list with the result of a database query run through
' Data.IConn. Shorter overloads supply the default connection or leave out the schema.
Imports System.ComponentModel

Namespace WinForms

Public Class DGVComboBoxColumn
    Inherits DgvColumn

    ''' <summary>
    ''' Backing list returned by Items; the reference never changes, so cells that read it through
    ''' the column always see the current contents.
    ''' </summary>
    Private ReadOnly Lista As List(Of Object)

    ''' <summary>
    ''' Passes a DGVComboBoxCell as the template, which every property below casts and writes to.
    ''' </summary>
    Sub New()
        MyBase.New(New DGVComboBoxCell)
        Lista = New List(Of Object)
    End Sub

    ''' <summary>
    ''' The designer edits the list contents in place through Content serialisation, because the
    ''' property has no setter.
    ''' </summary>
    <Category("Comportamiento")>
    <Description("Lista de textos que mostrará el cuadro desplegable de edición")>
    <Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor, System.Drawing")>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public ReadOnly Property Items As List(Of Object)
        Get
            Return Lista
        End Get
    End Property

    ''' <summary>
    ''' This property and the ones below follow one pattern: the getter reads only the template, and
    ''' the setter writes the template and the new-row cell.
    ''' </summary>
    <Category("Comportamiento")>
    <Description("Indica si el usuario podrá eliminar un valor seleccionado previamente en la celda")>
    <DefaultValue(True)>
    Public Property CanDelete As Boolean
        Set(value As Boolean)
            CType(Me.CellTemplate, DGVComboBoxCell).CanDelete = value
            ' Without a grid, or without a new row, only the template changes.
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).CanDelete = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).CanDelete
        End Get
    End Property

    <Category("Comportamiento")>
    <Description("Indica si el contenido del cuadro desplegable se mostrará ordenado")>
    <DefaultValue(False)>
    Public Property Sorted As Boolean
        Set(value As Boolean)
            CType(Me.CellTemplate, DGVComboBoxCell).Sorted = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).Sorted = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).Sorted
        End Get
    End Property

    <Category("Comportamiento")>
    <Description("Lista personalizada a partir de la cuál se cargarán los datos para autocompletar")>
    <Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor, System.Drawing")>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
        Set(value As AutoCompleteStringCollection)
            CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteCustomSource = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).AutoCompleteCustomSource = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteCustomSource
        End Get
    End Property

    <Category("Comportamiento")>
    <DefaultValue(GetType(AutoCompleteMode), "None")>
    <Description("Indica la forma en la cuál el campo autocompletará los datos introducidos por el usuario.")>
    Public Property AutoCompleteMode As AutoCompleteMode
        Set(value As AutoCompleteMode)
            CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteMode = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).AutoCompleteMode = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteMode
        End Get
    End Property

    <Category("Comportamiento")>
    <DefaultValue(GetType(AutoCompleteSource), "None")>
    <Description("Indica la forma en la cuál se obtendrán los datos para autocompletar la celda.")>
    Public Property AutoCompleteSource As AutoCompleteSource
        Set(value As AutoCompleteSource)
            CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteSource = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).AutoCompleteSource = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).AutoCompleteSource
        End Get
    End Property

    ''' <summary>
    ''' Integer.MaxValue matches the default set in the cell constructor and leaves the length
    ''' effectively unlimited.
    ''' </summary>
    <Category("Comportamiento")> <DefaultValue(Integer.MaxValue)>
    <Description("Indica la longitud máxima del campo en modo edición.")>
    Public Property MaxLenght As Integer
        Set(value As Integer)
            CType(Me.CellTemplate, DGVComboBoxCell).MaxLenght = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).MaxLenght = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).MaxLenght
        End Get
    End Property

    <Category("Comportamiento")>
    <Description("Indica el estilo de combobox que mostrarán las celdas al entrar en edición.")>
    Public Property DropDownStyle As ComboBoxStyle
        Set(value As ComboBoxStyle)
            CType(Me.CellTemplate, DGVComboBoxCell).DropDownStyle = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).DropDownStyle = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).DropDownStyle
        End Get
    End Property

    ''' <summary>
    ''' Chooses how DGVComboBoxCell.DataValue converts the selection: as text, as a list position or
    ''' as an item code.
    ''' </summary>
    <Category("Datos")> <DefaultValue("String")>
    <Description("Indica el tipo de contenido que se almacena / Recupera de la base de datos")>
    Public Property ContentType As DbContentType
        Set(value As DbContentType)
            CType(Me.CellTemplate, DGVComboBoxCell).ContentType = value
            If Me.DataGrid Is Nothing = False AndAlso Me.DataGrid.Rows.HasNewRow Then
                CType(Me.DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVComboBoxCell).ContentType = value
            End If
        End Set
        Get
            Return CType(Me.CellTemplate, DGVComboBoxCell).ContentType
        End Get
    End Property

    ''' <summary>
    ''' Builds one ExtendedComboItem per row from the ID and the named column, replacing the current
    ''' items. Names that do not start with a bracket are wrapped in square brackets with inner
    ''' closing brackets doubled, so a]b becomes [a]]b]; names already starting with a bracket are
    ''' used as given.
    ''' </summary>
    Public Sub LoadTable(Cnn As Data.IConn, Schema As String, TableName As String, ColumnName As String)
        If ColumnName.StartsWith("[") = False Then ColumnName = String.Format("[{0}]", ColumnName.Replace("]", "]]"))
        If TableName.StartsWith("[") = False Then TableName = String.Format("[{0}]", TableName.Replace("]", "]]"))

        ' A missing or empty schema leaves the table name unqualified; otherwise the name becomes
        ' [schema].[table].
        If Schema Is Nothing = False AndAlso Schema <> String.Empty Then
            If Schema.StartsWith("[") = False Then Schema = String.Format("[{0}]", Schema.Replace("]", "]]"))
            TableName = String.Format("{0}.{1}", Schema, TableName)
        End If

        ' Ordering by the column and then by ID gives a fixed order when the texts repeat.
        Using DataReader As Common.DbDataReader = Cnn.ExecuteRead(
            String.Format(
                "SELECT ID, {0} FROM {1} ORDER BY {2} ASC, ID ASC",
                ColumnName, TableName, ColumnName))

            ' Returning here keeps the previous items, because the list is cleared only after a
            ' reader is obtained.
            If DataReader Is Nothing Then
                ' No está configurada la conexión de datos.
                Exit Sub
            End If

            Me.Items.Clear()
            Do While DataReader.Read
                ' The column value goes in as the first argument and the ID as the second.
                Me.Items.Add(New ExtendedComboItem(DataReader.Item(1), DataReader.Item(0)))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' These overloads only fill in the default connection or an absent schema; LoadTable passes
    ''' Nothing and LoadColumn passes an empty string, and the main methods treat both alike.
    ''' </summary>
    Public Sub LoadTable(Schema As String, TableName As String, ColumnName As String)
        LoadTable(Data.IConn.DefaultConnection, Schema, TableName, ColumnName)
    End Sub

    Public Sub LoadTable(Cnn As Data.IConn, TableName As String, ColumnName As String)
        LoadTable(Cnn, Nothing, TableName, ColumnName)
    End Sub

    Public Sub LoadTable(TableName As String, ColumnName As String)
        LoadTable(Data.IConn.DefaultConnection, Nothing, TableName, ColumnName)
    End Sub

    ''' <summary>
    ''' Fills the list with the text of each value of one column, quoting names as LoadTable does.
    ''' The items are plain strings, so the cell's ForeignKey conversion, which needs
    ''' ExtendedComboItem, returns Nothing for them.
    ''' </summary>
    Public Sub LoadColumn(Cnn As Data.IConn, Schema As String, TableName As String, ColumnName As String)
        If ColumnName.StartsWith("[") = False Then ColumnName = String.Format("[{0}]", ColumnName.Replace("]", "]]"))
        If TableName.StartsWith("[") = False Then TableName = String.Format("[{0}]", TableName.Replace("]", "]]"))
        If Schema Is Nothing = False AndAlso Schema <> String.Empty Then
            If Schema.StartsWith("[") = False Then Schema = String.Format("[{0}]", Schema.Replace("]", "]]"))
            TableName = String.Format("{0}.{1}", Schema, TableName)
        End If

        ' Cnn.Distinct is placed between SELECT and the column, so the connection supplies that
        ' keyword; with no ORDER BY, the items keep the order the database returns.
        Using DataReader As Common.DbDataReader = Cnn.ExecuteRead(
            "SELECT " & Cnn.Distinct & " " & ColumnName & " FROM " & TableName
        )
            If DataReader Is Nothing Then
                ' No está configurada la conexión de datos.
                Exit Sub
            End If

            Me.Items.Clear()
            Do While DataReader.Read
                ' A database null arrives as DBNull, whose text is empty.
                Me.Items.Add(DataReader.Item(0).ToString)
            Loop
        End Using
    End Sub

    Public Sub LoadColumn(Schema As String, TableName As String, ColumnName As String)
        LoadColumn(Data.IConn.DefaultConnection, Schema, TableName, ColumnName)
    End Sub

    Public Sub LoadColumn(TableName As String, ColumnName As String)
        LoadColumn(Data.IConn.DefaultConnection, String.Empty, TableName, ColumnName)
    End Sub

    Public Sub LoadColumn(Cnn As Data.IConn, TableName As String, ColumnName As String)
        LoadColumn(Cnn, String.Empty, TableName, ColumnName)
    End Sub
End Class

End Namespace
