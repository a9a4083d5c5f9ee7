Imports System.Data
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Pribeza.WinForms
Imports System.Text
Imports System.Drawing.Design
Imports Pribeza.Language

Namespace Data
    ''' <summary>
    ''' Implementa el comportamiento estándar de las tablas de guarda datos de un programa. Esta clase NO debe insertarse en el proyecto. Siempre debe heredarse para poder usarla, lo cual facilita tanto su uso como su mantenimiento. Note que todas las tablas que deriven de esta accederán a la tabla por el mismo orden de indexación facilitando el acceso a la tabla por índice.
    ''' </summary>
    ''' <remarks></remarks>
    <DesignerCategory("Code")>
    <DefaultProperty("Item")>
    <DefaultEvent("SearchBegin")>
    Public Class DataTable

        Inherits Component

#Region "Definciones Reservadas"


        Public Event BeforeInsertNew(ByVal sender As Object, ByVal e As BeforeInsertNewEventArgs)
        Public Event InsertNew(ByVal sender As Object, ByVal e As InsertNewEventArgs)
        Public Event UpdateRow(ByVal sender As Object, ByVal e As UpdateEventArgs)
        Public Event BeforeDeleteRow(ByVal sender As Object, ByVal e As UpdateEventArgs)
        Public Event AfterDeleteRow(ByVal sender As Object, ByVal e As UpdateEventArgs)
        Public Event LoadRow(ByVal sender As Object, ByVal e As DbCancelEventArgs)
        Public Event SearchBegin(ByVal Sender As Object, ByVal e As SearchEventArgs)
        Public Event SearchEnded(ByVal sender As Object, ByVal e As SearchEndedEventArgs)
        Public Event SearchError(ByVal sender As Object, ByVal e As SearchErrorEventArgs)
        Public Event SearchReady(ByVal sender As Object, ByVal e As SearchReadyEventArgs)
        Public Event CopyRow(ByVal sender As Object, ByVal e As DbCancelEventArgs)
        Public Event AfterCopyRow(ByVal sender As Object, ByVal e As AfterCopyEventArgs)

        Private Cmd As System.Data.Common.DbCommand
        ''' <summary>
        ''' OldID is the code of the record as stored (last read or saved), and NewID is the code
        ''' the next write uses. Version is Nothing whenever no stored row is loaded.
        ''' </summary>
        Private OldID As String = String.Empty
        Private NewID As String = String.Empty
        Private DbFields As New DbFieldCollection(Me)
        Private Conexion As IConn
        ''' <summary>
        ''' Set while insert and update handlers run, so ID and Item return pending rather than
        ''' stored values.
        ''' </summary>
        Private DoingUpdate As Boolean = False
        Private Version As Object = Nothing
        Private _Language As Pribeza.Language.Language
        ''' <summary>
        ''' Called after the main row is written, with the open transaction. Returning False aborts
        ''' the write.
        ''' </summary>
        Friend Delegate Function UpdateCallBack(ByVal ParentDataTable As DataTable, ByVal Transaction As System.Data.Common.DbTransaction) As Boolean


#End Region

        Public Sub New()
            MyClass.New(IConn.DefaultConnection)
        End Sub

        Public Sub New(Connection As IConn)

            Licensing.Licensing.VerifyActivation()


            ' A missing connection is accepted only at design time, so the component can be placed
            ' on a form; at runtime it throws. Cmd then stays Nothing, which Dispose allows for.
            If Connection Is Nothing Then
                If LicenseManager.UsageMode = LicenseUsageMode.Runtime AndAlso Not DesignMode Then
                    Throw New ArgumentException("Debe indicar una conexión válida para usar con la base de datos!")
                End If
            Else
                Cmd = Connection.NewCommand
                Conexion = Connection
            End If

            ' These defaults are set before Injection.DoDataInjection runs, so any values it
            ' assigns take precedence.
            SearchKey = "Default"
            FixedLenght = True
            MaxIdLenght = 6

            Injection.Injection.DoDataInjection(Me)

        End Sub


#Region "Funciones Públicas"

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Cmd is Nothing when the component was built at design time without a connection.
            If disposing AndAlso Cmd IsNot Nothing Then
                Cmd.Dispose()
            End If

            MyBase.Dispose(disposing)
        End Sub

        Public Overridable Function Duplicate() As Boolean
            ' Duplicate rereads the current record by its stored code, so unsaved edits are
            ' discarded before copying.
            Return CopyFrom(ID, Nothing)
        End Function

        Public Overridable Function Duplicate(TRS As System.Data.Common.DbTransaction) As Boolean
            Return CopyFrom(ID, TRS)
        End Function

        Public Overridable Function CopyFrom(ID As String) As Boolean
            Return CopyFrom(ID, Nothing)
        End Function

        Public Overridable Function CopyFrom(ID As String, TRS As System.Data.Common.DbTransaction) As Boolean
            Dim Valores As New Dictionary(Of String, Object)

            If Not Read(ID, TRS) Then
                Return False
            End If

            'Lee y almacena los valores
            For Each Key In Me.FieldCollection.Keys
                With Me.FieldCollection(Key)
                    ' A found source supplies its stored values; otherwise each field's default is
                    ' used. Found reflects the Read just done.
                    Valores(Key) = If(Me.Found, .Before, .ResolveDefaultValue())
                End With
            Next

            'Limpia y Duplica los valores
            Clear()
            For Each Key In Me.FieldCollection.Keys
                ' Values go to After only, so they are written as pending changes on the next
                ' Update.
                Me.FieldCollection(Key).After = Valores(Key)
            Next

            Return True
        End Function

        Public Overridable Function BulkCopy(ParamArray IDs() As String) As CopyValuePair()
            Return BulkCopy(Nothing, IDs)
        End Function

        Public Overridable Function BulkCopy(TRS As System.Data.Common.DbTransaction, ParamArray IDs() As String) As CopyValuePair()
            Try

                If IsNothing(TRS) Then
                    Cmd.Transaction = ICONN.NewTransaction()
                Else
                    Cmd.Transaction = TRS
                End If

                Dim NewId As String = String.Empty
                Dim RootId As String = String.Empty

                ' NewId starts empty, and GetFreeID treats that as ".". So the destination codes
                ' follow the next free code with no prefix. A failure here is thrown rather than
                ' returned.
                If Not GetFreeID(NewId, Cmd.Transaction) Then Throw ICONN.LastErrorMsg

                Dim ListaIDs As New List(Of String)
                For Each id As String In IDs
                    ' Parameter names follow the current count, which GetFreeID leaves at zero.
                    ' The source codes therefore become @ID0, @ID1 and so on.
                    Dim Parametro = "@ID" & Cmd.Parameters.Count.ToString
                    ListaIDs.Add(Parametro)
                    Cmd.Parameters.Add(ICONN.NewParameter(Parametro, id))
                Next

                For idx = NewId.Length - 1 To 0 Step -1
                    If Not Char.IsDigit(NewId.Chars(idx)) Then
                        RootId = NewId.Substring(0, idx + 1)
                        Exit For
                    End If
                Next
                Dim KeysClausule As String = DbFields.GetKeysClausule()

                Cmd.Parameters.Add(ICONN.NewParameter("@Raiz", RootId))
                Cmd.Parameters.Add(ICONN.NewParameter("@ID", NewId))


                Dim Consulta As String
                ' @Output maps each source code (Origen) to its new code (Destino). Both columns
                ' are MaxIdLenght wide: nchar for fixed-length codes, nvarchar otherwise.
                Consulta = String.Format("DECLARE @Output Table(Origen {0}({1}), Destino {0}({1}))", If(FixedLenght, "nchar", "nvarchar"), MaxIdLenght.ToString) & vbCrLf
                ' Each source row gets the free code plus its row number in ID order. Worked
                ' example with MaxIdLenght 6, no prefix and free code "000042": three sources get
                ' "000043", "000044" and "000045", left-padded with zeros to 6 characters. A code
                ' listed twice matches one row and is copied once.
                Consulta &= String.Format("INSERT INTO @Output SELECT ID, @Raiz + RIGHT('{0}' + CAST( CAST(RIGHT(@ID, {1}) AS int) + ROW_NUMBER() OVER(ORDER BY ID) AS nvarchar({1})), {2})", StrDup(MaxIdLenght - RootId.Length, "0"), (MaxIdLenght - RootId.Length).ToString, MaxIdLenght.ToString) & vbCrLf
                Consulta &= String.Format("FROM {0} WHERE ID IN ({1}){2}", SQLTableName, String.Join(", ", ListaIDs.ToArray), KeysClausule) & vbCrLf & vbCrLf
                Dim InsertFields As New List(Of String) From {"ID"}
                Dim SelectFields As New List(Of String) From {"A.[Destino]"}
                For Each DbField In DbFields.Values
                    If DbField.ReadOnly Then Continue For
                    InsertFields.Add("[" & DbField.FieldName & "]")
                    ' Fields edited in memory override the source, so their current values go into
                    ' every copy. Unmodified fields are copied from each source row.
                    If DbField.Modified Then
                        SelectFields.Add("@" & DbField.FieldName)
                        ' A key field's parameter is already there, from the keys clause.
                        If Not Command.Parameters.Contains("@" & DbField.FieldName) Then Command.Parameters.Add(DbField.ToDbParameter(ICONN, True))
                    Else
                        SelectFields.Add("B.[" & DbField.FieldName & "]")
                    End If
                Next

                Consulta &= String.Format("INSERT INTO {0} ({1})", SQLTableName, String.Join(", ", InsertFields.ToArray)) & vbCrLf
                Consulta &= String.Format("    SELECT {1} FROM @Output A LEFT JOIN {0} B ON B.ID = A.Origen{2}", SQLTableName, String.Join(", ", SelectFields.ToArray), KeysClausule.Replace("[" & TableName & "].", "B.")) & vbCrLf & vbCrLf
                Consulta &= "SELECT * FROM @Output"
                Dim Valores As New List(Of CopyValuePair)
                Cmd.CommandText = Consulta
                Using reader = Cmd.ExecuteReader
                    While reader.Read
                        Valores.Add(New CopyValuePair(CStr(reader("Origen")), CStr(reader("Destino"))))
                    End While
                End Using

                ' Only a transaction opened here is committed; a caller's transaction is left
                ' open.
                If IsNothing(TRS) Then
                    Cmd.Transaction.Commit()
                End If

                Return Valores.ToArray

            Catch ex As Exception
                ' A transaction that was already committed or rolled back reports no connection,
                ' so this check skips a second rollback. The exception is then rethrown, whereas
                ' most methods here return False.
                If Cmd.Transaction IsNot Nothing AndAlso Cmd.Transaction.Connection IsNot Nothing Then
                    Cmd.Transaction.Rollback()
                End If
                Throw
            End Try

        End Function


        ''' <summary>
        ''' Actualiza el contenido de los controles en la base de datos, y si la operación falla deshace los cambios en la base de datos. En el caso de haber cambiado el código principal del control, esta función graba el registro con el nuevo código y borra el anterior
        ''' </summary>
        ''' <returns>True si la operación fue satisfactoria, y falso en cualquier otro caso. Si la función devuelve falso, puede consultar la variable LasrErrorMsg, que contendrá la razón del fallo.</returns>
        ''' <remarks></remarks>
        Public Overridable Function Update() As Boolean
            Return Update(Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Actualiza el contenido de los controles en la base de datos, y si la operación falla deshace los cambios en la base de datos. En el caso de haber cambiado el código principal del control, esta función graba el registro con el nuevo código y borra el anterior
        ''' </summary>
        ''' <returns>True si la operación fue satisfactoria, y falso en cualquier otro caso. Si la función devuelve falso, puede consultar la variable LasrErrorMsg, que contendrá la razón del fallo.</returns>
        ''' <remarks></remarks>
        Public Overridable Function Update(Transaction As System.Data.Common.DbTransaction) As Boolean
            Return Update(Transaction, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Actualiza el contenido de los controles en la base de datos, y si la operación falla deshace los cambios en la base de datos. En el caso de haber cambiado el código principal del control, esta función graba el registro con el nuevo código y borra el anterior
        ''' </summary>
        ''' <returns>True si la operación fue satisfactoria, y falso en cualquier otro caso. Si la función devuelve falso, puede consultar la variable LasrErrorMsg, que contendrá la razón del fallo.</returns>
        ''' <remarks></remarks>
        Public Overridable Function Update(Transaction As System.Data.Common.DbTransaction, SavedTransactionName As String) As Boolean
            Return Update(Transaction, Nothing, SavedTransactionName)
        End Function

        ''' <summary>
        ''' Clase interna exclusiva para heredar desde el Wizard. Actualiza el contenido de los controles en la base de datos, y si la operación falla deshace los cambios en la base de datos. En el caso de haber cambiado el código principal del control, esta función graba el registro con el nuevo código y borra el anterior
        ''' </summary>
        ''' <returns>True si la operación fue satisfactoria, y falso en cualquier otro caso. Si la función devuelve falso, puede consultar la variable LasrErrorMsg, que contendrá la razón del fallo.</returns>
        ''' <remarks></remarks>
        Friend Overridable Function Update(CallBack As UpdateCallBack) As Boolean
            Return Update(Nothing, CallBack, Nothing)
        End Function
        Friend Overridable Function Update(Transaction As System.Data.Common.DbTransaction, CallBack As UpdateCallBack) As Object
            Return Update(Transaction, CallBack, Nothing)
        End Function
        Friend Overridable Function Update(Transaction As System.Data.Common.DbTransaction, CallBack As UpdateCallBack, SavedTransactionName As String) As Boolean
            ' A loaded version means the row exists in the database, so Update writes over it with
            ' a version check. With no version (a new record, a record not found, after Clear, or
            ' after a copy) it inserts.
            If Not Me.Version Is Nothing Then
                Return _Update(Transaction, CallBack, SavedTransactionName)
            Else
                Return _Insert(Transaction, CallBack, False, SavedTransactionName)
            End If
        End Function

        ''' <summary>
        ''' Borra el registro actualmente referenciado por el ID.
        ''' </summary>
        ''' <returns>Si se produjo un error al borrar el registro, consulte la propiedad LastErrorMsg.</returns>
        ''' <remarks></remarks>
        Public Overridable Function Delete() As Boolean
            ' Only a record that was found or saved can be deleted this way; otherwise
            ' RowUnexistsException is reported.
            If Me.Version Is Nothing Then
                ICONN.LastErrorMsg = New Exceptions.RowUnexistsException
                Return False
            End If
            Return Delete(Me.ID, Nothing)
        End Function

        ''' <summary>
        ''' Borra el registro actualmente referenciado por el ID.
        ''' </summary>
        ''' <returns>Si se produjo un error al borrar el registro, consulte la propiedad LastErrorMsg.</returns>
        ''' <remarks></remarks>
        Public Overridable Function Delete(Transaction As System.Data.Common.DbTransaction) As Boolean
            If Me.Version Is Nothing Then
                ICONN.LastErrorMsg = New Exceptions.RowUnexistsException
                Return False
            End If
            Return Delete(Me.ID, Transaction)
        End Function

        ''' <summary>
        ''' Borra el registro cuyo Id corresponda al parámetro indicado por el Id.
        ''' </summary>
        ''' <param name="ID">El ID del registro que serà borrado</param>
        ''' <returns>True cuando el registro ha sido borrado satisfactoriamente, falso en cualquier otro caso.</returns>
        Public Overridable Function Delete(ID As String) As Boolean
            Return Delete(ID, Nothing)
        End Function

        ''' <summary>
        ''' Borra el registro cuyo Id corresponda al parámetro indicado por el Id.
        ''' </summary>
        ''' <param name="ID">El ID del registro que serà borrado</param>
        ''' <returns>True cuando el registro ha sido borrado satisfactoriamente, falso en cualquier otro caso.</returns>
        Public Overridable Function Delete(ID As String, TRS As System.Data.Common.DbTransaction) As Boolean
            Dim E As UpdateEventArgs

            ' The code is uppercased and padded the same way as in Read, so "42" deletes "000042"
            ' when FixedLenght is set.
            ID = NormalizeId(ID)

            'Comprueba que tenemos la versión actual del registro.
            If IsNothing(TRS) Then
                Try
                    Cmd.Transaction = Cmd.Connection.BeginTransaction
                Catch ex As Exception
                    ICONN.LastErrorMsg = ex
                    Return False
                End Try
            Else
                Cmd.Transaction = TRS
            End If

            ' The record is read only when it is not the one already loaded. When TRS is Nothing,
            ' Read leaves Cmd.Transaction as set above, so this read runs inside the new
            ' transaction. Read returns True even when no row matches; only a query error or a
            ' cancelled LoadRow leads to RowVersionException here.
            If OldID <> ID Then
                If Not Me.Read(ID, TRS) Then
                    If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                        Cmd.Transaction.Rollback()
                    End If
                    ICONN.LastErrorMsg = New Exceptions.RowVersionException
                    Return False
                End If
            End If


            'Lanza el evento BeforeDeleteRow
            E = New UpdateEventArgs(ID, Signo.Borrando, Me.Command.Transaction)
            ' A cancel here has already rolled back the transaction inside OnBeforeDeleteRow.
            Me.OnBeforeDeleteRow(E)
            If E.Cancel Then
                Return False
            End If

            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(ICONN.NewParameter("@ID", ID))

            'Actualizar la base de datos.
            Cmd.CommandText = "DELETE FROM " & SQLTableName & " WHERE ID = @ID" & Me.DbFields.GetKeysClausule(DbFieldCollection.TipoConsulta.SQL, False)
            Try
                Cmd.ExecuteNonQuery()

            Catch ex As Exception
                If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                    Cmd.Transaction.Rollback()
                End If
                ICONN.LastErrorMsg = ex
                Return False

            End Try

            'Actualizacion Satisfactoria. Lanza el evento UpdateRow
            If Not UpdateFunction(Signo.Borrando) Then Return False

            Me.OnAfterDeleteRow(E)
            If E.Cancel Then
                Return False
            End If


            If TRS Is Nothing Then
                Cmd.Transaction.Commit()
            End If

            ' After the read above, OldID always equals ID, so the deleted record is cleared from
            ' this instance.
            If OldID = ID Then Clear()

            Return True
        End Function

        ''' <summary>
        ''' Pone a cero las propiedades del registro, y si hay un control asociado, limpia su Contenido
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Clear()
            For Each DbField In DbFields.Values
                ' Filter and key fields are kept, so the instance stays scoped to the same key
                ' values. ID becomes empty, which MoveNext and MovePrevious treat as no position.
                If DbField.IsFilter OrElse DbField.IsKey Then Continue For
                DbField.Clear()
            Next

            OldID = ""
            NewID = ""
            Version = Nothing
            OnClear(EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Carga el registro de la base de datos y vuelca sus valores en el control asociado a la clase.
        ''' </summary>
        ''' <param name="ID">Código principal del objeto a buscar.</param>
        ''' <returns>Verdadero cuando el Id ha sido encontrado, Falso en caso contrario.</returns>
        Public Overridable Function Read(ID As String) As Boolean
            Return Read(ID, Nothing)
        End Function

        ''' <summary>
        ''' Carga el registro de la base de datos y vuelca sus valores en el control asociado a la clase.
        ''' </summary>
        ''' <param name="ID">Código principal del objeto a buscar.</param>
        ''' <returns>Verdadero cuando el Id ha sido encontrado, Falso en caso contrario.</returns>
        Public Overridable Function Read(ID As String, Transaction As System.Data.Common.DbTransaction) As Boolean
            Dim E As DbCancelEventArgs


            ' Nothing is treated as an empty code, which with FixedLenght becomes all zeros.
            If ID Is Nothing Then ID = String.Empty
            ID = NormalizeId(ID)
            ' A Nothing transaction keeps whatever transaction the command already has.
            If Not Transaction Is Nothing Then Cmd.Transaction = Transaction
            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(ICONN.NewParameter("@ID", ID))
            Cmd.CommandText = "SELECT " & DbFields.GetFieldList() & ", [Version] FROM " & SQLTableName & " WHERE ID = @ID" & Me.DbFields.GetKeysClausule()

            Try
                Using rs As DbDataReader = Cmd.ExecuteReader
                    ' Both codes take the requested value even when no row is found, so a later
                    ' Update inserts under that code.
                    Me.NewID = ID
                    Me.OldID = ID
                    ' A missing row is not an error here. Non-key, non-filter fields are cleared,
                    ' Version becomes Nothing so Found returns False, and Read still returns True.
                    If Not rs.Read Then
                        rs.Close()
                        For Each DbField In Me.DbFields.Values
                            If DbField.IsFilter OrElse DbField.IsKey Then Continue For
                            DbField.Clear()
                        Next
                        Version = Nothing
                    Else
                        Me.Version = rs("Version")
                        ' Before and After get the same value, so nothing counts as edited right
                        ' after a load.
                        For Each DbField In Me.DbFields.Values
                            DbField.Before = rs(DbField.FieldName)
                            DbField.After = rs(DbField.FieldName)
                        Next
                    End If
                End Using
            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                Return False
            End Try

            'Lanza el evento de Carga
            E = New DbCancelEventArgs(Transaction)
            ' LoadRow is raised whether or not a row was found.
            OnLoadRow(E)
            If E.Cancel Then Return False
            Return True

        End Function

        ''' <summary>
        ''' True while a stored row is loaded: after a find, insert or update, and until Clear or a
        ''' copy drops the version.
        ''' </summary>
        Public Overridable Function Found() As Boolean
            Return Not Me.Version Is Nothing
        End Function

        ''' <summary>
        ''' Obtiene el siguiente registro a ID, y vuelca su contenido en el control asociado a la clase.
        ''' </summary>
        ''' <returns>Verdadero cuando el control pudo ser leido, Falso cuando el registro al que apunta ID es el último</returns>
        Public Overridable Function MoveNext() As Boolean

            ' With no record loaded, moving forward starts at the first record and moving back
            ' starts at the last.
            If Me.ID.Trim = String.Empty Then
                Return Me.MoveFirst
            End If

            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(ICONN.NewParameter("@ID", Me.ID))
            ' Navigation follows the string order of ID. With FixedLenght the zero padding makes
            ' this match numeric order; without it, "10" sorts before "9".
            Cmd.CommandText = "SELECT TOP 1 ID FROM " & SQLTableName & " WHERE ID > @ID" & DbFields.GetKeysClausule()
            Cmd.CommandText &= DbFields.GetFilterClausule() & " ORDER BY ID"
            Dim V As Object
            Try
                V = Cmd.ExecuteScalar()

            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                Return False

            End Try

            ' At the end of the table MoveNextException is reported and the loaded record is kept.
            If IsNothing(V) Then
                ICONN.LastErrorMsg = New Exceptions.MoveNextException
                Return False

            Else
                Return Me.Read(V)

            End If

        End Function

        ''' <summary>
        ''' Obtiene el registro anterior a ID, y vuelca su contenido en el control asociado a la clase.
        ''' </summary>
        ''' <returns>Verdadero cuando el control pudo ser leido, Falso cuando el registro al que apunta ID es el primero</returns>
        Public Overridable Function MovePrevious() As Boolean

            If Me.ID.Trim = String.Empty Then
                Return Me.MoveLast
            End If

            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(ICONN.NewParameter("@ID", Me.ID))
            Cmd.CommandText = "SELECT TOP 1 ID FROM " & SQLTableName & " WHERE ID < @ID" & DbFields.GetKeysClausule()
            Cmd.CommandText &= DbFields.GetFilterClausule & " ORDER BY ID DESC"
            Dim V As Object
            Try
                V = Cmd.ExecuteScalar()

            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                ' Exit Function returns False, the default for Boolean.
                Exit Function

            End Try

            If IsNothing(V) Then
                ICONN.LastErrorMsg = New Exceptions.MovePreviousException
                Return False

            Else
                Return Me.Read(V)

            End If

        End Function

        ''' <summary>
        ''' Mueve el puntero del ID al principio de la tabla
        ''' </summary>
        ''' <returns>Verdadero si el puntero ha podido moverse al número de operación. False en cualquier otro caso</returns>
        ''' <remarks></remarks>
        Public Overridable Function MoveFirst() As Boolean
            Cmd.Parameters.Clear()
            ' "1 = 1" lets the key and filter clauses, which start with AND, be appended
            ' unchanged.
            Cmd.CommandText = "SELECT TOP 1 ID FROM " & SQLTableName & " WHERE 1 = 1" & DbFields.GetKeysClausule()
            Cmd.CommandText &= DbFields.GetFilterClausule & " ORDER BY ID"
            Dim V As Object

            Try
                V = Cmd.ExecuteScalar()

            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                Return False

            End Try

            If IsNothing(V) Then
                ICONN.LastErrorMsg = New Exceptions.EmptyTableException
                Return False
            Else
                Return Read(V)
            End If
        End Function

        ''' <summary>
        ''' Mueve el puntero del Id al final de la tabla
        ''' </summary>
        ''' <returns>Verdadero si el puntero ha podido moverse al número de operación. False en cualquier otro caso</returns>
        ''' <remarks></remarks>
        Public Overridable Function MoveLast() As Boolean
            Dim V As Object
            Cmd.Parameters.Clear()
            Cmd.CommandText = "SELECT TOP 1 ID FROM " & SQLTableName & " WHERE 1 = 1" & DbFields.GetKeysClausule()
            Cmd.CommandText &= DbFields.GetFilterClausule() & " ORDER BY ID DESC"

            Try
                V = Cmd.ExecuteScalar()
            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                Return False

            End Try

            If IsNothing(V) Then
                ICONN.LastErrorMsg = New Exceptions.EmptyTableException
                Return False
            Else
                Return Read(V)
            End If
        End Function

        Public Overridable Function Exists(ID As String, TRS As System.Data.Common.DbTransaction, Normalize As Boolean) As Boolean

            If Normalize Then ID = NormalizeId(ID)

            ' The transaction is always assigned, so a Nothing TRS detaches the command from any
            ' earlier transaction.
            Cmd.Transaction = TRS
            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(ICONN.NewParameter("@ID", ID))
            Cmd.CommandText = "SELECT Count(ID) FROM " & SQLTableName & " WHERE ID = @ID" & DbFields.GetKeysClausule & DbFields.GetFilterClausule
            Try
                If Cmd.ExecuteScalar > 0 Then Return True
                Return False

            Catch ex As Exception
                Conexion.LastErrorMsg = ex
                ' A query error rolls back the caller's transaction.
                If Not TRS Is Nothing Then
                    TRS.Rollback()
                End If
                Return False
            End Try

        End Function

        Public Overridable Function Exists(ID As String, TRS As System.Data.Common.DbTransaction) As Boolean
            Return Exists(ID, TRS, True)
        End Function

        Public Overridable Function Exists(ID As String, Normalize As Boolean) As Boolean
            Return Exists(ID, Nothing, Normalize)
        End Function

        Public Overridable Function Exists(ID As String) As Boolean
            Return Exists(ID, Nothing, True)
        End Function

        ''' <summary>
        ''' Abre una ventana de búsqueda, y asocia el objeto TextBox pasado por parámetro
        ''' </summary>
        ''' <param name="AssociateControl">Objeto TextBox que en la que se escribirá el Id del objeto elegido en la ventana de búsqueda</param>
        ''' <remarks></remarks>
        Public Overridable Sub Search(AssociateControl As System.Windows.Forms.Control)
            BuscarInt(AssociateControl)
        End Sub

        ''' <summary>
        ''' Abre una ventana de búsqueda, y asocia el objeto VistaCampos pasado por parámetro
        ''' </summary>
        ''' <param name="AssociateControl">Objeto TextBox que en la que se escribirá el Id del objeto elegido en la ventana de búsqueda</param>
        ''' <remarks></remarks>
        Public Overridable Sub Search(AssociateControl As Pribeza.WinForms.TextBox)
            Me.BuscarInt(AssociateControl)
        End Sub

        ''' <summary>
        ''' Abre una ventana de búsqueda, y asocia el objeto VistaCampos pasado por parámetro
        ''' </summary>
        ''' <param name="AssociateControl">Objeto VistaClase que en la que se escribirá el Id del objeto elegido en la ventana de búsqueda</param>
        ''' <remarks></remarks>
        Public Overridable Sub Search(AssociateControl As Pribeza.WinForms.DataForm)
            Me.BuscarInt(AssociateControl.IDTextBox)
        End Sub

        ''' <summary>
        ''' Abre una ventana de búsqueda, y devuelve el objeto elegido a través de la propiedad Handle.
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Search()
            BuscarInt()
        End Sub

        Public Overridable Function DeleteRange(ParamArray Filters() As SearchField) As Integer
            Return DeleteRange(Nothing, Filters)
        End Function

        Public Overridable Function DeleteRange(TRS As System.Data.Common.DbTransaction, ParamArray Filters() As SearchField) As Integer
            Dim Parameters As New List(Of System.Data.Common.DbParameter)
            Dim Clausules = New List(Of String)
            For Each Filter As SearchField In Filters
                If Filter.Skip Then Continue For
                Dim Clausule = Filter.ToSQLClausule(ICONN, Nothing, Parameters)
                If Not Clausule = String.Empty Then
                    Clausules.Add(Clausule)
                End If
            Next

            Dim SQLClausule As String = String.Join(" AND ", Clausules.ToArray) & DbFields.GetKeysClausule(Parameters) & DbFields.GetFilterClausule(Parameters)
            ' Filter clauses come first. When none applies, the key/filter text begins with AND,
            ' which is stripped here. If everything is empty, no WHERE is added and every row of
            ' the table is deleted.
            If SQLClausule.Trim.StartsWith("AND") Then
                SQLClausule = SQLClausule.Trim.Substring(3)
            End If

            If Not SQLClausule = String.Empty Then SQLClausule = " WHERE " & SQLClausule
            Command.CommandText = "DELETE FROM " & SQLTableName & SQLClausule
            If Not TRS Is Nothing Then Command.Transaction = TRS
            Try
                Command.Parameters.Clear()
                Command.Parameters.AddRange(Parameters.ToArray)

                ' Returns the number of deleted rows, or -1 on error. On error a caller's
                ' transaction is rolled back.
                Return Command.ExecuteNonQuery
            Catch Ex As Exception
                ICONN.LastErrorMsg = Ex
                If Not TRS Is Nothing Then
                    TRS.Rollback()
                End If
                Return -1
            End Try
        End Function

        Public Overridable Function DeleteRange(ParamArray IDS() As String) As Boolean
            Return DeleteRange(Nothing, IDS)
        End Function

        Public Overridable Function DeleteRange(TRS As System.Data.Common.DbTransaction, ParamArray IDS() As String) As Boolean

            ' An empty list succeeds without running any query.
            If IDS Is Nothing OrElse IDS.Length = 0 Then Return True

            Dim Params = New List(Of String)

            Command.Parameters.Clear()
            For i = 0 To IDS.Length - 1
                ' The codes are used as given, without uppercasing or padding.
                Command.Parameters.Add(ICONN.NewParameter("@Param" & i.ToString, IDS(i)))
                Params.Add("@Param" & i.ToString)
            Next

            Command.CommandText = String.Format("DELETE FROM {0} WHERE ID IN ({1})", SQLTableName, String.Join(",", Params.ToArray))
            Command.CommandText &= DbFields.GetKeysClausule & DbFields.GetFilterClausule


            Try
                ' The transaction is assigned even when Nothing, so the delete runs outside any
                ' earlier transaction.
                Command.Transaction = TRS
                Command.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                If Not TRS Is Nothing AndAlso TRS.Connection IsNot Nothing Then
                    TRS.Rollback()
                End If
                ICONN.LastErrorMsg = ex
                Return False
            End Try
        End Function

        Public Overridable Function GetCount() As Integer
            ' Counts every row in the table, ignoring key and filter fields. A query error sets
            ' LastErrorMsg and returns -1.
            Command.CommandText = "SELECT COUNT(ID) FROM " & SQLTableName

            Try
                Return CInt(Command.ExecuteScalar())
            Catch ex As Exception
                ICONN.LastErrorMsg = ex
                Return -1
            End Try

        End Function

#End Region

#Region "Funciones sobrecargables"

        ''' <summary>
        ''' Copia los valores actuales de la tabla al ID especificado
        ''' </summary>
        ''' <param name="ID">Id del registro de destino del copiado</param>
        ''' <param name="TRS">(Opcional) La transacción en cuyo contexto se hará la operación de copiado</param>
        ''' <returns>True si la operación ha finalizado satisfactoriamente. En cualquier otro caso, consulte la propiedad LasrErrorMsg para conocer el motivo del fallo.</returns>
        ''' <remarks>El Código principal (el ID) no se copia</remarks>
        Public Overridable Function CopyTo(ID As String, TRS As System.Data.Common.DbTransaction) As Boolean
            Return CopyTo(ID, TRS, True, Nothing)
        End Function

        ''' <summary>
        ''' Copia los valores actuales de la tabla al ID especificado
        ''' </summary>
        ''' <param name="ID">Id del registro de destino del copiado</param>
        ''' <returns>True si la operación ha finalizado satisfactoriamente. En cualquier otro caso, consulte la propiedad LasrErrorMsg para conocer el motivo del fallo.</returns>
        ''' <remarks>El Código principal (el ID) no se copia</remarks>
        Public Overridable Function CopyTo(ID As String) As Boolean
            Return CopyTo(ID, Nothing)
        End Function

        ''' <summary>
        ''' Copia los valores actuales de la tabla al ID especificado
        ''' </summary>
        ''' <returns>True si la operación ha finalizado satisfactoriamente. En cualquier otro caso, consulte la propiedad LasrErrorMsg para conocer el motivo del fallo.</returns>
        ''' <remarks>El Código principal (el ID) no se copia</remarks>
        Public Overridable Function CopyTo() As Boolean
            Return CopyTo(String.Empty, Nothing)
        End Function
#End Region

#Region "Funciones de soporte"

        Public Overridable Function VersionEqual(Version As Object) As Boolean
            ' Byte arrays are compared element by element, because Object.Equals on arrays
            ' compares references.
            If TypeOf Version Is Byte() Then
                Return VersionEqual(CType(Me.Version, Byte()), CType(Version, Byte()))
            Else
                Return Object.Equals(Me.Version, Version)
            End If
        End Function

        ''' <summary>
        ''' Verifica si dos versiones son idénticas
        ''' </summary>
        ''' <param name="Version1">La primera versión, contra la que se comparará la versión <paramref name="Version2"/> </param>
        ''' <param name="Version2">La segunda versión, que se comparará con <paramref name="Version1"/></param>
        ''' <returns>True si ambos <paramref name="Version1"/> y <paramref name="Version2"/> encierran el mismo valor numérico</returns>
        ''' <remarks></remarks>
        Private Shared Function VersionEqual(Version1 As Byte(), Version2 As Byte()) As Boolean
            ' Arrays of different length never match.
            If Version1.Length <> Version2.Length Then
                Return False
            End If
            For i As Int64 = 0 To Version1.Length - 1
                If Version1(i) <> Version2(i) Then
                    Return False
                End If
            Next
            Return True
        End Function

        Public Function GetFreeID(ByRef ID As String, TRS As System.Data.Common.DbTransaction) As Boolean
            Return GetFreeID(ID, TRS, Nothing)
        End Function

        Public Function GetFreeID(ByRef ID As String, TRS As System.Data.Common.DbTransaction, SavedTransactionName As String) As Boolean

            Dim NewID As String

            ' A code ending in "." asks for the next free code, using the text before the dot as
            ' prefix. An empty or Nothing code becomes ".", meaning no prefix. Any other code is
            ' returned unchanged and is not checked against the table.
            If IsNothing(ID) OrElse ID = "" Then ID = "."

            If Not ID.EndsWith(".") Then
                Return True
            End If


            ' The table lock is only requested inside a caller's transaction, so it lasts until
            ' that transaction ends. Without a transaction the highest code is read with no lock.
            If Not TRS Is Nothing Then
                Try
                    Me.Command.Transaction = TRS
                    ICONN.LockTable(Me.Command, SQLTableName)
                Catch ex As Exception
                    If Not TRS Is Nothing AndAlso Not TRS.Connection Is Nothing Then
                        ' With a save-point name, only the work since that save point is undone
                        ' and the caller's transaction stays open. The cast means save points work
                        ' only with SqlClient transactions.
                        If String.IsNullOrEmpty(SavedTransactionName) Then
                            TRS.Rollback()
                        Else
                            CType(TRS, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                        End If
                    End If
                    ICONN.LastErrorMsg = ex
                    Return False
                End Try
            End If

            NewID = Nothing
            Command.Parameters.Clear()
            ' Worked example with MaxIdLenght 6 and ID "A.": @MIN_ID is "A00000" and @MAX_ID is
            ' "AZZZZZ". The query returns the highest existing code above "A00000" and up to
            ' "AZZZZZ"; the all-zero code itself is excluded by the strict ">".
            Command.Parameters.Add(ICONN.NewParameter("@MIN_ID", Left(ID, ID.Length - 1).PadRight(Me.MaxIdLenght, "0"c)))
            Command.Parameters.Add(ICONN.NewParameter("@MAX_ID", Left(ID, ID.Length - 1).PadRight(Me.MaxIdLenght, "Z"c)))

            Command.CommandText = String.Format("SELECT TOP(1) ID FROM {0} Where ID > @MIN_ID AND ID <= @MAX_ID {1} ORDER BY ID DESC", SQLTableName, DbFields.GetKeysClausule())
            Try
                NewID = CStr(Command.ExecuteScalar)
            Catch ex As Exception
                If Not TRS Is Nothing AndAlso Not TRS.Connection Is Nothing Then
                    If String.IsNullOrEmpty(SavedTransactionName) Then
                        TRS.Rollback()
                    Else
                        CType(TRS, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                    End If
                End If
                ICONN.LastErrorMsg = ex
                Return False
            Finally
                ' The parameter list is always left empty here. BulkCopy relies on this to number
                ' its parameters from @ID0.
                Command.Parameters.Clear()
            End Try


            If IsNothing(NewID) Then
                ' When no code exists in range yet, the prefix is padded with zeros and ends in 1.
                ' So "A." gives "A00001" and "." gives "000001".
                NewID = ID.Substring(0, ID.Length - 1).PadRight(MaxIdLenght - 1, "0"c) & "1"
            ElseIf Not BuscaProx(NewID) Then
                If Not TRS Is Nothing AndAlso Not TRS.Connection Is Nothing Then
                    If String.IsNullOrEmpty(SavedTransactionName) Then
                        TRS.Rollback()
                    Else
                        CType(TRS, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                    End If
                End If
                ICONN.LastErrorMsg = New InvalidOperationException("No quedan posiciones disponibles para ID en la tabla")
                Return False
            End If


            ID = NewID

            Return True

        End Function

        Friend Function CopyTo(ID As String, TRS As System.Data.Common.DbTransaction, DoUpdate As Boolean, CallBack As UpdateCallBack) As Boolean

            ' A copy needs a loaded record. Without one it returns False and reports no error.
            If Not Me.Found Then Return False

            If ID Is Nothing Then Throw New ArgumentException("ID no puede ser un valor Nulo para la función CopyTo.", "ID")

            ' The target code is used as given, not normalized; "" or a code ending in "." gets a
            ' free code on insert. Version is dropped so the write is an insert, while OldID keeps
            ' the source code for AfterCopyRow.
            Me.NewID = ID
            Me.Version = Nothing

            Dim E As New DbCancelEventArgs(TRS)
            Me.OnCopyRow(E)
            If E.Cancel Then
                Return False
            End If

            For Each DbField As DbField In Me.DbFields.Values
                ' Before is reset to defaults while After keeps the copied values. With DoUpdate
                ' False the copy stays in memory for a later Update.
                DbField.Before = DbField.ResolveDefaultValue()
            Next

            If Not DoUpdate Then Return True

            Return _Insert(TRS, CallBack, True, Nothing)

        End Function

#End Region

#Region "Clases y funciones Anuladas"

        Protected Friend Overridable Sub OnSearchReady(e As SearchReadyEventArgs)
            RaiseEvent SearchReady(Me, e)
        End Sub

        ''' <summary>
        ''' Establece desde una DataRow los datos de la tabla
        ''' </summary>
        ''' <param name="DataRow">El DataRow con los datos en el momento de la lectura</param>
        ''' <remarks></remarks>
        Friend Sub SetData(DataRow As Dictionary(Of String, Object))
            ' A row without an ID clears the record instead of loading it.
            If DataRow Is Nothing OrElse Not DataRow.ContainsKey("ID") Then
                Me.Clear()
                Return
            End If

            Me.NewID = CStr(DataRow("ID"))
            Me.OldID = CStr(DataRow("ID"))
            Me.Version = DataRow("Version")
            For Each DbCol In Me.DbFields.Values
                DbCol.Before = DataRow(DbCol.FieldName)
                ' Key fields get only Before, so their After keeps the value that scopes this
                ' instance.
                If DbCol.IsKey Then Continue For
                DbCol.After = DataRow(DbCol.FieldName)
            Next

        End Sub

        ''' <summary>
        ''' Returns the stored values (Before), not pending edits. Nothing becomes DBNull.
        ''' </summary>
        Friend Function GetData() As Dictionary(Of String, Object)
            Dim Toret As New Dictionary(Of String, Object)

            Toret("ID") = Me.NewID
            Toret("Version") = Me.Version
            For Each DbCol In Me.DbFields.Values
                If DbCol.Before Is Nothing Then
                    Toret(DbCol.FieldName) = DBNull.Value
                Else
                    Toret(DbCol.FieldName) = DbCol.Before
                End If
            Next

            Return Toret
        End Function

        ''' <summary>
        ''' Establece desde una DataRow los datos de la tabla
        ''' </summary>
        ''' <param name="DataRow">El DataRow con los datos en el momento de la lectura</param>
        ''' <remarks></remarks>
        Friend Sub SetData(DataRow As DataRow)
            Me.NewID = CStr(DataRow("ID"))
            Me.OldID = CStr(DataRow("ID"))
            Me.Version = DataRow("Version")
            For Each DbCol In Me.DbFields.Values
                DbCol.Before = DataRow(DbCol.FieldName)
                If DbCol.IsKey Then Continue For
                DbCol.After = DataRow(DbCol.FieldName)
            Next
        End Sub

        Friend Sub GetData(DataRow As DataRow)
            DataRow("ID") = Me.NewID
            DataRow("Version") = Me.Version
            For Each DbCol In Me.DbFields.Values
                ' Read-only fields are not written back to the row.
                If DbCol.ReadOnly Then Continue For
                If DbCol.Before Is Nothing Then
                    DataRow(DbCol.FieldName) = DBNull.Value
                Else
                    DataRow(DbCol.FieldName) = DbCol.Before
                End If
            Next
        End Sub

        Protected Overridable Function GetSearchWindow() As ISearchWindow
            Return New SearchWindow
        End Function

        Protected Overridable Sub OnInsertNew(e As InsertNewEventArgs)
            RaiseEvent InsertNew(Me, e)
        End Sub

        Protected Overridable Sub OnUpdateRow(ByRef e As UpdateEventArgs)
            RaiseEvent UpdateRow(Me, e)

            ' Cancelling rolls back the command's transaction even when it belongs to the caller,
            ' so a cancel undoes the caller's whole transaction. The same rule holds for
            ' BeforeInsertNew, BeforeDeleteRow and AfterDeleteRow.
            If e.Cancel AndAlso Not Cmd.Transaction Is Nothing Then Cmd.Transaction.Rollback()
        End Sub

        Protected Overridable Sub OnLoadRow(ByRef e As DbCancelEventArgs)
            RaiseEvent LoadRow(Me, e)
        End Sub

        Protected Overridable Sub OnClear(e As EventArgs)
        End Sub

        Protected Overridable Sub OnFix(e As EventArgs)

        End Sub

        Protected Overridable Sub OnAfterDeleteRow(e As UpdateEventArgs)
            RaiseEvent AfterDeleteRow(Me, e)
            If e.Cancel AndAlso Not Cmd.Transaction Is Nothing Then Cmd.Transaction.Rollback()
        End Sub

        Protected Overridable Sub OnBeforeDeleteRow(e As UpdateEventArgs)
            RaiseEvent BeforeDeleteRow(Me, e)
            If e.Cancel AndAlso Not Cmd.Transaction Is Nothing Then Cmd.Transaction.Rollback()
        End Sub

        Protected Overridable Sub OnBeforeInsertNew(e As BeforeInsertNewEventArgs)
            RaiseEvent BeforeInsertNew(Me, e)
            If e.Cancel AndAlso Not Cmd.Transaction Is Nothing Then Cmd.Transaction.Rollback()
        End Sub

        Protected Overridable Sub OnSearchBegin(e As SearchEventArgs)
            RaiseEvent SearchBegin(Me, e)
        End Sub

        Protected Overridable Sub OnSearchEnded(e As SearchEndedEventArgs)
            RaiseEvent SearchEnded(Me, e)
        End Sub

        Protected Friend Overridable Sub OnSearchError(e As SearchErrorEventArgs)
            RaiseEvent SearchError(Me, e)
        End Sub

        Protected Overridable Sub OnCopyRow(e As DbCancelEventArgs)
            RaiseEvent CopyRow(Me, e)
        End Sub

        Protected Overridable Sub OnAfterCopyRow(e As AfterCopyEventArgs)
            RaiseEvent AfterCopyRow(Me, e)
        End Sub

        Friend Function RetrieveData(DGV As DGV, Filters As SearchFieldCollection, ParamArray SortBy() As SortField) As Boolean

            Dim RD As New ReportDefinition(ICONN, TableName, Schema)

            RD.Fields.AddRange(Filters)
            RD.SortBy.AddRange(SortBy)

            ' ID and Version are always fetched, so each grid row can be loaded back with SetData.
            RD.AddColumn(TableName & ".ID")
            RD.AddColumn(TableName & ".Version")

            For Each C In FieldCollection.Keys
                RD.AddColumn(TableName & "." & FieldCollection(C).FieldName)
            Next


            For idx As Integer = 0 To DGV.Columns.Count - 1
                AddColumnRelation(RD, RD.Relations, DGV.Columns(idx), DGV.Columns(idx).DataBaseField, Me)
            Next


            Using reader = RD.CreateReader(False, Nothing)
                If reader Is Nothing Then Return False

                Try
                    DGV.DATA.Clear()
                    DGV.DATA.Load(reader)
                    ' DataTable.Load can mark the Version column read-only. It is made writable so
                    ' GetData(DataRow) can store the new version after a save.
                    DGV.DATA.Columns("Version").ReadOnly = False


                Catch Ex As Exception
                    ICONN.LastErrorMsg = Ex
                    Return False
                End Try

            End Using


            'Actualizo el contenido de la tabla de datos rellenando el DGV
            With DGV
                .BeginUpdate()
                .SuspendLayout()
                .Rows.Clear(False)

                Dim NewRow As WinForms.DGVRow
                For r As Integer = 0 To .DATA.Rows.Count - 1
                    Dim DataRow = .DATA.Rows(r)

                    NewRow = .Rows.Add

                    For c = 0 To .Columns.Count - 1
                        Dim DGVCol As Pribeza.WinForms.IDataGridViewColumn = CType(.Columns(c), Pribeza.WinForms.IDataGridViewColumn)
                        ' Columns filled through a related table come back aliased as COL plus the
                        ' grid column index padded to three digits, so column 7 reads "COL007".
                        Dim SQLCol As String = "COL" & c.ToString.PadLeft(3, "0"c)
                        Dim ResultCol As String = Nothing

                        If DGV.DATA.Columns.Contains(SQLCol) Then ResultCol = SQLCol

                        ' A column bound to a field of this table reads that field instead of any
                        ' COL alias.
                        If Not DGVCol.DataBaseField = String.Empty Then
                            ResultCol = FieldCollection(DGVCol.DataBaseField).FieldName
                        End If

                        If Not ResultCol Is Nothing Then

                            If IsDBNull(DataRow(ResultCol)) Then
                                ' DBNull shows as the cell's new-row default.
                                NewRow.Cells(c).DataValue = NewRow.Cells(c).DefaultNewRowValue
                            Else
                                NewRow.Cells(c).DataValue = DataRow(ResultCol)
                            End If
                        End If
                    Next

                    .SetRowIDIndex(NewRow, r)
                Next

                .EndUpdate()
                .ResumeLayout()
            End With

            Return True

        End Function

        Private Function BuscarInt(Optional TXT As System.Windows.Forms.Control = Nothing) As Boolean
            Dim SearchWindow As ISearchWindow = Nothing
            ' IsReady is True only when a window for this key is cached and currently visible.
            ' That is the case where the throwaway window built below must be disposed.
            Dim IsReady As Boolean = Common.SearchChache.ContainsKey(CompleteSearchKey) AndAlso Common.SearchChache(CompleteSearchKey).Visible

            Dim Result As System.Windows.Forms.ListViewItem
            ' A new window is built when none is cached for this key, or when the cached one is
            ' already on screen (a search opened from inside another search). In that second case
            ' the new window is not cached and is disposed after use. Otherwise the cached window
            ' is reused, so its filters and results carry over between calls.
            If Not Common.SearchChache.ContainsKey(CompleteSearchKey) OrElse Common.SearchChache(CompleteSearchKey).Visible Then
                Dim SearchArgs = New SearchEventArgs(Me)
                OnSearchBegin(SearchArgs)


                If SearchArgs.Cancel Then
                    Return False
                ElseIf SearchArgs.Columns.Count = 0 OrElse SearchArgs.SearchFields.Count = 0 Then
                    Return True
                End If

                SearchWindow = GetSearchWindow()
                SearchWindow.Joins = SearchArgs.Relations
                SearchWindow.Title = SearchArgs.Title
                SearchWindow.Variables = SearchArgs.Variables

                For Each filter As SearchField In SearchArgs.SearchFields
                    SearchWindow.AddFilter(filter)
                Next

                For Each Column In SearchArgs.Columns
                    SearchWindow.AddColumn(Column)
                Next

                If Not Common.SearchChache.ContainsKey(CompleteSearchKey) Then
                    Common.SearchChache(CompleteSearchKey) = SearchWindow
                End If

            Else
                SearchWindow = Common.SearchChache(CompleteSearchKey)
            End If


            SearchWindow.Table = Me
            Dim DialogResult = SearchWindow.ShowDialog()
            Result = Nothing
            If DialogResult = System.Windows.Forms.DialogResult.OK Then
                Result = SearchWindow.SelectedItem
            End If

            ' Only a throwaway window built while the cached one was visible is disposed. The
            ' cached window stays alive for the next search.
            If IsReady Then SearchWindow.Dispose()

            Dim e = New SearchEndedEventArgs(Result)
            OnSearchEnded(e)

            If e.Handled Then
                Return True
            End If

            If Not Result Is Nothing AndAlso Not TXT Is Nothing Then
                If Tools.FindType(TXT, GetType(IDTextBox)) Then
                    ' The first sub-item of the chosen row is taken as the code.
                    TXT.Text = Result.SubItems(0).Text
                    CType(TXT, IDTextBox).Validar()
                ElseIf Tools.FindType(TXT, GetType(System.Windows.Forms.TextBox)) Then
                    ' A read-only text box keeps its text but still gets its content selected.
                    If Not DirectCast(TXT, System.Windows.Forms.TextBox).ReadOnly Then
                        TXT.Text = Result.SubItems(0).Text
                    End If
                    DirectCast(TXT, System.Windows.Forms.TextBox).SelectAll()
                Else
                    TXT.Text = Result.SubItems(0).Text
                End If
            End If

            ' A normal search returns False even when a row was chosen. True comes only from a
            ' handled SearchEnded, or from a SearchBegin that supplied no columns or no filters.
            Return False

        End Function


#Region "Funciones para Dar soporte a la clase"

        ''' <summary>
        ''' Inserta un registro nuevo, obtiene la posición libre, el número de versión y devuelve el día completo de la tabla
        ''' </summary>
        Private Function _Insert(Transaction As System.Data.Common.DbTransaction, CallBack As UpdateCallBack, RaiseAfterCopy As Boolean, SavedTransactionName As String) As Boolean

            Dim Campos As String = String.Empty
            Dim QMarks As String = String.Empty
            Dim NewVersion As Object = Nothing

            If Transaction Is Nothing Then

                Try
                    Cmd.Transaction = ICONN.NewTransaction
                Catch ex As Exception
                    ICONN.LastErrorMsg = ex
                    Return False
                End Try

            Else
                Cmd.Transaction = Transaction
            End If

            Dim BeforeInsertNew = New BeforeInsertNewEventArgs(NewID, Me.MaxIdLenght, Cmd.Transaction)
            DoingUpdate = True
            ' BeforeInsertNew runs before a code is assigned, so a handler can replace the
            ' requested ID or prefix. While it runs, ID and Item show the pending values.
            OnBeforeInsertNew(BeforeInsertNew)
            DoingUpdate = False
            If BeforeInsertNew.Cancel Then
                Return False
            Else
                NewID = BeforeInsertNew.ID
            End If

            ' Code assignment runs inside the insert transaction, so any table lock taken there is
            ' held until commit.
            If Not Me.GetFreeID(NewID, Cmd.Transaction, SavedTransactionName) Then
                Return False
            End If

            'Instanciar un objeto de parámetro para el Id
            Dim id_param = Conexion.NewParameter("@ID", NewID)
            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(id_param)

            'Crear la lista de campos y la lista de parámetros de la consulta
            For Each DbField In Me.DbFields.Values
                If DbField.ReadOnly Then Continue For
                Campos &= ", [" & DbField.FieldName & "]"
                QMarks &= ", @" & DbField.FieldName
                ' Every writable field is inserted, whether edited or not. Read-only fields are
                ' left to the database.
                Command.Parameters.Add(DbField.ToDbParameter(ICONN, True))
            Next

            'Actualizar la base de datos.
            Try
                Cmd.CommandText = "INSERT INTO " & SQLTableName & " (ID" & Campos & ") Values (@ID" & QMarks & ")"

                Cmd.ExecuteNonQuery()

                If Not CallBack Is Nothing Then

                    DoingUpdate = True
                    Cmd.Parameters.Clear()
                    ' The callback writes dependent rows in the same transaction, right after the
                    ' main insert and before the version is read.
                    If Not CallBack.Invoke(Me, Cmd.Transaction) Then
                        DoingUpdate = False
                        If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                            If String.IsNullOrEmpty(SavedTransactionName) Then
                                Cmd.Transaction.Rollback()
                            Else
                                CType(Cmd.Transaction, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                            End If
                        End If
                        Return False
                    End If
                    DoingUpdate = False

                End If

                'Obtiene La Versión
                Cmd.Parameters.Clear()
                Cmd.Parameters.Add(id_param)
                Cmd.CommandText = "SELECT Version FROM " & SQLTableName & " Where ID = @ID " & Me.DbFields.GetKeysClausule
                NewVersion = Cmd.ExecuteScalar

            Catch ex As Exception
                ' The same save-point rule applies as in GetFreeID.
                If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                    If String.IsNullOrEmpty(SavedTransactionName) Then
                        Cmd.Transaction.Rollback()
                    Else
                        CType(Cmd.Transaction, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                    End If
                End If
                ICONN.LastErrorMsg = ex
                Return False

            Finally
                Cmd.Parameters.Clear()

            End Try

            'Actualizacion Satisfactoria. Lanza el evento UpdateRow
            Dim E = New InsertNewEventArgs(NewID, Command.Transaction)
            DoingUpdate = True
            OnInsertNew(E)
            DoingUpdate = False

            If E.Cancel Then
                If Transaction Is Nothing AndAlso Cmd.Transaction.Connection IsNot Nothing Then Cmd.Transaction.Rollback()
                Return False
            End If

            If Not UpdateFunction(Signo.Grabando) Then
                Return False
            End If

            ' For a copy, AfterCopyRow receives the source code (still held in OldID) and the new
            ' code. OldID is then cleared so the source code is not reported again.
            If RaiseAfterCopy Then
                Dim R As New AfterCopyEventArgs(OldID, NewID, Cmd.Transaction)
                Me.OnAfterCopyRow(R)
                OldID = String.Empty
                If R.Cancel Then
                    If Transaction Is Nothing AndAlso Cmd.Transaction.Connection IsNot Nothing Then Cmd.Transaction.Rollback()
                    Return False
                End If
            End If

            If Transaction Is Nothing Then
                Cmd.Transaction.Commit()
            End If
            ' The in-memory state changes only after every step has succeeded. A failed insert
            ' leaves Version Nothing, so the next Update tries the insert again.
            Actualiza(NewVersion)
            Return True

        End Function

        Private Function _Update(Transaction As System.Data.Common.DbTransaction, CallBack As UpdateCallBack, SavedTransactionName As String) As Boolean

            Dim Campos As New List(Of String)
            Dim NewVersion As Object = Nothing

            If IsNothing(Transaction) Then
                Try
                    ' The transaction is opened on the command's own connection. Delete does the
                    ' same, while _Insert asks ICONN for a new transaction.
                    Cmd.Transaction = Cmd.Connection.BeginTransaction
                Catch ex As Exception
                    ICONN.LastErrorMsg = ex
                    Return False
                End Try
            Else
                Cmd.Transaction = Transaction
            End If

            Dim id_param = ICONN.NewParameter("@ID", NewID)

            Cmd.Parameters.Clear()
            Cmd.Parameters.Add(id_param)
            Cmd.Parameters.Add(ICONN.NewParameter("@OldID", OldID))
            Cmd.Parameters.Add(ICONN.NewParameter("@Version", Me.Version))

            For Each DbField As DbField In DbFields.Values
                If Not DbField.Modified OrElse DbField.ReadOnly Then Continue For
                Campos.Add(DbField.FieldName & "= @" & DbField.FieldName)
                Command.Parameters.Add(DbField.ToDbParameter(ICONN, True))
            Next

            ' EnsureUpdate adds "ID = @ID", a no-op unless the code changed. This makes the UPDATE,
            ' and with it the version check, run even when no field was edited. A changed code is
            ' written the same way.
            If Me.EnsureUpdate OrElse NewID <> OldID Then Campos.Add("ID = @ID")

            'Actualizar la base de datos.
            If Campos.Count > 0 Then
                Cmd.CommandText = "Update " & SQLTableName & " SET " & String.Join(", ", Campos.ToArray)
                Try
                    ' The version in the WHERE clause makes this an optimistic check. If another
                    ' user saved or deleted the row since it was read, no row matches and the
                    ' update fails with RowVersionException.
                    Cmd.CommandText &= vbCrLf & "Where ID = @OldID AND Version = @Version" & DbFields.GetKeysClausule(DbFieldCollection.TipoConsulta.SQL, False)

                    If Cmd.ExecuteNonQuery = 0 Then
                        If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                            If String.IsNullOrEmpty(SavedTransactionName) Then
                                Cmd.Transaction.Rollback()
                            Else
                                CType(Cmd.Transaction, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                            End If
                        End If

                        ICONN.LastErrorMsg = New Exceptions.RowVersionException
                        Return False
                    End If

                    ' The callback runs on the same command and transaction, so the parameters are
                    ' cleared before it builds its own.
                    Cmd.Parameters.Clear()
                    If Not CallBack Is Nothing Then
                        If Not CallBack.Invoke(Me, Cmd.Transaction) Then
                            If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                                If String.IsNullOrEmpty(SavedTransactionName) Then
                                    Cmd.Transaction.Rollback()
                                Else
                                    CType(Cmd.Transaction, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                                End If
                            End If
                            Return False
                        End If
                    End If

                    Cmd.Parameters.Clear()
                    Cmd.Parameters.Add(id_param)
                    ' The version is read back after the write rather than kept from before. The
                    ' next Update compares against the value now stored.
                    Cmd.CommandText = "SELECT Version FROM " & SQLTableName & " Where ID = @ID" & DbFields.GetKeysClausule
                    NewVersion = Cmd.ExecuteScalar

                Catch ex As Exception
                    If Not Cmd.Transaction Is Nothing AndAlso Not Cmd.Transaction.Connection Is Nothing Then
                        If String.IsNullOrEmpty(SavedTransactionName) Then
                            Cmd.Transaction.Rollback()
                        Else
                            CType(Cmd.Transaction, SqlClient.SqlTransaction).Rollback(SavedTransactionName)
                        End If
                    End If

                    ICONN.LastErrorMsg = ex
                    Return False

                Finally
                    Cmd.Parameters.Clear()
                End Try
            Else
                NewVersion = Me.Version
            End If

            'Actualizacion Satisfactoria. Lanza el evento UpdateRow
            If Not UpdateFunction(Signo.Borrando) Then Return False

            If Not UpdateFunction(Signo.Grabando) Then Return False

            ' Only a transaction opened here is committed. With a caller's transaction, Actualiza
            ' still runs, so the in-memory state moves ahead of the caller's commit.
            If Transaction Is Nothing Then Cmd.Transaction.Commit()

            Actualiza(NewVersion)
            Return True

        End Function

        ''' <summary>
        ''' Marks the written values as stored. Before takes After so Modified becomes False, ID
        ''' reports the new code, and the new version becomes the base for the next optimistic
        ''' check.
        ''' </summary>
        Private Sub Actualiza(NewVersion As Object)

            OldID = NewID
            Version = NewVersion
            For Each DbField In Me.DbFields.Values
                DbField.Before = DbField.After

            Next
            OnFix(EventArgs.Empty)

        End Sub

        ''' <summary>
        ''' Saves are reported with the new code and deletes with the old one. DoingUpdate is set
        ''' only for saves, so during a delete notification ID and Item return the stored values.
        ''' </summary>
        Private Function UpdateFunction(Signo As Signo) As Boolean

            Dim [e] As UpdateEventArgs = Nothing
            If Signo = Signo.Grabando Then

                DoingUpdate = True
                e = New UpdateEventArgs(NewID, Signo, Command.Transaction)
                OnUpdateRow(e)
                DoingUpdate = False

            Else
                e = New UpdateEventArgs(OldID, Signo, Command.Transaction)
                OnUpdateRow(e)
                Return Not e.Cancel
            End If

            Return Not e.Cancel
        End Function

        ''' <summary>
        ''' Codes are uppercased, and a trailing "." is kept as a request for a new code. Longer
        ''' codes are cut to MaxIdLenght. With FixedLenght, shorter codes are left-padded with
        ''' zeros, so "42" becomes "000042" when MaxIdLenght is 6.
        ''' </summary>
        Private Function NormalizeId(Id As String) As String

            Id = Id.ToUpper

            If Id.EndsWith(".") Then
                Return Id
            ElseIf Id.Length > MaxIdLenght Then
                Return Id.Substring(0, MaxIdLenght)
            ElseIf FixedLenght Then
                Return Id.PadLeft(MaxIdLenght, "0"c)
            Else
                Return Id
            End If

        End Function

        Private ReadOnly Property CompleteSearchKey As String
            Get
                ' The cache key combines the table, SearchKey and the current key and filter
                ' values, so the same table scoped by different key values gets separate windows.
                ' For table [dbo].[Items] and SearchKey "Default" the key starts with
                ' "[dbo].[Items]:Default:".
                Return $"{SQLTableName}:{SearchKey}:{DbFields.GetKeysClausule(DbFieldCollection.TipoConsulta.Key) & DbFields.GetFilterClausule(DbFieldCollection.TipoConsulta.Key, Nothing)}"
            End Get
        End Property


        Private Sub AddColumnRelation(RD As ReportDefinition, Relations As SearchRelationCollection, Column As DgvColumn, SourceField As String, DataTable As DataTable)

            If Not String.IsNullOrEmpty(SourceField) AndAlso TypeOf Column Is DGVTextBoxColumn AndAlso DirectCast(Column, DGVTextBoxColumn).DataTable IsNot Nothing AndAlso DirectCast(Column, DGVTextBoxColumn).RelatedFields.Count <> 0 Then
                Dim TBCol = DirectCast(Column, DGVTextBoxColumn)
                ' Each related column gets its own join alias, R plus its padded index ("R003" for
                ' column 3), so two columns pointing at the same table do not clash.
                Dim Tabla = "R" & Column.ColumnIndex.ToString.PadLeft(3, "0"c)
                ' The left join keeps rows whose source field has no match. Matching is on the
                ' related table's ID plus its key fields.
                Dim SR As New SearchRelation(TBCol.DataTable.Schema, TBCol.DataTable.TableName, DataTable.FieldCollection(SourceField).FieldName, "ID", RelationType.LeftJoin, Tabla)
                Relations.Add(SR)

                For Each DbField In TBCol.DataTable.FieldCollection.GetKeyList()
                    SR.LeftFields.Add(New SearchRelationField(DbField.FieldName))
                    SR.RightFields.Add(New SearchRelationField(DbField.FieldName))
                Next

                For Each C As WinForms.DGVColumnFieldRelation In TBCol.RelatedFields
                    ' Only related columns without their own database field are read through the
                    ' join. The call recurses, so a column related to a related column is joined
                    ' under this join.
                    If Not C.FieldName = String.Empty AndAlso C.RelatedColumn.DataBaseField = String.Empty Then
                        RD.AddColumn($"{Tabla}.{TBCol.DataTable.FieldCollection(C.FieldName).FieldName}", $"COL{C.RelatedColumn.ColumnIndex.ToString.PadLeft(3, "0"c)}")
                        AddColumnRelation(RD, SR.Relations, C.RelatedColumn, C.FieldName, DirectCast(C.ColumnaOrigen, DGVTextBoxColumn).DataTable)
                    End If
                Next

            End If

        End Sub

#End Region

        Private _TableName As String
        Private _Schema As String
        Private _MaxIdLenght As Byte
        Private _FixedLenght As Boolean

        <Browsable(False)>
        <[ReadOnly](True)>
        Public Property Language As Pribeza.Language.Language
            Get
                Return _Language
            End Get
            Set(value As Pribeza.Language.Language)
                _Language = value
            End Set
        End Property

        Private Function GetLanguage() As Pribeza.Language.Language
            ' Falls back to the default language when none is set on this instance.
            If Me.Language Is Nothing Then Return Pribeza.Language.Language.DefaultLanguage
            Return Me.Language
        End Function

        ''' <summary>
        ''' Muestra un MessageBox con un mensaje definido en las tablas de cadenas
        ''' </summary>
        ''' <param name="owner">Un objeto implementando la interfaz IWin32Window que puede usarse como propietario del MessageBox</param>
        ''' <param name="MessageName">El nombre del mensaje según está definido en las tablas de cadenas</param>
        ''' <param name="Extensions">Variable número de argumentos, que sustituirán a los formatos del mensaje obtenido a partir de la tabla de cadenas</param>
        ''' <returns>Un valor <see cref="System.Windows.Forms.DialogResult"/> obtenido a partir de la ventana mostrada mediante los parámetros proporcionados</returns>
        ''' <remarks></remarks>
        Public Function ShowMessage(owner As IWin32Window, MessageName As String, ParamArray Extensions() As String) As DialogResult
            If GetLanguage() Is Nothing Then
                Throw New Exception("No ha definido el lenguaje por defecto!")
            End If
            ' The key uses the derived class's full name, so each table class has its own strings.
            ' For class Sales.Invoices and message "Missing" the lookup is
            ' "Sales.Invoices.Messages.Missing".
            Return GetLanguage.ShowMessage(owner, Me.GetType.FullName & ".Messages." & MessageName, Extensions)
        End Function

        ''' <summary>
        ''' Devuelve el texto del mensaje indicado
        ''' </summary>
        ''' <param name="MessageName">El nombre del mensaje según está definido en las tablas de cadenas</param>
        ''' <param name="Extensions">Variable número de argumentos, que sustituirán a los formatos del mensaje obtenido a partir de la tabla de cadenas</param>
        ''' <returns>El texto del mensaje</returns>
        ''' <remarks></remarks>
        Public Function GetMessageText(MessageName As String, ParamArray Extensions() As String) As String
            If GetLanguage() Is Nothing Then
                Throw New Exception("No ha definido el lenguaje por defecto!")
            End If
            Return GetLanguage.GetString(Me.GetType.FullName & ".Messages." & MessageName, Extensions)
        End Function

        ''' <summary>
        ''' Devuelve el texto la cadena indicada 
        ''' </summary>
        ''' <param name="StringName">El nombre de la cadena según está definida en las tablas de cadenas</param>
        ''' <param name="Extensions">Variable número de argumentos, que sustituirán a los formatos del mensaje obtenido a partir de la tabla de cadenas</param>
        ''' <returns>El texto de la cadena</returns>
        ''' <remarks></remarks>
        Public Function GetString(StringName As String, ParamArray Extensions() As String) As String
            If GetLanguage() Is Nothing Then
                Throw New Exception("No ha definido el lenguaje por defecto!")
            End If
            Return GetLanguage.GetString(Me.GetType.FullName & ".Strings." & StringName, Extensions)
        End Function

        Public ReadOnly Property Modified As Boolean
            Get
                For Each Field In FieldCollection.Values
                    If Field.Modified Then
                        Return True
                    End If
                Next
                Return False
            End Get
        End Property

        Private _EnsureUpdate As Boolean

        <Description("Establezca esta opción en True para las ventanas con DataGrids asociados para controlar que dos usuarios no puedan actualizar la misma información simultaneamente")>
        <Category("Comportamiento")>
        <DefaultValue(False)>
        Public Property EnsureUpdate() As Boolean
            Get
                Return _EnsureUpdate
            End Get
            Set(ByVal value As Boolean)
                _EnsureUpdate = value
            End Set
        End Property

        <[ReadOnly](True)>
        <Browsable(False)>
        Public Overridable Property ID() As String
            Get
                ' Outside an update, ID is the stored code. While insert or update handlers run it
                ' is the code being written, which can differ after a rename or a code assignment.
                If Not Me.DoingUpdate Then
                    Return Me.OldID
                Else
                    Return Me.NewID
                End If
            End Get

            Set(ByVal Value As String)
                Value = Value.Trim
                If Value.Length > Me.MaxIdLenght Then
                    Value = Value.Substring(0, MaxIdLenght)
                End If

                ' An empty value becomes "." so the next insert assigns a free code. A value
                ' ending in "." is not padded, which keeps its prefix intact. The value goes only
                ' to NewID, so the getter keeps returning the stored code until a save.
                If Value = String.Empty Then
                    Value = "."
                ElseIf Not Value.EndsWith(".") AndAlso Me.FixedLenght Then
                    Value = Value.PadLeft(MaxIdLenght, "0"c)
                End If
                Me.NewID = Value
            End Set
        End Property

        <[ReadOnly](True)>
        <Browsable(False)>
        Public ReadOnly Property ICONN As IConn
            Get
                Return Conexion
            End Get
        End Property

        <[ReadOnly](True)>
        <Browsable(False)>
        Public ReadOnly Property Command As System.Data.Common.DbCommand
            Get
                Return Me.Cmd
            End Get
        End Property

        <Description("Indica el nombre físico de la tabla en la base de datos")>
        <Category("Comportamiento")>
        Public Property TableName As String
            Get
                Return _TableName
            End Get

            Set(value As String)
                _TableName = value
            End Set
        End Property

        <[ReadOnly](True)>
        <Browsable(False)>
        Public Property Schema As String
            Get
                Return _Schema
            End Get

            Set(value As String)
                _Schema = value
            End Set
        End Property


        ''' <summary>
        ''' Being a Byte, MaxIdLenght limits codes to 255 characters.
        ''' </summary>
        <Description("Indica la longitud máxima del campo de código en la base de datos")>
        <Category("Comportamiento")>
        <DefaultValue(6)>
        Public Property MaxIdLenght As Byte
            Get
                Return _MaxIdLenght
            End Get

            Set(value As Byte)
                _MaxIdLenght = value
            End Set
        End Property

        <Description("Indica si la lontitud del código en la base de datos es fija, y por tanto, igual a la longitud máxima.")>
        <Category("Comportamiento")>
        <DefaultValue(True)>
        Public Property FixedLenght As Boolean
            Get
                Return _FixedLenght
            End Get

            Set(value As Boolean)
                _FixedLenght = value
            End Set
        End Property

        Public ReadOnly Property RowVersion As Object
            Get
                Return Me.Version
            End Get
        End Property

        Default Public Property Item(Key As String) As Object
            Get
                If Not DesignMode AndAlso Not DbFields.ContainsKey(Key) Then
                    Throw New ArgumentException($"El campo {Key} no está definido en la tabla {Me.TableName}.")
                End If


                ' Reads return stored values (Before), except inside update handlers, where they
                ' return pending values (After). Writes only change After, which reaches the
                ' database on Update.
                If Not DoingUpdate Then
                    Return DbFields(Key).Before
                Else
                    Return DbFields(Key).After
                End If

            End Get
            Set(value As Object)
                If Not DesignMode AndAlso Not DbFields.ContainsKey(Key) Then
                    Throw New ArgumentException($"El campo {Key} no está definido en la tabla {Me.TableName}.")
                End If

                DbFields(Key).After = value
            End Set
        End Property

        Public ReadOnly Property DefaultValue(Key As String) As Object
            Get
                If Not DesignMode AndAlso Not DbFields.ContainsKey(Key) Then
                    Throw New ArgumentException($"El campo {Key} no está definido en la tabla {Me.TableName}.")
                End If
                Return DbFields(Key).ResolveDefaultValue()
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        <Editor(GetType(FieldCollectionEditor), GetType(UITypeEditor))>
        Public ReadOnly Property FieldCollection As DbFieldCollection
            Get
                Return DbFields
            End Get
        End Property

        ''' <summary>
        ''' Devuelve el nombre de la tabla en el que aparece en la base de datos
        ''' </summary>
        ''' <value></value>
        ''' <returns>Un objeto String con el nombre de la tabla</returns>
        ''' <remarks></remarks>
        <Browsable(False)>
        <[ReadOnly](True)>
        Public ReadOnly Property SQLTableName() As String
            Get
                ' In VB a Nothing string equals String.Empty, so an unset schema also maps to dbo.
                ' TableName "Items" gives "[dbo].[Items]".
                If Schema = String.Empty Then
                    Return String.Format("[dbo].[{0}]", TableName)
                Else
                    Return String.Format("[{0}].[{1}]", Schema, TableName)
                End If
            End Get
        End Property

        Private _SearchKey As String

        <Description("Indica la clave por la cuál se recupera la configuración de las ventanas de búsqueda")>
        <Category("Comportamiento")>
        <DefaultValue("Default")>
        Public Property SearchKey As String
            Get
                Return _SearchKey
            End Get
            Set(value As String)
                _SearchKey = value
            End Set
        End Property

        Public Function ToJson() As String
            Dim Partes As New List(Of String) From {$"""ID"":""{ID}"""}
            For Each Key In FieldCollection.Keys
                Partes.Add($"""{Key}"":" & FieldCollection(Key).ToJson)
            Next

            Return "{" & String.Join(",", Partes.ToArray) & "}"
        End Function

        Public Function GetDataReader(Filters As SearchFieldCollection, ParamArray Campos() As String) As System.Data.Common.DbDataReader
            Return GetDataReader(Filters, Nothing, Campos)
        End Function

        Public Function GetDataReader(Filters As SearchFieldCollection, Relations As SearchRelationCollection, ParamArray Campos() As String) As System.Data.Common.DbDataReader
            Dim RD As New ReportDefinition(ICONN, TableName, Schema)
            RD.Fields.AddRange(Filters)

            If Not Relations Is Nothing Then RD.Relations.AddRange(Relations)

            ' Without a field list, ID plus every field under its collection key is returned.
            If Campos Is Nothing OrElse Campos.Length = 0 Then
                RD.Results.Add(New SearchResult("ID"))
                For Each C In FieldCollection.Keys
                    RD.Results.Add(New SearchResult(C, FieldCollection(C).FieldName, C))
                Next
            Else
                For Each C In Campos
                    RD.Results.Add(New SearchResult(C))
                Next
            End If

            Return RD.CreateReader(False, Nothing)

        End Function
#End Region

#Region "METODOS ESTATICOS"
        ''' <summary>
        ''' Hace incrementar el ID actual en una unidad. Este método está pensado para obtener si queda un hueco decente para insertar datos, no debe usarse para obtener una sucesión recurrente de IDs
        ''' </summary>
        ''' <param name="ID">El ID que va a ser actualizado para apuntar al siguiente hueco disponible</param>
        ''' <returns><paramref name="True"/> si queda un hueco disponible, y <paramref name="False"/> si no queda ninguno.</returns>
        ''' <remarks></remarks>
        Public Shared Function BuscaProx(ByRef ID As String) As Boolean
            Dim Car As String
            Dim NuevaID As String = ""

            For i = ID.Length - 1 To 0 Step -1
                Car = ID.Substring(i, 1)
                If IsNumeric(Car) Then
                    Dim n As Byte = CByte(Car) + 1
                    ' Right(n, 1) turns 10 into "0", and since n is then not below 10 the loop
                    ' goes on to carry into the next character.
                    NuevaID = Right(n, 1) & NuevaID
                    If n < 10 Then Exit For
                Else
                    Car = Chr(CByte(Asc(Car) + 1))
                    ' A letter past "Z" ends the search with False instead of carrying further.
                    If Car > "Z" Then
                        Return False
                    End If
                    NuevaID = Car & NuevaID
                    Exit For
                End If
            Next

            If NuevaID.Length > 0 AndAlso NuevaID = StrDup(ID.Length, "0"c) Then Return False

            ID = Left(ID, ID.Length - NuevaID.Length) & NuevaID

            Return True

        End Function

#End Region


    End Class


End Namespace
