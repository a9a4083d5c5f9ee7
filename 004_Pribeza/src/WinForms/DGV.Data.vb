Namespace WinForms
''' <summary>
''' Enlace de la cuadrícula con la base de datos. DATA guarda las filas tal como se leyeron (o
''' grabaron) y cada DGVRow recuerda la suya; al grabar se borran las filas leídas que ya no están
''' en la cuadrícula, se graban las demás a través de DataTable y, tras confirmar la transacción,
''' FinalizeData lleva a DATA lo grabado.
''' </summary>
Partial Public Class DGV
    Implements IDbGrid

    Private ReadOnly Datos As New System.Data.DataTable
    ''' <summary>Fila de DATA de la que procede cada fila de la cuadrícula.</summary>
    Private ReadOnly FilasDatos As New Dictionary(Of DGVRow, System.Data.DataRow)
    ''' <summary>Filas de DATA que el usuario o el código han quitado de la cuadrícula.</summary>
    Private ReadOnly FilasBorradas As New List(Of System.Data.DataRow)
    ''' <summary>Valores grabados por SaveData que FinalizeData llevará a DATA.</summary>
    Private ReadOnly Pendientes As New List(Of KeyValuePair(Of DGVRow, Dictionary(Of String, Object)))
    Private ReadOnly BorradasPendientes As New List(Of System.Data.DataRow)

#Region " DATA "
    ''' <summary>Filas leídas de la base de datos.</summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property DATA As System.Data.DataTable
        Get
            Return Datos
        End Get
    End Property

    ''' <summary>
    ''' Datos tal como se cargaron o grabaron por última vez, sin los cambios pendientes de la
    ''' cuadrícula.
    ''' </summary>
    Public Function GetOldData() As System.Data.DataTable
        Return Datos
    End Function

    ''' <summary>Posición en DATA de la fila de la que procede Row; -1 si es una fila nueva.</summary>
    Friend Function GetRowIDIndex(Row As DGVRow) As Integer
        Dim DR As System.Data.DataRow = Nothing
        If Row Is Nothing OrElse Not FilasDatos.TryGetValue(Row, DR) Then Return -1
        If DR.RowState = System.Data.DataRowState.Detached Then Return -1
        Return Datos.Rows.IndexOf(DR)
    End Function

    Friend Sub SetRowIDIndex(Row As DGVRow, Index As Integer)
        If Index < 0 OrElse Index >= Datos.Rows.Count Then
            FilasDatos.Remove(Row)
        Else
            FilasDatos(Row) = Datos.Rows(Index)
        End If
    End Sub

    ''' <summary>
    ''' Apunta la fila de base de datos de Row para borrarla en la próxima grabación.
    ''' </summary>
    Friend Sub AddRowToDeletedList(Row As DGVRow)
        Dim DR As System.Data.DataRow = Nothing
        If Row Is Nothing OrElse Not FilasDatos.TryGetValue(Row, DR) Then Exit Sub
        FilasDatos.Remove(Row)
        If DR.RowState <> System.Data.DataRowState.Detached AndAlso Not FilasBorradas.Contains(DR) Then FilasBorradas.Add(DR)
    End Sub

    ''' <summary>
    ''' Filas de DATA que hay que borrar: las apuntadas y las que ya no corresponden a ninguna
    ''' fila de la cuadrícula (quitadas desde código).
    ''' </summary>
    Private Function FilasABorrar() As List(Of System.Data.DataRow)
        Dim EnUso As New HashSet(Of System.Data.DataRow)
        For Each Fila As DGVRow In Filas
            Dim DR As System.Data.DataRow = Nothing
            If FilasDatos.TryGetValue(Fila, DR) Then EnUso.Add(DR)
        Next
        Dim Lista As New List(Of System.Data.DataRow)(FilasBorradas)
        For Each DR As System.Data.DataRow In Datos.Rows
            If Not EnUso.Contains(DR) AndAlso Not Lista.Contains(DR) Then Lista.Add(DR)
        Next
        Return Lista
    End Function

    Private Sub ReiniciarDatos()
        FilasDatos.Clear()
        FilasBorradas.Clear()
        Pendientes.Clear()
        BorradasPendientes.Clear()
    End Sub
#End Region

#Region " Carga "
    ''' <summary>
    ''' Carga las filas de DataTable que pertenecen al registro ParentDataTable: las claves
    ''' foráneas toman su ID y los campos clave y de filtro el valor que tengan en DataTable.
    ''' </summary>
    Public Sub LoadData(ParentDataTable As Pribeza.Data.DataTable) Implements IDbGrid.LoadData
        If DataTable Is Nothing Then Exit Sub
        For Each Campo As Pribeza.Data.DbField In DataTable.FieldCollection.GetForeignKeyList()
            Campo.After = Nothing
        Next
        If ParentDataTable IsNot Nothing Then DelPadre(ParentDataTable)
        LoadData()
    End Sub

    ''' <summary>
    ''' The line's foreign keys that hold the parent's key take it: a key named as a key field of the parent
    ''' (Ejercicio beside the parent's ID, Cliente beside a branch's ID) takes that field's value, the first of the
    ''' others the parent's ID; any further one (Variante beside an article's Articulo, Delegacion beside a
    ''' customer's Cliente) holds another record's key and keeps its own value.
    ''' </summary>
    Private Sub DelPadre(Padre As Pribeza.Data.DataTable)
        Dim ConID As Boolean = False
        For Each Campo As Pribeza.Data.DbField In DataTable.FieldCollection.GetForeignKeyList()
            Dim Clave As Pribeza.Data.DbField = Padre.FieldCollection.GetKeyList().FirstOrDefault(Function(K) K.FieldName = Campo.FieldName)
            If Clave IsNot Nothing Then
                Campo.After = Clave.After
            ElseIf Not ConID Then
                Campo.After = Padre.ID
                ConID = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Carga las filas de DataTable con el valor actual de sus claves foráneas, claves y filtros,
    ''' ordenadas por SortIndex si la tabla lo tiene, y si no por ID.
    ''' </summary>
    Public Sub LoadData() Implements IDbGrid.LoadData
        If DataTable Is Nothing Then Exit Sub
        Dim Filtros As New Pribeza.Data.SearchFieldCollection(DataTable.ICONN)
        Dim Usados As New List(Of Pribeza.Data.DbField)
        Dim Listas As New List(Of List(Of Pribeza.Data.DbField)) From {
            DataTable.FieldCollection.GetForeignKeyList(),
            DataTable.FieldCollection.GetKeyList(),
            DataTable.FieldCollection.GetFilterList()}
        For Each Lista In Listas
            For Each Campo As Pribeza.Data.DbField In Lista
                If Usados.Contains(Campo) Then Continue For
                Usados.Add(Campo)
                Dim Filtro As Pribeza.Data.SearchField = Campo.ToSearchField(DataTable.TableName)
                ' A nullable filter field left empty keeps to the rows without it (an article's own lines, not its variants').
                If Campo.IsFilter AndAlso Campo.Nullable AndAlso String.IsNullOrEmpty(CStr(Filtro.Resultado)) Then Filtro.Resultado = "NULL"
                Filtros.Add(Filtro)
            Next
        Next
        Dim CampoOrden As String = If(DataTable.FieldCollection.ContainsKey("SortIndex"), DataTable.FieldCollection("SortIndex").FieldName, "ID")
        Dim Orden As New Pribeza.Data.SortField("Orden", False, Pribeza.Data.SortField.SortType.Ascending,
                                               New ExtendedComboItem("Orden", "[" & DataTable.TableName & "].[" & CampoOrden & "]"))
        CerrarEditor()
        ReiniciarDatos()
        DataTable.RetrieveData(Me, Filtros, Orden)
        PosicionInicial()
    End Sub

    ''' <summary>
    ''' Carga las filas del lector. Cada columna toma el campo del lector que se llama como su
    ''' DataBaseField, o si no tiene, el que ocupa su misma posición.
    ''' </summary>
    Public Sub LoadData(Reader As System.Data.IDataReader)
        CerrarEditor()
        ReiniciarDatos()
        BeginUpdate()
        Try
            Filas.Clear(False)
            Datos.Reset()
            If Reader IsNot Nothing Then Datos.Load(Reader)
            For r As Integer = 0 To Datos.Rows.Count - 1
                Dim DR As System.Data.DataRow = Datos.Rows(r)
                Dim Fila As DGVRow = Filas.Add()
                For c As Integer = 0 To Columnas.Count - 1
                    Dim Campo As String = Columnas(c).DataBaseField
                    Dim Indice As Integer = If(Not String.IsNullOrEmpty(Campo) AndAlso Datos.Columns.Contains(Campo), Datos.Columns(Campo).Ordinal, c)
                    If Indice >= Datos.Columns.Count Then Continue For
                    Dim Valor As Object = DR(Indice)
                    Fila.Cells(c).DataValue = If(IsDBNull(Valor), Fila.Cells(c).DefaultNewRowValue, Valor)
                Next
                SetRowIDIndex(Fila, r)
            Next
        Finally
            EndUpdate()
        End Try
        PosicionInicial()
    End Sub

    Private Sub PosicionInicial()
        _Fila = 0
        Dim Primera As Integer = SiguienteColumnaEnFila(0, -1, True)
        _Columna = If(Primera >= 0, Primera, 0)
        PerformLayout()
        Invalidate()
        If Filas.Count > 0 Then RaiseEvent RowEnter(Me, New DGVCellEventArgs(_Fila, _Columna))
        If ContainsFocus Then BeginEdit()
    End Sub
#End Region

#Region " Grabación "
    ''' <summary>
    ''' Pasa a DataTable los valores de una fila: las columnas con DataBaseField, las claves
    ''' foráneas (ID del registro padre) y SortIndex (posición de la fila).
    ''' </summary>
    Private Sub PrepararFila(Fila As DGVRow, ParentDataTable As Pribeza.Data.DataTable, Posicion As Integer)
        Dim DR As System.Data.DataRow = Nothing
        If FilasDatos.TryGetValue(Fila, DR) AndAlso DR.RowState <> System.Data.DataRowState.Detached Then
            DataTable.SetData(DR)
        Else
            DataTable.Clear()
        End If
        For c As Integer = 0 To System.Math.Min(Columnas.Count, Fila.Cells.Count) - 1
            Dim Campo As String = Columnas(c).DataBaseField
            If String.IsNullOrEmpty(Campo) Then Continue For
            DataTable(Campo) = Fila.Cells(c).DataValue
        Next
        If ParentDataTable IsNot Nothing Then DelPadre(ParentDataTable)
        If DataTable.FieldCollection.ContainsKey("SortIndex") Then DataTable("SortIndex") = Posicion
    End Sub

    ''' <summary>
    ''' Graba las filas dentro de la transacción del registro padre: primero borra las que se
    ''' quitaron y después inserta las nuevas y actualiza las modificadas. Lo grabado no pasa a
    ''' DATA hasta FinalizeData. La celda en edición la valida antes el formulario (ValidateChildren), fuera de la
    ''' transacción.
    ''' </summary>
    Public Function SaveData(ParentDataTable As Pribeza.Data.DataTable, Transaction As System.Data.Common.DbTransaction) As Boolean Implements IDbGrid.SaveData
        Pendientes.Clear()
        BorradasPendientes.Clear()
        If DataTable Is Nothing Then Return True

        For Each DR As System.Data.DataRow In FilasABorrar()
            DataTable.SetData(DR)
            If Not DataTable.Delete(CStr(DR("ID")), Transaction) Then Return False
            BorradasPendientes.Add(DR)
        Next

        Dim Posicion As Integer = 0
        For Each Fila As DGVRow In Filas
            If Fila.IsNewRow Then Continue For
            PrepararFila(Fila, ParentDataTable, Posicion)
            Posicion += 1
            If DataTable.Found AndAlso Not DataTable.Modified Then Continue For
            If Not DataTable.Update(Transaction) Then Return False
            Pendientes.Add(New KeyValuePair(Of DGVRow, Dictionary(Of String, Object))(Fila, DataTable.GetData()))
        Next
        Return True
    End Function

    ''' <summary>
    ''' Graba las filas en una transacción propia y, si todo va bien, la confirma.
    ''' </summary>
    Public Function SaveData() As Boolean Implements IDbGrid.SaveData
        If DataTable Is Nothing Then Return True
        If IsOnEdit AndAlso Not CommitEdit() Then Return False
        Using Transaccion As System.Data.Common.DbTransaction = DataTable.ICONN.NewTransaction()
            If Not SaveData(Nothing, Transaccion) Then
                If Transaccion.Connection IsNot Nothing Then Transaccion.Rollback()
                Return False
            End If
            Transaccion.Commit()
        End Using
        FinalizeData()
        Return True
    End Function

    ''' <summary>
    ''' Copia las filas grabadas como filas nuevas del registro ParentDataTable (copia de un
    ''' documento).
    ''' </summary>
    Public Function CloneData(ParentDataTable As Pribeza.Data.DataTable, Transaction As System.Data.Common.DbTransaction) As Boolean Implements IDbGrid.CloneData
        If DataTable Is Nothing Then Return True
        Dim Posicion As Integer = 0
        For Each Fila As DGVRow In Filas
            If Fila.IsNewRow Then Continue For
            PrepararFila(Fila, Nothing, Posicion)
            Posicion += 1
            If DataTable.Found Then
                If Not DataTable.CopyTo(String.Empty, Transaction, False, Nothing) Then Return False
            End If
            If ParentDataTable IsNot Nothing Then DelPadre(ParentDataTable)
            If Not DataTable.Update(Transaction) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Tras confirmar la transacción, DATA pasa a reflejar lo grabado: fuera las filas borradas,
    ''' y las grabadas con su ID y versión nuevos.
    ''' </summary>
    Public Sub FinalizeData() Implements IDbGrid.FinalizeData
        For Each DR As System.Data.DataRow In BorradasPendientes
            If DR.RowState <> System.Data.DataRowState.Detached Then Datos.Rows.Remove(DR)
            FilasBorradas.Remove(DR)
        Next
        For Each Par In Pendientes
            Dim DR As System.Data.DataRow = Nothing
            Dim Nueva As Boolean = Not FilasDatos.TryGetValue(Par.Key, DR) OrElse DR.RowState = System.Data.DataRowState.Detached
            For Each Valor In Par.Value
                If Not Datos.Columns.Contains(Valor.Key) Then
                    Datos.Columns.Add(Valor.Key, If(Valor.Value Is Nothing OrElse IsDBNull(Valor.Value), GetType(Object), Valor.Value.GetType))
                End If
                Datos.Columns(Valor.Key).ReadOnly = False
                Datos.Columns(Valor.Key).AllowDBNull = True
            Next
            If Nueva Then DR = Datos.NewRow()
            For Each Valor In Par.Value
                DR(Valor.Key) = If(Valor.Value, DBNull.Value)
            Next
            If Nueva Then
                Datos.Rows.Add(DR)
                FilasDatos(Par.Key) = DR
            End If
        Next
        Datos.AcceptChanges()
        Pendientes.Clear()
        BorradasPendientes.Clear()
    End Sub
#End Region

#Region " Exportación "
    ''' <summary>
    ''' Texto con las filas (menos la nueva) y las columnas visibles. Excel: texto tal como se ve,
    ''' separado por tabuladores. CSV: valores entre comillas o sin formato, separados por comas.
    ''' </summary>
    Public Function DumpToText(IncludeHeaders As Boolean, CopyMode As ListViewCopyMode) As String
        Dim Texto As New System.Text.StringBuilder
        Dim Visibles As New List(Of Integer)
        For c As Integer = 0 To Columnas.Count - 1
            If Columnas(c).Visible Then Visibles.Add(c)
        Next
        Dim Separador As String = If(CopyMode = ListViewCopyMode.CSV, ",", vbTab)
        If IncludeHeaders Then
            Dim Titulos As New List(Of String)
            For Each c In Visibles
                Titulos.Add(If(CopyMode = ListViewCopyMode.CSV, Entrecomillar(Columnas(c).ColumnTitle), Columnas(c).ColumnTitle))
            Next
            Texto.AppendLine(String.Join(Separador, Titulos))
        End If
        For Each Fila As DGVRow In Filas
            If Fila.IsNewRow Then Continue For
            Dim Valores As New List(Of String)
            For Each c In Visibles
                Dim Celda As DGVCell = Fila.Cells(c)
                If CopyMode = ListViewCopyMode.CSV Then
                    Dim V As Object = Celda.Value
                    If V Is Nothing OrElse IsDBNull(V) Then
                        Valores.Add(String.Empty)
                    ElseIf TypeOf V Is Date Then
                        Valores.Add(CDate(V).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture))
                    ElseIf TypeOf V Is Decimal OrElse TypeOf V Is Double OrElse TypeOf V Is Single OrElse TypeOf V Is Integer OrElse TypeOf V Is Long OrElse TypeOf V Is Short Then
                        Valores.Add(Convert.ToString(V, Globalization.CultureInfo.InvariantCulture))
                    ElseIf TypeOf V Is Boolean Then
                        Valores.Add(If(CBool(V), "1", "0"))
                    Else
                        Valores.Add(Entrecomillar(Celda.FormattedValue))
                    End If
                Else
                    Valores.Add(Celda.FormattedValue.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))
                End If
            Next
            Texto.AppendLine(String.Join(Separador, Valores))
        Next
        Return Texto.ToString
    End Function

    Private Shared Function Entrecomillar(Texto As String) As String
        Return ControlChars.Quote & If(Texto, String.Empty).Replace(ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
    End Function

    Public Sub CopyToClipBoard(IncludeHeaders As Boolean, CopyMode As ListViewCopyMode)
        Dim Texto As String = DumpToText(IncludeHeaders, CopyMode)
        If String.IsNullOrEmpty(Texto) Then Clipboard.Clear() Else Clipboard.SetText(Texto)
    End Sub
#End Region

End Class
End Namespace
