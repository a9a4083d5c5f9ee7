' Keeps a table's fields in a case-insensitive dictionary under a caller-chosen key, together with
' three lists of the fields that are currently flagged as key, filter or foreign key. Every typed
' Add helper builds a field and passes it to Add. Add stores the field, places it in the matching
' lists and subscribes to its three change events, so the lists follow later flag changes. Remove,
' Clear and the indexer setter undo that same bookkeeping. The key and filter lists feed
' GetKeysClausule and GetFilterClausule, which build WHERE fragments with parameters or with
' values written into the text, and GetFieldList builds a SELECT column list. SearchErrorEventArgs
' carries an exception and a close flag to error handlers.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization

Namespace Data

    ''' <summary>
    ''' Colección de Objetos Campos (IDBField) que se usan para explorar las Tablas
    ''' </summary>
    ''' <remarks></remarks>
    <DesignerSerializer(GetType(DbFieldCollectionSerializer), GetType(CodeDomSerializer))>
    Public Class DbFieldCollection
        Implements IDictionary(Of String, DbField)
#Region "Private variables"

        ''' <summary>
        ''' Lista de Campos Clave de la tabla
        ''' </summary>
        ''' <remarks></remarks>
        Private ReadOnly KeyList As New List(Of DbField)
        ''' <summary>
        ''' Lista de Campos de filtro
        ''' </summary>
        ''' <remarks></remarks>
        Private ReadOnly FilterList As New List(Of DbField)
        ''' <summary>
        ''' Lista de campos que representan claves Foráneas
        ''' </summary>
        ''' <remarks></remarks>
        Private ReadOnly ForeignLIst As New List(Of DbField)

        ''' <summary>
        ''' Colección de campos de la tabla
        ''' </summary>
        ''' <remarks></remarks>
        Private DC As New Dictionary(Of String, DbField)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Objeto DataTable que contiene a este objeto
        ''' </summary>
        ''' <remarks></remarks>
        Private ReadOnly Table As DataTable

#End Region

#Region "Protected Struct"
        ''' <summary>
        ''' Selects how a clause carries its values: as @-named parameters, or as literal text
        ''' produced by each field's ToSqlString.
        ''' </summary>
        Friend Enum TipoConsulta As Byte
            Parametro = 0
            Valor
            ' SQL: the command's own text, with its values as parameters. Key: a text that
            ' identifies the row, with the values written in.
            SQL = Parametro
            ''' <summary>
            ''' Key and SQL share the underlying numbers of Valor and Parametro, so a comparison
            ''' against either name of a pair matches the same mode.
            ''' </summary>
            Key = Valor
        End Enum

#End Region

#Region "Constructor"
        ''' <summary>
        ''' The table kept here supplies TableName for clauses, SQLTableName for error messages and
        ''' Command for receiving generated parameters.
        ''' </summary>
        Friend Sub New(DataTable As DataTable)
            'Guardamos la tabla a la que hace las llamadas
            Me.Table = DataTable
        End Sub

#End Region

#Region "Add functions"

#Region "AddText"
        ''' <summary>
        ''' Every AddText overload ends in a DbFieldText constructor plus Add. The single-name forms
        ''' use the name as both dictionary key and column name, so AddText("Name") stores key
        ''' "Name" for column [Name].
        ''' </summary>
        Public Function AddText(KeyFieldName As String) As DbFieldText
            Return AddText(KeyFieldName, KeyFieldName)
        End Function
        Public Function AddText(KeyFieldName As String, Nullable As Boolean) As DbFieldText
            Return AddText(KeyFieldName, KeyFieldName, Nullable)
        End Function
        ''' <summary>
        ''' Key and column name differ here, so AddText("Cliente", "CLI_NOMBRE") is looked up as
        ''' "Cliente" but written as [CLI_NOMBRE] in SQL.
        ''' </summary>
        Public Function AddText(Key As String, FieldName As String) As DbFieldText
            Dim Field As New DbFieldText(FieldName)
            Add(Key, Field)
            Return Field
        End Function
        Public Function AddText(Key As String, FieldName As String, Nullable As Boolean) As DbFieldText
            Dim Field As New DbFieldText(FieldName, Nullable)
            Add(Key, Field)
            Return Field
        End Function
        ''' <summary>
        ''' The argument types decide the overload: a second String is a column name, while an
        ''' Integer is a maximum length. AddText("Name", 50) is therefore a 50-length field keyed
        ''' and named Name.
        ''' </summary>
        Public Function AddText(Key As String, FieldName As String, MaxLength As Integer) As DbFieldText
            Dim Field As New DbFieldText(FieldName, MaxLength)
            Add(Key, Field)
            Return Field
        End Function
        Public Function AddText(Key As String, FieldName As String, MaxLength As Integer, Nullable As Boolean) As DbFieldText
            Dim Field As New DbFieldText(FieldName, MaxLength, Nullable)
            Add(Key, Field)
            Return Field
        End Function
        ''' <summary>
        ''' Builds the field directly rather than delegating, with the same outcome as
        ''' AddText(KeyFieldName, KeyFieldName, MaxLength).
        ''' </summary>
        Public Function AddText(KeyFieldName As String, MaxLength As Integer) As DbFieldText
            Dim TextField As New DbFieldText(KeyFieldName, MaxLength)
            Add(KeyFieldName, TextField)
            Return TextField
        End Function
        Public Function AddText(KeyFieldName As String, MaxLength As Integer, Nullable As Boolean) As DbFieldText
            Dim TextField As New DbFieldText(KeyFieldName, MaxLength, Nullable)
            Add(KeyFieldName, TextField)
            Return TextField
        End Function
#End Region

        ''' <summary>
        ''' Boolean fields default to Nullable False. All four overloads funnel into the last one,
        ''' which sets Nullable after construction.
        ''' </summary>
        Public Function AddBoolean(Key As String) As DbFieldBoolean
            Return AddBoolean(Key, Key, False)
        End Function
        Public Function AddBoolean(Key As String, Nullable As Boolean) As DbFieldBoolean
            Return AddBoolean(Key, Key, Nullable)
        End Function
        Public Function AddBoolean(Key As String, FieldName As String) As DbFieldBoolean
            Return AddBoolean(Key, FieldName, False)
        End Function


        Public Function AddBoolean(Key As String, FieldName As String, Nullable As Boolean) As DbFieldBoolean
            Dim Field = New DbFieldBoolean(FieldName) With {.Nullable = Nullable}
            Add(Key, Field)
            Return Field
        End Function

        ''' <summary>
        ''' Binary fields take only a key and a column name here, with no length or nullability
        ''' arguments.
        ''' </summary>
        Public Function AddBinary(KeyFieldName As String) As DbFieldBinary
            Return AddBinary(KeyFieldName, KeyFieldName)
        End Function
        Public Function AddBinary(Key As String, FieldName As String) As DbFieldBinary
            Dim Field As New DbFieldBinary(FieldName)
            Add(Key, Field)
            Return Field
        End Function

#Region "Numeric"

        ''' <summary>
        ''' Numeric overloads fill in 0 decimals and Nullable False when these are omitted.
        ''' AddNumeric("Price", 2) gives a field keyed and named Price with 2 decimals and Nullable
        ''' False.
        ''' </summary>
        Public Function AddNumeric(KeyFieldName As String) As DbFieldNumeric
            Return AddNumeric(KeyFieldName, KeyFieldName, 0, False)
        End Function
        Public Function AddNumeric(KeyFieldName As String, Nullable As Boolean) As DbFieldNumeric
            Return AddNumeric(KeyFieldName, KeyFieldName, 0, Nullable)
        End Function
        ''' <summary>
        ''' A second String argument means a separate column name, while a second Integer means
        ''' decimals, so AddNumeric("A", "2") and AddNumeric("A", 2) build different fields.
        ''' </summary>
        Public Function AddNumeric(Key As String, FieldName As String) As DbFieldNumeric
            Return AddNumeric(Key, FieldName, 0, False)
        End Function
        Public Function AddNumeric(Key As String, FieldName As String, Nullable As Boolean) As DbFieldNumeric
            Return AddNumeric(Key, FieldName, 0, Nullable)
        End Function
        Public Function AddNumeric(KeyFieldName As String, Decimals As Integer) As DbFieldNumeric
            Return AddNumeric(KeyFieldName, KeyFieldName, Decimals, False)
        End Function
        Public Function AddNumeric(KeyFieldName As String, Decimals As Integer, Nullable As Boolean) As DbFieldNumeric
            Return AddNumeric(KeyFieldName, KeyFieldName, Decimals, Nullable)
        End Function
        Public Function AddNumeric(Key As String, FieldName As String, Decimals As Integer) As DbFieldNumeric
            Return AddNumeric(Key, FieldName, Decimals, False)
        End Function
        Public Function AddNumeric(Key As String, FieldName As String, Decimals As Integer, Nullable As Boolean) As DbFieldNumeric
            Dim Field As New DbFieldNumeric(FieldName, Decimals, Nullable)
            Add(Key, Field)
            Return Field
        End Function
#End Region

#Region "Date Functions"

#Region "Date Add Function"

        ''' <summary>
        ''' Date fields default to IncludeTime False and Nullable False. The four-argument form sets
        ''' both options through the object initializer.
        ''' </summary>
        Public Function AddDate(KeyFieldName As String) As DbFieldDate
            Return AddDate(KeyFieldName, KeyFieldName)
        End Function
        Public Function AddDate(KeyFieldName As String, IncludeTime As Boolean) As DbFieldDate
            Return AddDate(KeyFieldName, KeyFieldName, IncludeTime)
        End Function
        Public Function AddDate(KeyFieldName As String, IncludeTime As Boolean, Nullable As Boolean) As DbFieldDate
            Return AddDate(KeyFieldName, KeyFieldName, IncludeTime, Nullable)
        End Function
        Public Function AddDate(key As String, FieldName As String) As DbFieldDate
            Return AddDate(key, FieldName, False, False)
        End Function
        Public Function AddDate(key As String, FieldName As String, IncludeTime As Boolean) As DbFieldDate
            Return AddDate(key, FieldName, IncludeTime, False)
        End Function
        Public Function AddDate(key As String, FieldName As String, IncludeTime As Boolean, Nullable As Boolean) As DbFieldDate
            Dim Field = New DbFieldDate(FieldName) With {.IncludeTime = IncludeTime, .Nullable = Nullable}
            Add(key, Field)
            Return Field
        End Function

#End Region

#Region "Time Add function"

        ''' <summary>
        ''' Time fields offer only nullability, which defaults to False.
        ''' </summary>
        Public Function AddTime(KeyFieldName As String) As DbFieldTime
            Return AddTime(KeyFieldName, KeyFieldName)
        End Function
        Public Function AddTime(key As String, FieldName As String) As DbFieldTime
            Return AddTime(key, FieldName, False)
        End Function
        Public Function AddTime(key As String, FieldName As String, Nullable As Boolean) As DbFieldTime
            Dim Field = New DbFieldTime(FieldName) With {.Nullable = Nullable}
            Add(key, Field)
            Return Field
        End Function

#End Region

#End Region

#End Region

#Region "Get FieldList for SELECT Queries"

        ''' <summary>
        ''' Joins every field's column name in brackets, in the dictionary's value enumeration
        ''' order. Fields Id and Name give "[Id], [Name]", and an empty collection gives an empty
        ''' string.
        ''' </summary>
        Public Function GetFieldList() As String
            Dim Columnas As New List(Of String)
            For Each Campo As DbField In Values
                Columnas.Add(String.Format("[{0}]", Campo.FieldName))
            Next
            Return String.Join(", ", Columnas.ToArray)
        End Function
        ''' <summary>
        ''' Puts the alias, unbracketed and as given, before each column, so alias "t" gives
        ''' "t.[Id], t.[Name]".
        ''' </summary>
        Public Function GetFieldList(TableAlias As String) As String
            Dim Columnas As New List(Of String)
            For Each Campo As DbField In Values
                Columnas.Add(String.Format("{0}.[{1}]", TableAlias, Campo.FieldName))
            Next
            Return String.Join(", ", Columnas.ToArray)

        End Function

#End Region

#Region "Get KeyClausule for Delete or Select"

        ''' <summary>
        ''' Uses parameter mode with new values, and the generated parameters go straight into the
        ''' table's command.
        ''' </summary>
        Friend Function GetKeysClausule() As String
            Return GetKeysClausule(TipoConsulta.Parametro)
        End Function
        ''' <summary>
        ''' Lets the caller collect the parameters in its own list instead of the table's command.
        ''' NewValues is fixed at True.
        ''' </summary>
        Friend Function GetKeysClausule(Parameters As IList(Of System.Data.Common.DbParameter)) As String
            Return GetKeysClausule(TipoConsulta.Parametro, True, Parameters)
        End Function
        ''' <summary>
        ''' Parameter mode needs a list to fill, so a temporary list is filled and then appended to
        ''' Table.Command.Parameters. Each call appends another set, so a second call on the same
        ''' command adds the parameters again. Value mode passes Nothing because it creates no
        ''' parameters.
        ''' </summary>
        Friend Function GetKeysClausule(Modo As TipoConsulta) As String
            'Para no tener que repetir el código, utilizamos este sistema
            If Modo = TipoConsulta.Parametro Then
                Dim Parameters As New List(Of System.Data.Common.DbParameter)
                Dim Where As String = GetKeysClausule(TipoConsulta.Parametro, True, Parameters)
                Table.Command.Parameters.AddRange(Parameters.ToArray())
                Return Where
            Else
                Return GetKeysClausule(TipoConsulta.Valor, True, Nothing)
            End If
        End Function
        ''' <summary>
        ''' Dispatches the same way as the previous overload, but passes the caller's NewValues
        ''' through to each key field's ToDbParameter or ToSqlString.
        ''' </summary>
        Friend Function GetKeysClausule(Modo As TipoConsulta, NewValues As Boolean) As String
            'Para no tener que repetir el código, utilizamos este sistema
            If Modo = TipoConsulta.Parametro Then
                Dim Parameters As New List(Of System.Data.Common.DbParameter)
                Dim Where As String = GetKeysClausule(TipoConsulta.Parametro, NewValues, Parameters)
                Table.Command.Parameters.AddRange(Parameters.ToArray())
                Return Where
            Else
                Return GetKeysClausule(TipoConsulta.Valor, NewValues, Nothing)
            End If
        End Function

        Friend Function GetKeysClausule(Modo As TipoConsulta, NewValues As Boolean, Parameters As IList(Of System.Data.Common.DbParameter)) As String
            'Si no existen campos Clave, Retorna nada
            If KeyList.Count = 0 Then
                Return String.Empty
            End If

            Dim WhereClausule As New List(Of String)
            For Each DBF As DbField In KeyList
                If Modo = TipoConsulta.Parametro Then
                    WhereClausule.Add(String.Format("[{0}].[{1}] = @{2}", Table.TableName, DBF.FieldName, DBF.FieldName))
                    Parameters.Add(DBF.ToDbParameter(NewValues))
                Else
                    WhereClausule.Add(String.Format("[{0}].[{1}] = {2}", Table.TableName, DBF.FieldName, DBF.ToSqlString(NewValues)))
                End If

            Next

            ' Because of the leading AND, the fragment fits after an existing condition rather
            ' than serving as a whole WHERE clause.
            Return " AND " + String.Join(" AND ", WhereClausule.ToArray)

        End Function

        ''' <summary>
        ''' Returns the internal list itself, not a copy. Changes made through it skip the
        ''' bookkeeping that otherwise keeps it matched to the fields' flags.
        ''' </summary>
        Friend Function GetKeyList() As List(Of DbField)
            Return KeyList
        End Function

        Friend Function GetFilterList() As List(Of DbField)
            Return FilterList
        End Function

        Friend Function GetForeignKeyList() As List(Of DbField)
            Return ForeignLIst
        End Function

#End Region

#Region "Get Filter Clausules for Delete or Select"
        ''' <summary>
        ''' Obtiene una cadena que contiene la cláusula where de los índices distintos al primero
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Function GetFilterClausule() As String
            ' Always uses parameter mode with new values, and adds the filter parameters to the
            ' table's command on every call.
            Dim Parameters As New List(Of System.Data.Common.DbParameter)
            Dim Where As String = GetFilterClausule(TipoConsulta.Parametro, Parameters)
            Table.Command.Parameters.AddRange(Parameters.ToArray())
            Return Where
        End Function

        Friend Function GetFilterClausule(Parameters As IList(Of System.Data.Common.DbParameter)) As String
            Return GetFilterClausule(TipoConsulta.Parametro, Parameters)
        End Function
        ''' <summary>
        ''' Mirrors GetKeysClausule over FilterList but always reads new values. With no filter
        ''' fields it returns an empty string; otherwise it returns a fragment that starts with "
        ''' AND ".
        ''' </summary>
        Friend Function GetFilterClausule(modo As TipoConsulta, Parameters As IList(Of System.Data.Common.DbParameter)) As String
            'Si no existen índices, Retorna nada
            If FilterList.Count = 0 Then
                Return String.Empty
            End If

            Dim WhereClausule As New List(Of String)
            For Each Campo As DbField In FilterList
                If modo = TipoConsulta.Parametro Then
                    WhereClausule.Add(String.Format("[{0}].[{1}] = @{2}", Table.TableName, Campo.FieldName, Campo.FieldName))
                    Parameters.Add(Campo.ToDbParameter(True))
                Else
                    WhereClausule.Add(String.Format("[{0}].[{1}] = {2}", Table.TableName, Campo.FieldName, Campo.ToSqlString(True)))
                End If
            Next
            Return " AND " + String.Join(" AND ", WhereClausule.ToArray)
        End Function

#End Region

#Region "Field Changed Events"
        ''' <summary>
        ''' Función que detecta los cambios en el campo y cambia la lista "FilterList" cuando se activa o desactiva el IsFilter
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub FilterChanged(sender As Object, e As EventArgs)
            ' The cast assumes the event is raised with the changed field itself as sender.
            Dim Field As DbField = CType(sender, DbField)

            ' Both checks test the current flag against list membership, so repeated notifications
            ' with an unchanged flag neither duplicate nor drop the field.
            If Field.IsFilter AndAlso Not FilterList.Contains(Field) Then FilterList.Add(Field)
            If Not Field.IsFilter AndAlso FilterList.Contains(Field) Then FilterList.Remove(Field)
        End Sub

        ''' <summary>
        ''' Función que detecta los cambios en el campo y cambia la lista "KeyList" cuando se activa o desactiva el IsKey
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub KeyChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim Field As DbField = CType(sender, DbField)

            ' Applies the same membership rule as FilterChanged, keeping KeyList, and with it the
            ' key clause, in step with IsKey.
            If Field.IsKey AndAlso Not KeyList.Contains(Field) Then KeyList.Add(Field)
            If Not Field.IsKey AndAlso KeyList.Contains(Field) Then KeyList.Remove(Field)
        End Sub

        ''' <summary>
        ''' Función que detecta los cambios en el campo y cambia la lista "ForeignKeyList" cuando se activa o desactiva el IsForeignKey
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub ForeignKeyChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim Field As DbField = CType(sender, DbField)

            ' Applies the same rule to the foreign-key list and IsForeignKey.
            If Field.IsForeignKey AndAlso Not ForeignLIst.Contains(Field) Then ForeignLIst.Add(Field)
            If Not Field.IsForeignKey AndAlso ForeignLIst.Contains(Field) Then ForeignLIst.Remove(Field)
        End Sub

#End Region

#Region "Dictionary Implementation"

        ''' <summary>
        ''' Delegates to the key/value form, so pairs get the same null check, list placement and
        ''' event wiring.
        ''' </summary>
        Public Sub Add(item As KeyValuePair(Of String, DbField)) Implements IDictionary(Of String, DbField).Add
            Me.Add(item.Key, item.Value)
        End Sub

        ''' <summary>
        ''' Null values are refused before anything is stored.
        ''' </summary>
        Public Sub Add(key As String, value As DbField) Implements IDictionary(Of String, DbField).Add
            If value Is Nothing Then
                Throw New ArgumentException("Esta colección no admite valores nulos")
            End If
            ' The dictionary insert runs first. A duplicate key, compared ignoring case so that
            ' "id" clashes with "Id", throws before the lists or handlers are touched.
            DC.Add(key, value)
            ' The lists take the flags as they stand now; later changes arrive through the
            ' handlers attached below.
            If value.IsKey Then KeyList.Add(value)
            If value.IsFilter Then FilterList.Add(value)
            If value.IsForeignKey Then ForeignLIst.Add(value)
            AddHandler value.IsFilterChanged, AddressOf FilterChanged
            AddHandler value.IsKeyChanged, AddressOf KeyChanged
            AddHandler value.IsForeignKeyChanged, AddressOf ForeignKeyChanged
        End Sub

        ''' <summary>
        ''' Handlers are detached from every field before the dictionary is emptied, so the dropped
        ''' fields no longer reach this collection's lists.
        ''' </summary>
        Public Sub Clear() Implements IDictionary(Of String, DbField).Clear
            For Each Campo As DbField In DC.Values
                RemoveHandler Campo.IsFilterChanged, AddressOf FilterChanged
                RemoveHandler Campo.IsKeyChanged, AddressOf KeyChanged
                RemoveHandler Campo.IsForeignKeyChanged, AddressOf ForeignKeyChanged
            Next
            DC.Clear()
            KeyList.Clear()
            FilterList.Clear()
            ForeignLIst.Clear()
        End Sub

        Public Function ContainsKey(key As String) As Boolean Implements IDictionary(Of String, DbField).ContainsKey
            Return DC.ContainsKey(key)
        End Function

        Public Function Contains(item As KeyValuePair(Of String, DbField)) As Boolean Implements IDictionary(Of String, DbField).Contains
            ' Returns True only when the key exists, matched ignoring case, and the stored field
            ' Equals the given one.
            Return DC.ContainsKey(item.Key) AndAlso DC.Item(item.Key).Equals(item.Value)
        End Function

        Public ReadOnly Property Count As Integer Implements IDictionary(Of String, DbField).Count
            Get
                Return DC.Count
            End Get
        End Property

        ' Implement the IsReadOnly property to support the ICollection(Of T) interface.
        Public ReadOnly Property IsReadOnly As Boolean Implements IDictionary(Of String, DbField).IsReadOnly
            Get
                ' This collection is modifiable.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' An unknown key throws ArgumentException. False is returned only when the dictionary's
        ''' own removal fails after the key was found.
        ''' </summary>
        Public Function Remove(key As String) As Boolean Implements IDictionary(Of String, DbField).Remove
            If Not DC.ContainsKey(key) Then
                Throw New ArgumentException("La clave indicada no se encuentra en la colección")
            End If
            ' The field is read before removal, because the lists and event handlers are cleaned
            ' up through this reference.
            Dim Field As DbField = DC.Item(key)
            If Not DC.Remove(key) Then
                Return False
            End If
            ' Lists are cleaned according to the current flags, which the handlers have kept
            ' matched to list membership.
            If Field.IsKey Then KeyList.Remove(Field)
            If Field.IsFilter Then FilterList.Remove(Field)
            If Field.IsForeignKey Then ForeignLIst.Remove(Field)
            RemoveHandler Field.IsFilterChanged, AddressOf FilterChanged
            RemoveHandler Field.IsKeyChanged, AddressOf KeyChanged
            RemoveHandler Field.IsForeignKeyChanged, AddressOf ForeignKeyChanged
            Return True
        End Function

        Public Function Remove(item As KeyValuePair(Of String, DbField)) As Boolean Implements IDictionary(Of String, DbField).Remove
            ' A pair whose key exists but whose field is a different object returns False without
            ' removing anything. A missing key falls through to Remove(key), which throws.
            If DC.ContainsKey(item.Key) AndAlso Not DC.Item(item.Key).Equals(item.Value) Then Return False
            Return Me.Remove(item.Key)
        End Function

        Public Function TryGetValue(key As String, ByRef value As DbField) As Boolean Implements IDictionary(Of String, DbField).TryGetValue
            Return DC.TryGetValue(key, value)
        End Function

        ''' <summary>
        ''' Hands out the dictionary's own value collection, so it reflects later additions and
        ''' removals.
        ''' </summary>
        Public ReadOnly Property Values() As ICollection(Of DbField) Implements IDictionary(Of String, DbField).Values
            Get
                Return DC.Values
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of String, DbField)) Implements IDictionary(Of String, DbField).GetEnumerator
            Return DC.GetEnumerator()
        End Function

        Public Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ''' <summary>
        ''' Copies pairs from arrayIndex onward. Before each element, the index is checked against
        ''' the array length, and ArgumentException is thrown once it reaches the end.
        ''' </summary>
        Public Sub CopyTo(array() As KeyValuePair(Of String, DbField), arrayIndex As Integer) Implements IDictionary(Of String, DbField).CopyTo
            For Each Clave As String In DC.Keys
                If array.Length <= arrayIndex Then Throw New ArgumentException("El número de elementos a copiar es superior al tamaño de la matriz")
                Dim Par As New KeyValuePair(Of String, DbField)(Clave, DC.Item(Clave))
                array(arrayIndex) = Par
                arrayIndex += 1
            Next
        End Sub

        Public ReadOnly Property Keys As ICollection(Of String) Implements IDictionary(Of String, DbField).Keys
            Get
                Return DC.Keys
            End Get
        End Property

        ''' <summary>
        ''' Reading an unknown key throws ArgumentException naming the table's SQLTableName and the
        ''' key, rather than KeyNotFoundException.
        ''' </summary>
        Default Public Property Item(key As String) As DbField Implements IDictionary(Of String, DbField).Item
            Get
                If Not DC.ContainsKey(key) Then
                    Throw New ArgumentException(String.Format("La tabla {0} no contiene ningún campo con la clave ""{1}""", Table.SQLTableName, key), "Key")
                End If
                Return DC.Item(key)
            End Get
            Set(value As DbField)
                ' The setter only replaces existing entries; new keys must go through Add.
                If Not DC.ContainsKey(key) Then
                    Throw New ArgumentException(String.Format("La tabla {0} no contiene ningún campo con la clave ""{1}""", Table.SQLTableName, key), "Key")
                End If
                If value Is Nothing Then
                    Throw New ArgumentException("Esta colección no admite valores nulos")
                End If

                ' Assigning the same field again does nothing. Otherwise the old field's list
                ' entries and handlers are removed and the new field's are added, all before the
                ' slot is overwritten, because DC.Item(key) is how the old field is reached.
                If Not value.Equals(DC.Item(key)) Then

                    If DC.Item(key).IsKey Then KeyList.Remove(DC.Item(key))
                    If DC.Item(key).IsFilter Then FilterList.Remove(DC.Item(key))
                    If DC.Item(key).IsForeignKey Then ForeignLIst.Remove(DC.Item(key))
                    RemoveHandler DC.Item(key).IsFilterChanged, AddressOf FilterChanged
                    RemoveHandler DC.Item(key).IsKeyChanged, AddressOf KeyChanged
                    RemoveHandler DC.Item(key).IsForeignKeyChanged, AddressOf ForeignKeyChanged

                    If value.IsKey Then KeyList.Add(value)
                    If value.IsFilter Then FilterList.Add(value)
                    If value.IsForeignKey Then ForeignLIst.Add(value)
                    AddHandler value.IsFilterChanged, AddressOf FilterChanged
                    AddHandler value.IsKeyChanged, AddressOf KeyChanged
                    AddHandler value.IsForeignKeyChanged, AddressOf ForeignKeyChanged

                    DC.Item(key) = value
                End If

            End Set
        End Property

#End Region

    End Class
#Region "System.EventArgs"

    ''' <summary>
    ''' Argumentos informando que ha habido un error en el servidor
    ''' </summary>
    Public Class SearchErrorEventArgs

        ''' <summary>
        ''' Holds the exception given to the constructor and is exposed read-only as Error.
        ''' </summary>
        Private ReadOnly Detalle As Exception = Nothing
        ''' <summary>
        ''' Backs CloseWindow and starts as False, so the flag stays off unless an event handler
        ''' sets it.
        ''' </summary>
        Private Cancela As Boolean = False

        Public Sub New(ErrorDescription As Exception)
            Me.Detalle = ErrorDescription
        End Sub


        Public Property CloseWindow As Boolean
            Get
                Return Cancela
            End Get
            Set(value As Boolean)
                Cancela = value
            End Set
        End Property

        Public ReadOnly Property [Error] As Exception
            Get
                Return Detalle
            End Get
        End Property
    End Class

#End Region

End Namespace
