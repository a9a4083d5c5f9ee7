' Loads CRM tasks into an editable grid, lets the user change or remove them, and writes all
' changes back in one SQL transaction. A search built on a report definition joins tasks to their
' opportunity, client, potential client and delegation, and fills the grid row by row. Each row
' keeps its row version as hex text. Removing a saved row puts its ID on a pending-deletion list.
' Saving first runs one DELETE for the pending list, then checks each saved row's version against
' the database and writes every row before committing. After a successful commit the form clears
' the list and reloads with the previous filters; Shift+F3 searches and F5 saves.
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports System.ComponentModel
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.Data
Imports FENLEREN.Windows.Components

Namespace Maestros.CRM
<BlockableForm("CRM", "Consulta de Tareas Comerciales")>
Public Class FrmTareas
    Inherits BaseDialog

    ''' <summary>
    ''' Built once in the constructor and reused by every search, so the filter values from the last
    ''' dialog stay available when BuscarTareas(False) reloads without showing it.
    ''' </summary>
    Private RDTareas As ReportDefinition

    ''' <summary>
    ''' IDs of saved tasks removed from the grid since the last load or save. Only the save handler
    ''' turns them into a DELETE. The list is emptied after a successful commit and after a
    ''' successful load, so reloading discards deletions that were not saved.
    ''' </summary>
    Private DeletePreviousData As New List(Of String)

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent(). 
        ClTipoActividad.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "CrmTipoActividad", "Nombre")

        ' The activity-type lookup column is filled before the report definition is built, so both
        ' exist before the first search.
        ConfigureReportDefinitionTareas()
    End Sub

    ''' <summary>
    ''' KeyCode drops the modifier bits, so Shift+F3 runs a search with the filter dialog while
    ''' plain F3 goes to the base handler. F5 saves with or without modifiers. Returning True marks
    ''' the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim kea As New KeyEventArgs(keyData)
        Select Case kea.KeyCode
            Case Keys.F3
                If kea.Shift Then
                    'llamo al click del botón buscar
                    CmdBuscarTareas.PerformClick()
                    Return True
                End If
            Case Keys.F5
                CmdSaveTareas.PerformClick()
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region "Event Handlers"

    ''' <summary>
    ''' Once a cell passes validation, this removes any text left by CellValidationFails or by the
    ''' date check in CellValidating.
    ''' </summary>
    Private Sub DgvTareas_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVTareas.CellValidated
        ' Esto limpia el error text si se hubiese puesto en algún momento
        DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Maps each failure to a message on the offending cell. Fail reasons or columns not listed
    ''' here leave no text.
    ''' </summary>
    Private Sub DgvTareas_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DGVTareas.CellValidationFails
        Select Case e.ColumnIndex
            Case ClOportunidad.ColumnIndex
                If e.FailReason = ValidationFailsReason.NullReferenceForbidden Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La oportunidad es un campo obligatorio."
                ElseIf e.FailReason = ValidationFailsReason.ReferenceDoesntExist Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El valor de oportunidad que ha indicado no existe."
                End If
            Case ClDescripcion.ColumnIndex
                If e.FailReason = ValidationFailsReason.NullReferenceForbidden Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La Descripcion es un campo obligatorio."
                End If
            Case ClFCreacion.ColumnIndex
                If e.FailReason = ValidationFailsReason.NullReferenceForbidden Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La Fecha creación es un campo obligatorio."
                End If
            Case ClTipoActividad.ColumnIndex
                If e.FailReason = ValidationFailsReason.NullReferenceForbidden Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El tipo de actividad es un campo obligatorio."
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The check combines the row's stored dates with the proposed value of the column being
    ''' edited, so it judges the row as it would look after the edit. For example, with a creation
    ''' date of 10/03, entering a due date of 05/03 gives fC &gt; fV, so the edit is cancelled. The
    ''' check only compares due and completion dates against the creation date, and does nothing
    ''' when the creation date is empty. The message always goes on the cell being edited, even when
    ''' that cell is the creation date.
    ''' </summary>
    Private Sub DGVTareas_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVTareas.CellValidating
        If e.ColumnIndex.IsOneOf(ClFCreacion.ColumnIndex, ClFVto.ColumnIndex, ClFRealizacion.ColumnIndex) Then
            Dim fC As Date? = CType(DGVTareas.Rows(e.RowIndex).Cells(ClFCreacion).DataValue, Date?)
            Dim fV As Date? = CType(DGVTareas.Rows(e.RowIndex).Cells(ClFVto).DataValue, Date?)
            Dim fR As Date? = CType(DGVTareas.Rows(e.RowIndex).Cells(ClFRealizacion).DataValue, Date?)
            Select Case e.ColumnIndex
                Case ClFCreacion.ColumnIndex
                    fC = CType(e.NewValue, DateTime?)
                Case ClFVto.ColumnIndex
                    fV = CType(e.NewValue, DateTime?)
                Case ClFRealizacion.ColumnIndex
                    fR = CType(e.NewValue, DateTime?)
            End Select

            If fC.HasValue Then
                ' Comprobar que fV >= fC
                If fV.HasValue AndAlso fC > fV Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La fecha de vencimiento es inferior a la fecha de creación" & vbCrLf & "Por favor, revise las fechas."
                    e.Cancel = True
                    Exit Sub
                End If
                If fR.HasValue AndAlso fC > fR Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La fecha de realización es inferior a la fecha de creación" & vbCrLf & "Por favor, revise las fechas."
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Default button is No, so pressing Enter keeps the task; cancelling here stops RowRemoved
    ''' from firing.
    ''' </summary>
    Private Sub DGVTareas_RowRemoving(sender As Object, e As CancelEventArgs) Handles DGVTareas.RowRemoving
        ' Antes de borrar una tarea, el usuario ha de confirmar que se desea borrar la tarea.
        If MessageBox.Show("¿Está seguro de que desea borrar la tarea?", "¿Borrar tarea?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Rows never saved have no ID and simply vanish; only saved rows need a DELETE on the next
    ''' save.
    ''' </summary>
    Private Sub DGVTareas_RowRemoved(sender As Object, e As DgvRowRemovedEventArgs) Handles DGVTareas.RowRemoved
        If Not String.IsNullOrEmpty(e.Row.Cells(ClID).Value) Then
            DeletePreviousData.Add(CStr(e.Row.Cells(ClID).Value))
        End If
    End Sub

    Private Sub CmdBuscar_Click(sender As Object, e As EventArgs) Handles CmdBuscarTareas.Click
        BuscarTareas(True)
    End Sub

    ''' <summary>
    ''' Uses a single transaction for deletions and row writes, so a failure or version conflict
    ''' leaves the database unchanged. Leaving the Using blocks without Commit disposes the
    ''' SqlTransaction, which rolls it back.
    ''' </summary>
    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSaveTareas.Click
        ' Primero guardo las modificaciones
        Using Trans = CType(GlobalCompoments.Preferences.CurrentConection.NewTransaction(), SqlClient.SqlTransaction)
            Using TT = New FENLEREN.Data.Maestros.CRM.Tareas
                FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Trans, "Edición masiva de Tareas")
                ' All IDs go into one parameterised statement. For example, two pending IDs give
                ' "DELETE FROM <schema>.CrmTareas WHERE ID IN (@ID0, @ID1)".
                If DeletePreviousData.Count > 0 Then
                    Dim Params As New List(Of IDataParameter)
                    For i As Integer = 0 To DeletePreviousData.Count - 1
                        Params.Add(New SqlClient.SqlParameter("@ID" & i, DeletePreviousData(i)))
                    Next
                    Dim SQL = String.Format("DELETE FROM {0}.CrmTareas WHERE ID IN ({1})",
                                            GlobalCompoments.Preferences.CurrentSchema,
                                            String.Join(", ", Params.Select(Function(p) p.ParameterName)))
                    If Not CType(GlobalCompoments.Preferences.CurrentConection, IConn).ExecuteNonQuery(SQL, Trans, Params.ToArray) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                End If
                ' Guardo los cambios leyendo el datagrid y actualizando / insertando
                For Each row As DGVRow In DGVTareas.Rows
                    If Not row.IsNewRow Then
                        Dim Value = CStr(row.Cells(ClID).Value)
                        If Not String.IsNullOrEmpty(Value) Then
                            ' Reads the current database record inside the same transaction, so
                            ' the version comparison and the later update see the same data.
                            TT.Read(Value, Trans)
                            ' Si ha sido modificado por otro usuario entonces debemos cancelar la transacción y avisar
                            If Not TT.VersionEqual(StringToByteArray(CStr(row.Cells(ClVersion).Value))) Then
                                Trans.Rollback()
                                MessageBox.Show(String.Format("Otro usuario ha modificado el registro de tarea con descripción {0} mientras se visualizaba en esta ventana.{1}", row.Cells(ClDescripcion).Value, vbCrLf) &
                                               "Vuelva a cargar los datos para ver los cambios realizados por el otro usuario y poder modificarlos.", "Datos modificados por otro usuario",
                                               MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        Else
                            ' A row without an ID starts from an empty record, and the values
                            ' below then become a new task.
                            TT.Clear()
                        End If
                        TT.CrmOportunidad = CStr(row.Cells(ClOportunidad).Value)
                        TT.Descripcion = CStr(row.Cells(ClDescripcion).Value)
                        TT.Prioridad = CShort(row.Cells(ClPrioridad).Value)
                        TT.FechaCreacion = CDate(row.Cells(ClFCreacion).Value)
                        ' A cell without a value clears the date.
                        If Not IsNothing(row.Cells(ClFVto).Value) Then
                            TT.FechaVencimiento = CDate(row.Cells(ClFVto).Value)
                        Else
                            ' An empty cell is written through the indexer as Nothing, so the
                            ' stored date is cleared instead of keeping its old value.
                            TT.Item("FechaVencimiento") = Nothing
                        End If
                        ' The activity type is taken from DataValue, the key loaded in
                        ' BuscarTareas, not from the displayed text.
                        TT.CrmTipoActividad = CStr(row.Cells(ClTipoActividad).DataValue)
                        If Not IsNothing(row.Cells(ClFRealizacion).Value) Then
                            TT.FechaRealizacion = CDate(row.Cells(ClFRealizacion).Value)
                        Else
                            TT.Item("FechaRealizacion") = Nothing
                        End If
                        TT.Duracion = CInt(row.Cells(ClDuracion).Value)
                        TT.Progreso = CShort(row.Cells(ClProgreso).Value)
                        TT.Comentarios = CStr(row.Cells(ClComentarios).Value)

                        If Not TT.Update(Trans) Then
                            Tools.ShowDbErrorMessage()
                            Exit Sub
                        End If
                    End If
                Next
                ' Commit happens only after every deletion and every row write has succeeded.
                Trans.Commit()
            End Using
        End Using
        DeletePreviousData.Clear()
        ' Reloads with the last filters and no dialog, so new rows get their IDs and all rows get
        ' fresh versions for the next save.
        BuscarTareas(False)
        ' Informo al usuario y recargo la búsqueda de los datos
        MessageBox.Show("Cambios guardados correctamente.", "Cambios guardados", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Búsquedas"

    ''' <summary>
    ''' ShowDialog chooses whether the user sees the filter dialog. A null reader means either the
    ''' user cancelled, which keeps the grid and pending deletions, or a database error, which shows
    ''' a message and empties the grid.
    ''' </summary>
    Private Sub BuscarTareas(ShowDialog As Boolean)

        ' Buscar las tareas para rellenar el formulario

        Using Reader As System.Data.SqlClient.SqlDataReader = CType(RDTareas.CreateReader(ShowDialog, Me), System.Data.SqlClient.SqlDataReader)

            If Reader Is Nothing Then
                If TypeOf CType(GlobalCompoments.Preferences.CurrentConection, IConn).LastErrorMsg Is Exceptions.CancelledByUser Then
                    Exit Sub
                Else
                    Tools.ShowDbErrorMessage()
                    DGVTareas.Rows.Clear() ' Vaciamos el datagrid
                    Exit Sub
                End If
            End If

            ' Batches the row additions so the grid redraws once, at EndUpdate.
            DGVTareas.BeginUpdate()

            DGVTareas.Rows.Clear()

            ' Leemos los datos obtenidos

            While Reader.Read()
                Dim DgvRow = DGVTareas.Rows.Add
                DgvRow.Cells(ClID).Value = Reader.Item("ID")
                ' The version bytes are stored as lowercase hex so they fit in a text cell. For
                ' example, bytes 0x00 0x1F become "001f".
                DgvRow.Cells(ClVersion).Value = ByteArrayToString(CType(Reader.Item("Version"), Byte()))
                DgvRow.Cells(ClOportunidad).Value = Reader.Item("CrmOportunidad")
                DgvRow.Cells(ClCliente).Value = Reader.Item("Cliente").ToString
                DgvRow.Cells(ClPotencial).Value = Reader.Item("ClientePotencial").ToString
                DgvRow.Cells(ClDelegacion).Value = Reader.Item("Delegacion").ToString
                DgvRow.Cells(ClNombDeleg).Value = Reader.Item("NombDelegacion").ToString
                DgvRow.Cells(ClNombCli).Value = Reader.Item("Nombre").ToString
                DgvRow.Cells(ClDescripcion).Value = Reader.Item("Descripcion").ToString
                DgvRow.Cells(ClPrioridad).Value = Reader.Item("Prioridad").ToString
                ' A NULL date leaves the cell empty, and the save handler turns an empty cell back
                ' into a cleared date.
                If Not IsDBNull(Reader.Item("FechaCreacion")) Then
                    DgvRow.Cells(ClFCreacion).Value = Reader.Item("FechaCreacion")
                End If
                If Not IsDBNull(Reader.Item("FechaVencimiento")) Then
                    DgvRow.Cells(ClFVto).Value = Reader.Item("FechaVencimiento")
                End If
                If Not IsDBNull(Reader.Item("FechaRealizacion")) Then
                    DgvRow.Cells(ClFRealizacion).Value = Reader.Item("FechaRealizacion")
                End If
                ' The activity type is set through DataValue so the lookup column shows the
                ' matching name for the stored key.
                DgvRow.Cells(ClTipoActividad).DataValue = Reader.Item("CrmTipoActividad").ToString
                DgvRow.Cells(ClDuracion).Value = Reader.Item("Duracion").ToString
                DgvRow.Cells(ClProgreso).Value = Reader.Item("Progreso").ToString
                DgvRow.Cells(ClComentarios).Value = Reader.Item("comentarios").ToString
            End While

            DGVTareas.EndUpdate()
            ' Cerramos el reader
        End Using

        ' The grid now matches the database, so earlier removals no longer apply. Error and cancel
        ' paths return before this line and keep the list.
        DeletePreviousData.Clear()

    End Sub
#End Region

#Region "Version"

    ''' <summary>
    ''' Writes two lowercase hex digits per byte, so the result is always twice the array length.
    ''' </summary>
    Private Function ByteArrayToString(ba As Byte()) As String
        Dim hex As New System.Text.StringBuilder(ba.Length * 2)
        For Each b In ba
            hex.AppendFormat("{0:x2}", b)
        Next
        Return hex.ToString()
    End Function

    ''' <summary>
    ''' Reverses ByteArrayToString by parsing each two-character pair as one base-16 byte. For
    ''' example, "001f" gives indices 0 and 1, which yields {0x00, 0x1F}. An empty string gives an
    ''' empty array.
    ''' </summary>
    Private Function StringToByteArray(hex As String) As Byte()
        Dim NumberChars As Integer = hex.Length
        Dim bytes(NumberChars \ 2 - 1) As Byte
        For i As Integer = 0 To NumberChars - 1 Step 2
            bytes(i / 2) = Convert.ToByte(hex.Substring(i, 2), 16)
        Next
        Return bytes
    End Function

#End Region

#Region "ReportDefinition"

    ''' <summary>
    ''' Tasks (alias T) are inner-joined to opportunities (O), so only tasks with a matching
    ''' opportunity appear. Client, potential client and delegation are left-joined from the
    ''' opportunity, so a missing client, potential client or delegation does not hide the task.
    ''' </summary>
    Private Sub ConfigureReportDefinitionTareas()
        RDTareas = New ReportDefinition(IConn.DefaultConnection,
                                              "CrmTareas", GlobalCompoments.Preferences.CurrentSchema, "T")
        RDTareas.Title = "Búsqueda de Tareas para rellenar la pantalla"

        Dim RelCliente = New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
        Dim RelPotencial = New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "ClientesPotenciales", "ClientePotencial", "ID", RelationType.LeftJoin, "CP")
        Dim RelDeleg = New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Delegaciones", {"Cliente", "Delegacion"}, {"Cliente", "ID"}, RelationType.LeftJoin, "D")
        RDTareas.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "CrmOportunidades", "CrmOportunidad", "ID", RelationType.InnerJoin, "O",
                          RelCliente, RelPotencial, RelDeleg)

        Dim objCliente = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Dim objOportunidad = New Data.Maestros.CRM.Oportunidades()
        Dim objPotencial = New Data.Maestros.CRM.ClientesPotenciales()

        ' Each Desde/Hasta pair forms an inclusive range through GreaterOrEqualThan and
        ' LessOrEqualThan.
        RDTareas.AddTextFilter("Desde Oportunidad", SearchCondition.GreaterOrEqualThan, True, 8, "O.CRMOportunidad").RelatedTable = objOportunidad
        RDTareas.AddTextFilter("Hasta Oportunidad", SearchCondition.LessOrEqualThan, True, 8, "O.CrmOportunidad").RelatedTable = objOportunidad

        RDTareas.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "T.FechaCreacion")
        RDTareas.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqualThan, "T.FechaCreacion")

        RDTareas.AddTextFilter("Desde Cliente", SearchCondition.GreaterOrEqualThan, True, 6, "O.Cliente").RelatedTable = objCliente
        RDTareas.AddTextFilter("Hasta Cliente", SearchCondition.LessOrEqualThan, True, 6, "O.Cliente").RelatedTable = objCliente
        RDTareas.AddTextFilter("Desde Potencial", SearchCondition.GreaterOrEqualThan, True, 6, "O.ClientePotencial").RelatedTable = objPotencial
        RDTareas.AddTextFilter("Hasta Potencial", SearchCondition.LessOrEqualThan, True, 6, "O.ClientePotencial").RelatedTable = objPotencial

        ' The aliases and column names selected here are the field names BuscarTareas reads, so
        ' renaming one here requires the same change there.
        RDTareas.AddColumn("T.ID")
        RDTareas.AddColumn("T.Version", "Version")
        RDTareas.AddColumn("T.CrmOportunidad")
        RDTareas.AddColumn("O.Cliente")
        RDTareas.AddColumn("O.ClientePotencial")
        ' ISNULL prefers the potential client's fiscal name and falls back to the client's when
        ' the potential client has none.
        RDTareas.AddColumn("ISNULL(CP.NombreFiscal, C.NombreFiscal)", "Nombre")
        RDTareas.AddColumn("O.Delegacion")
        RDTareas.AddColumn("D.Nombre", "NombDelegacion")
        RDTareas.AddColumn("T.Descripcion")
        RDTareas.AddColumn("T.Prioridad")
        RDTareas.AddColumn("T.FechaCreacion")
        RDTareas.AddColumn("T.FechaVencimiento")
        RDTareas.AddColumn("T.CrmTipoActividad")
        RDTareas.AddColumn("T.FechaRealizacion")
        RDTareas.AddColumn("T.Duracion")
        RDTareas.AddColumn("T.Progreso")
        RDTareas.AddColumn("T.Comentarios")
    End Sub


#End Region


End Class
End Namespace
