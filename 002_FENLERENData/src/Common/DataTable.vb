' Extends a data table with a background quick search that runs a LIKE query on a worker thread as
' the user types in a control, then hands formatted ListViewItems back to that control's thread
' through a callback. A shared lock object and the shared CurrentQuickThread make each new search
' supersede the previous one: every worker checks at several points whether it is still the
' current thread and quits if not. The search, result, sort and join lists must be filled before
' QuickQuery is called. The file also holds an EventArgs class whose fixed inputs and writable
' Precio, Dto1 and Dto2 let handlers return values to whoever raised the event.
Imports System.Threading
Imports System.Data.SqlClient
Imports Pribeza.Data

Namespace Common

    Public Class DataTable
        Inherits Pribeza.Data.DataTable

        ''' <summary>
        ''' Shared, not per instance, so starting a quick search on any table supersedes a search
        ''' still running on any other table.
        ''' </summary>
        Private Shared ReadOnly SyncQuickQueryObject As New Object
        Private Shared CurrentQuickThread As Thread = Nothing

        ''' <summary>
        ''' Becomes the TOP value of the query, so at most 30 rows come back by default.
        ''' </summary>
        Private _QuickMaxRegisters As Int16 = 30
        ''' <summary>
        ''' Each entry is inserted as raw SQL text into a LIKE test and gets its own parameter, so
        ''' entries must be valid column expressions.
        ''' </summary>
        Private _QuickSearchFields As New List(Of String)
        ''' <summary>
        ''' The order matters: entry k is read from reader column k+1, because column 0 is always
        ''' the ID.
        ''' </summary>
        Private _QuickSearchResults As New List(Of SearchResult)
        ''' <summary>
        ''' Joined with commas into ORDER BY as raw SQL; with DISTINCT, SQL Server requires these to
        ''' appear in the select list.
        ''' </summary>
        Private _QuickSortFields As New List(Of String)
        Private _QuickJoins As New Pribeza.Data.SearchRelationCollection

        ''' <summary>
        ''' Called on the control's thread with the rows and one Type per query column, where index
        ''' 0 is the ID column.
        ''' </summary>
        Public Delegate Sub QuickQueryCallBack(ByVal Items As List(Of System.Windows.Forms.ListViewItem), ByVal Types As List(Of Type))
        ''' <summary>
        ''' When set, must name a type with a public parameterless constructor that implements
        ''' ISearchWindow.
        ''' </summary>
        Public Shared SearchDialogType As Type


        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Connection As Pribeza.Data.IConn)
            MyBase.New(Connection)
        End Sub

        ''' <summary>
        ''' Runs on the caller's thread and reads Control.Text there. It does nothing for fewer than
        ''' three trimmed characters, for example "ab " trims to "ab". It also does nothing when no
        ''' search or result fields are set. Otherwise it replaces CurrentQuickThread under the
        ''' lock, which marks any earlier worker as stale.
        ''' </summary>
        Public Sub QuickQuery(ByVal Control As System.Windows.Forms.Control, ByVal CallBack As QuickQueryCallBack)

            Dim Param As String = Control.Text.Trim

            If Param.Length < 3 Then
                Return
            End If

            If QuickSearchFields.Count = 0 Then
                Return
            End If

            If QuickSearchResults.Count = 0 Then
                Return
            End If

            SyncLock SyncQuickQueryObject
                ' A background thread does not keep the process alive if the application closes
                ' mid-search.
                CurrentQuickThread = New Thread(AddressOf InternalQuickQuery) With {.IsBackground = True, .Name = "QuickQuery"}
                ' A single object array is passed because a parameterized thread start takes one
                ' argument; its order must match the unpacking in InternalQuickQuery.
                CurrentQuickThread.Start(New Object() {Param, Control, CallBack})
            End SyncLock

        End Sub

        'Buscador Rapido en vision docuemnto
        Private Sub InternalQuickQuery(ByVal DATA() As Object)

            Dim Param As String = CStr(DATA(0))
            Dim Control As System.Windows.Forms.Control = DirectCast(DATA(1), System.Windows.Forms.Control)
            Dim CallBack As QuickQueryCallBack = DirectCast(DATA(2), QuickQueryCallBack)

            ' Makes a contains match, for example "abc" becomes "%abc%"; any % or _ the user types
            ' still act as LIKE wildcards.
            Param = "%" + Param + "%"

            Dim SELECTFields As New List(Of String)

            For Each Item As SearchResult In _QuickSearchResults
                SELECTFields.Add(Item.FieldName)
            Next

            Dim WHEREFields As New List(Of String)
            Dim PARAMETERS As New List(Of SqlParameter)

            For Each Item As String In _QuickSearchFields
                ' Names follow the list size, so the first field gets @Param0 and the second
                ' @Param1, all carrying the same value.
                Dim PARAMNAME = "@Param" + PARAMETERS.Count.ToString
                PARAMETERS.Add(New SqlParameter(PARAMNAME, Param))
                WHEREFields.Add(String.Format("{0} LIKE {1}", Item, PARAMNAME))
            Next

            SyncLock SyncQuickQueryObject
                ' First staleness check, made before the query text is built.
                If Not (Thread.CurrentThread Is CurrentQuickThread) Then
                    Return
                End If
            End SyncLock

            Dim JoinTables As New Dictionary(Of String, String)
            Dim SortCommand As String = String.Empty

            If QuickSortFields.Count > 0 Then
                SortCommand = "ORDER BY " + String.Join(", ", QuickSortFields.ToArray)
            End If

            ' With result fields Nombre and NIF and two search fields a and b, this gives SELECT
            ' DISTINCT TOP(30) [table].[ID], Nombre,NIF FROM ... WHERE a LIKE @Param0 OR b LIKE
            ' @Param1, followed by any ORDER BY.
            Dim SelectCommand As String = _
               String.Format("SELECT DISTINCT TOP({0}) [{1}].[ID], {2} " & vbCrLf & _
                             "                                    FROM {3}" & vbCrLf & _
                             "                                    WHERE {4}" & vbCrLf & _
                             "                                    {5}",
                             QuickMaxRegisters.ToString, TableName, _
                             String.Join(",", SELECTFields.ToArray), _
                             QuickJoins.GetRelationString(SQLTableName, TableName, JoinTables),
                             String.Join(" OR ", WHEREFields.ToArray), _
                             SortCommand)


            ' BeginExecuteReader needs no Asynchronous Processing keyword since .NET Framework 4.5, and
            ' Mono's SqlClient rejects it.
            Using Connection As New SqlConnection(ICONN.ConnectionString)

                ' If the open fails, the search ends without calling the callback.
                Try
                    Connection.Open()
                Catch ex As Exception
                    Return
                End Try

                ' Checked again because opening the connection may take long enough for a newer
                ' search to start.
                SyncLock SyncQuickQueryObject
                    If Not (Thread.CurrentThread Is CurrentQuickThread) Then
                        Return
                    End If
                End SyncLock

                Using Command As New SqlCommand(SelectCommand, Connection)

                    Command.Parameters.AddRange(PARAMETERS.ToArray)

                    ' The asynchronous start lets this thread keep polling for supersession
                    ' instead of blocking in the query.
                    Dim Result As IAsyncResult = Command.BeginExecuteReader

                    ' Polls every 5 ms. A superseded search cancels the command and returns, and
                    ' the Using blocks then dispose the command and the connection.
                    Do While Not Result.IsCompleted

                        Thread.Sleep(5)

                        SyncLock SyncQuickQueryObject
                            If Not (Thread.CurrentThread Is CurrentQuickThread) Then
                                Command.Cancel()
                                Return
                            End If
                        End SyncLock

                    Loop

                    SyncLock SyncQuickQueryObject
                        If Not (Thread.CurrentThread Is CurrentQuickThread) Then
                            Return
                        End If
                    End SyncLock

                    Dim ItemsList As New List(Of System.Windows.Forms.ListViewItem)
                    Dim Types As New List(Of Type)

                    Try
                    Using Reader As SqlDataReader = Command.EndExecuteReader(Result)

                        ' Types gets one entry per column, the ID included.
                        Dim MaxFields As Integer = Reader.FieldCount - 1

                        For i As Integer = 0 To MaxFields
                            Types.Add(Reader.GetFieldType(i))
                        Next

                        While Reader.Read

                            ' The ID becomes the item text, and each result field becomes a
                            ' subitem after it.
                            Dim LItem As New System.Windows.Forms.ListViewItem(Reader("ID").ToString)

                            ' j starts at 1, so reader column j lines up with result field j-1.
                            For j As Integer = 1 To _QuickSearchResults.Count

                                Dim Field As SearchResult = _QuickSearchResults.Item(j - 1)

                                ' Formats are chosen in order: null gives empty, and a custom
                                ' format beats any type rule. DateTime uses DateFormat, Decimal
                                ' uses Format.Decimals places, and other numeric types use 0
                                ' places; anything else uses ToString. For example, Decimal 1234.5
                                ' with Decimals 2 and grouping shows as 1,234.50 under a culture
                                ' using those separators.
                                If Reader.IsDBNull(j) Then
                                    LItem.SubItems.Add(String.Empty)
                                ElseIf Field.Format.CustomFormat <> String.Empty Then
                                    LItem.SubItems.Add(Format(Reader.Item(j), Field.Format.CustomFormat))
                                ElseIf Reader.GetFieldType(j).Equals(GetType(System.DateTime)) Then
                                    LItem.SubItems.Add(FormatDateTime(CDate(Reader.Item(j)), Field.Format.DateFormat))
                                ElseIf Reader.GetFieldType(j).Equals(GetType(System.Decimal)) Then
                                    LItem.SubItems.Add(FormatNumber(Reader.Item(j), Field.Format.Decimals, TriState.True, TriState.False, Field.Format.GroupDigist))
                                ElseIf Pribeza.Data.DbFieldNumeric.IsNumericType(Reader.GetFieldType(j)) Then
                                    LItem.SubItems.Add(FormatNumber(Reader.Item(j), 0, TriState.True, TriState.False, Field.Format.GroupDigist))
                                Else
                                    LItem.SubItems.Add(Reader.Item(j).ToString)
                                End If

                            Next

                            ItemsList.Add(LItem)

                        End While

                    End Using
                    Catch ex As SqlException
                        ' A failed query ends the search silently, without calling the callback.
                        Return
                    End Try

                    ' Last check after reading, so a stale result never reaches the control.
                    SyncLock SyncQuickQueryObject
                        If Not (Thread.CurrentThread Is CurrentQuickThread) Then
                            Return
                        End If
                    End SyncLock

                    ' An empty result calls no callback, so the control is never told that nothing
                    ' matched.
                    If ItemsList.Count = 0 Then
                        Return
                    End If

                    Try
                        ' Invoke runs the callback on the control's thread and blocks this worker
                        ' until it finishes.
                        Control.Invoke(CallBack, ItemsList, Types)
                    Catch ex As ObjectDisposedException
                        ' The control may be disposed, or lose its handle, between the last check
                        ' and Invoke; the search then ends quietly.
                        Return
                    Catch ex As InvalidOperationException When Control.IsDisposed OrElse Not Control.IsHandleCreated
                        Return
                    End Try

                End Using

            End Using

        End Sub

        ''' <summary>
        ''' Int16 caps the row limit at 32767.
        ''' </summary>
        Public Property QuickMaxRegisters As Int16
            Get
                Return _QuickMaxRegisters
            End Get
            Set(value As Int16)
                _QuickMaxRegisters = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the live list, so callers configure the search by adding to it rather than by
        ''' assigning a new one.
        ''' </summary>
        Public ReadOnly Property QuickSearchFields As List(Of String)
            Get
                Return _QuickSearchFields
            End Get
        End Property

        Public ReadOnly Property QuickSearchResults As List(Of SearchResult)
            Get
                Return _QuickSearchResults
            End Get
        End Property

        Public ReadOnly Property QuickSortFields As List(Of String)
            Get
                Return _QuickSortFields
            End Get
        End Property

        Public ReadOnly Property QuickJoins As Pribeza.Data.SearchRelationCollection
            Get
                Return _QuickJoins
            End Get
        End Property

        ''' <summary>
        ''' Builds a new instance of SearchDialogType on each call through its parameterless
        ''' constructor; without a type set, it uses the base window.
        ''' </summary>
        Protected Overrides Function GetSearchWindow() As Pribeza.Data.ISearchWindow

            If SearchDialogType Is Nothing Then
                Return MyBase.GetSearchWindow()
            End If

            Return DirectCast(SearchDialogType.GetConstructor(New Type() {}).Invoke(New Object() {}), Pribeza.Data.ISearchWindow)

        End Function

    End Class

End Namespace


Namespace DataTools

    ''' <summary>
    ''' Inputs are fixed at construction and exposed read-only. Precio, Dto1 and Dto2 stay 0 until a
    ''' handler sets them, which is how results get back to the caller.
    ''' </summary>
    Public Class GetPrecioCliEventArgs

        Inherits System.EventArgs

        Private _Fecha As Date
        Private _TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Private _TTarifa As FENLEREN.Data.Maestros.Articulos.Tarifas
        Private _Cliente As String
        Private _Delegacion As String
        Private _ConIva As Boolean
        Private _UdMedida As String
        Private _Variante As String
        Private _Unidades As Decimal
        Private _Precio As Decimal
        Private _Dto1 As Decimal
        Private _Dto2 As Decimal
        ''' <summary>
        ''' Stays Nothing unless a transaction is passed; a handler can then run its queries inside
        ''' the caller's transaction.
        ''' </summary>
        Dim _Transaction As SqlClient.SqlTransaction = Nothing

        Public Sub New(ByVal Fecha As Date,
                       ByVal TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos,
                       ByVal TTarifa As FENLEREN.Data.Maestros.Articulos.Tarifas,
                       ByVal Cliente As String,
                       ByVal Delegacion As String,
                       ByVal ConIva As Boolean,
                       ByVal UdMedida As String,
                       ByVal Variante As String,
                       ByVal Unidades As Decimal,
                       Optional ByVal TRS As SqlClient.SqlTransaction = Nothing)
            MyBase.New()
            _Fecha = Fecha
            _TArticulos = TArticulos
            _TTarifa = TTarifa
            _Cliente = Cliente
            _Delegacion = Delegacion
            _ConIva = ConIva
            _UdMedida = UdMedida
            _Variante = Variante
            _Unidades = Unidades
            _Transaction = TRS
        End Sub

        Public ReadOnly Property Fecha As Date
            Get
                Return _Fecha
            End Get
        End Property

        Public ReadOnly Property TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
            Get
                Return _TArticulos
            End Get
        End Property

        Public ReadOnly Property TTarifa As FENLEREN.Data.Maestros.Articulos.Tarifas
            Get
                Return _TTarifa
            End Get
        End Property

        Public ReadOnly Property Cliente As String
            Get
                Return _Cliente
            End Get
        End Property

        Public ReadOnly Property Delegacion As String
            Get
                Return _Delegacion
            End Get
        End Property

        Public ReadOnly Property ConIva As Boolean
            Get
                Return _ConIva
            End Get
        End Property

        Public ReadOnly Property UdMedida As String
            Get
                Return _UdMedida
            End Get
        End Property

        Public ReadOnly Property Variante As String
            Get
                Return _Variante
            End Get
        End Property

        Public ReadOnly Property Unidades As Decimal
            Get
                Return _Unidades
            End Get
        End Property

        Public Property Precio As Decimal
            Get
                Return _Precio
            End Get
            Set(ByVal value As Decimal)
                _Precio = value
            End Set
        End Property

        Public Property Dto1 As Decimal
            Get
                Return _Dto1
            End Get
            Set(ByVal value As Decimal)
                _Dto1 = value
            End Set
        End Property

        Public Property Dto2 As Decimal
            Get
                Return _Dto2
            End Get
            Set(ByVal value As Decimal)
                _Dto2 = value
            End Set
        End Property

        Public ReadOnly Property Transaction() As System.Data.SqlClient.SqlTransaction
            Get
                Return _Transaction
            End Get
        End Property

    End Class

End Namespace
