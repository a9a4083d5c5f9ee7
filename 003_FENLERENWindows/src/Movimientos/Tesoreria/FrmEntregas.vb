' Selects unposted on-account deliveries through the filters of a report definition, posts them to
' accounting on a background progress dialog, and prints payment receipts for given delivery IDs.
' The constructor builds RP. The toolbar click reads option fields from RP by position, gets SQL
' and parameters from it, and hands everything to Contabilizar as an object array. Contabilizar
' groups the rows either by date or one per delivery, and posts every group inside one transaction
' that is committed only after all groups succeed. The Save overrides always return False, so the
' form never persists anything itself, and double-clicking a detail cell opens the referenced
' sales document.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments.Preferences
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Windows.Maestros.Tesoreria
Imports FENLEREN.Windows.Movimientos.Ventas
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components

Namespace Movimientos.Tesoreria
<BlockableForm("Tesorería de Cobros", "Entregas a cuenta")> _
Public Class FrmEntregas
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Saving is hidden because every Save and AskForSave override below returns False.
        CmdSave.Visible = False
        ToolStripManager.Merge(SecondaryStrip, MainStrip)
        ' RP has to exist before TsContabilizar_Click reads its fields, so it is built here in the
        ' constructor.
        CreateReportDefinition()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Filter positions in RP matter, because TsContabilizar_Click reads the option fields by index
    ''' in the order CreateReportDefinition adds them.
    ''' </summary>
    Protected RP As ReportDefinition

#Region " Mantenimientos Virtuales "
    ''' <summary>
    ''' The form is used only to select and process records, so every save path reports that nothing
    ''' was saved.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Return False
    End Function
    Public Overrides Function Save(ByVal TRS As System.Data.Common.DbTransaction) As Boolean
        Return False
    End Function

    Public Overrides Function AskForSave(ByVal SaveReason As FENLEREN.Windows.Components.BaseWindow.SaveReasons) As Boolean
        Return False
    End Function
#End Region
#Region " Contabilizacion "
    Private Sub TsContabilizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsContabilizar.Click
        ' Indexes follow the order of filters in CreateReportDefinition: 0-1 are the dates, 2-3
        ' the cash boxes, 4-5 the sellers, 6 the grouping combo, 7 the starting entry and 8 the
        ' cost centre. Inserting or reordering filters there changes these casts.
        Dim SC As Pribeza.Data.SearchComboBoxField = RP.Fields(6)
        Dim Asiento As Pribeza.Data.SearchTextField = RP.Fields(7)
        Dim SCcc As Pribeza.Data.SearchTextField = RP.Fields(8)
        Dim Params As List(Of System.Data.Common.DbParameter) = New List(Of System.Data.Common.DbParameter)
        ' GetSQLSentence fills Params as it builds the statement. An empty statement stops the
        ' process before the progress dialog starts.
        Dim SQL As String = RP.GetSQLSentence(True, Me, Params)
        If String.IsNullOrEmpty(SQL) Then Return
        Dim PD As Pribeza.Threading.ProgressDialog = New Pribeza.Threading.ProgressDialog( _
                    New Pribeza.Threading.ProgressDialog.DoWork( _
                                AddressOf Contabilizar), _
                    Me _
                )
        ' The array order (SQL, Params, entry, cost centre, grouping index) is the exact order
        ' Contabilizar unpacks by position, so both places must change together.
        Select Case CType(PD.Start("Contabilizando Entregas a cuenta", True, New Object() {SQL, Params, Asiento.Result, SCcc.Result, SC.SelectedIndex}), ResultadoContabilizacion)
            Case ResultadoContabilizacion.Errores
                MessageBox.Show( _
                    "Se ha producido un error en la contabilización de las Entregas a cuenta:" & ControlChars.CrLf & _
                    FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, _
                    "Error de contabilización", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            Case ResultadoContabilizacion.Cancelado
                MessageBox.Show( _
                    "Proceso cancelado por el usuario", _
                    "Contabilización cancelada", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            ' Correcto and any other result not handled above fall through to the success message.
            Case Else

        End Select
        MessageBox.Show( _
                    "Contabilización de Entregas a cuenta completada con éxito.", _
                    "Contabilización completada", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub CmdSearchAsiento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchAsiento.Click
        TxtAsiento.EditValue()
    End Sub

    Private Sub TxtAsiento_PreviewEditValue(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles TxtAsiento.PreviewEditValue
        ' The event is marked handled so the default edit behaviour does not run. An empty entry
        ' number opens nothing, and any other value opens FrmAsientos for the fiscal year in
        ' TxtEjercicio and loads that entry.
        e.Handled = True
        If TxtAsiento.Text <> String.Empty Then
            Dim Frm As FrmAsientos = FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmAsientos), CShort(TxtEjercicio.Value))
            If Frm Is Nothing Then Exit Sub
            Frm.IDTextBox.Text = TxtAsiento.Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub DgvDetalles_CellDoubleClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalles.CellDoubleClick
        ' Double-clicks are ignored on rows past the end, on the amount column and on empty cells.
        ' Only the order, delivery note, invoice and receipt columns open a form; any other column
        ' leaves Frm as Nothing.
        If e.RowIndex < DgvDetalles.Rows.Count AndAlso e.ColumnIndex <> ClImporte.ColumnIndex AndAlso Not String.IsNullOrEmpty(CStr(DgvDetalles.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue)) Then
            Dim Frm As BaseWindow = Nothing
            Select Case e.ColumnIndex
                Case ClPedido.ColumnIndex
                    Frm = FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmPedidosClientes))
                Case ClAlbaran.ColumnIndex
                    Frm = FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmAlbaranesVenta))
                Case ClFactura.ColumnIndex
                    Frm = FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmFacturasVenta))
                Case ClRecibo.ColumnIndex
                    Frm = FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmRCobros))
            End Select
            If Frm IsNot Nothing Then
                ' Putting the cell value into the opened form's ID box and validating it loads
                ' that document.
                Frm.IDTextBox.Text = CStr(DgvDetalles.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue)
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the progress dialog's worker and reports back only through PA.Result. On errors the
    ''' message is left in CurrentConection.LastErrorMsg for TsContabilizar_Click to show.
    ''' </summary>
    Private Sub Contabilizar(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        PA.UpdateInfo("Calculando entregas a cuenta a contabilizar")
        Dim SQL As String = CType(Parameters(0), String)
        Dim Params As List(Of System.Data.Common.DbParameter) = CType(Parameters(1), List(Of System.Data.Common.DbParameter))
        Dim Asiento As String = CType(Parameters(2), String)
        Dim CC As String = CType(Parameters(3), String)
        ' The combo index 0 is "1 asiento por fecha", so True means group by date and index 1
        ' means one entry per delivery.
        Dim Agrupacion As Boolean = Parameters(4) = 0

        'Cargamos las entregas que agruparemos en Docuemntos para generar un mismo Asiento y los documentos
        Dim Fecha As Date
        ' Both dictionaries share the same keys: Entregas holds the delivery IDs of each group and
        ' FechaAsientos holds the date used for that group's entry.
        Dim Entregas As Generic.Dictionary(Of String, Generic.List(Of String)) = New Generic.Dictionary(Of String, System.Collections.Generic.List(Of String))
        Dim FechaAsientos As Generic.Dictionary(Of String, Date) = New Generic.Dictionary(Of String, Date)
        Dim ID As String
        Dim Pos As Integer = 0
        ' The read, the audit ID and every posting share this transaction. Exiting without Commit
        ' lets the Using dispose it, and disposing an uncommitted SqlTransaction rolls back
        ' everything posted so far.
        Using TR As System.Data.SqlClient.SqlTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            Using DtEntregas As System.Data.DataTable = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL, TR, Params.ToArray)

                'Salimos si se han producido errores
                If DtEntregas Is Nothing Then
                    ' A Nothing table means the read itself failed.
                    PA.Result = ResultadoContabilizacion.Errores : Exit Sub
                ElseIf DtEntregas.Rows.Count = 0 Then
                    'En realidad no se han contabilizado entregas
                    FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New InvalidOperationException("No existen Entregas pendientes de contabilizar para el rango seleccionado")
                    ' An empty selection is reported as an error rather than success, with its own
                    ' message set so the caller can show it.
                    PA.Result = ResultadoContabilizacion.Errores : Exit Sub
                ElseIf PA.CancelPending Then
                    PA.Result = ResultadoContabilizacion.Cancelado : Exit Sub
                End If

                '################################################################################################################################
                'Ya tenemos cargadas las Entregas
                'Agrupamos en este diccionario las entregas a contabilizar
                'Si se agrupan todas por fecha daran lugar a un mismo Asiento (con varios documentos)
                'Si se agrupan una a una generaran cada una de ellas un Asiento (y su Docuemnto)
                'independiente
                '################################################################################################################################
                PA.UpdateInfo("Agrupando entregas a cuenta")
                'Registramos el AuditID antes de empezar. Solo una vez
                If Not FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(TR, "Contabilización de entregas a cuenta") Then PA.Result = ResultadoContabilizacion.Errores : Exit Sub
                ' The selection SQL must return the ID and Fecha columns, which are added in
                ' CreateReportDefinition.
                For Each ReadRow As System.Data.DataRow In DtEntregas.Rows
                    ID = CStr(ReadRow("ID"))
                    Fecha = CDate(ReadRow("Fecha"))
                    Dim Key As String
                    ' For example, rows (A, 1 March), (B, 1 March), (C, 2 March) give two keys
                    ' when grouped by date, with A and B under the first key. Grouped by delivery
                    ' they give three keys, one per ID. The date key is the full Date value as
                    ' text, so only equal values share a group.
                    If Agrupacion Then Key = Fecha.ToString Else Key = ID

                    If Not Entregas.ContainsKey(Key) Then
                        Entregas(Key) = New Generic.List(Of String)
                        ' The date is stored only when a key first appears. In date mode every row
                        ' of a group already has that date.
                        FechaAsientos(Key) = Fecha
                    End If
                    Entregas(Key).Add(ID)
                Next
            End Using

            If PA.CancelPending Then
                PA.Result = ResultadoContabilizacion.Cancelado : Exit Sub
            End If
            ' Progress is measured in groups, not in delivery rows.
            PA.UpdateProgress(0, Entregas.Keys.Count)

            '################################################################################################################################
            PA.UpdateInfo("Contabilizando entregas a cuenta")
            For Each Key As String In Entregas.Keys
                ' Cancellation is checked only when Pos is 0, 5, 10 and so on, so up to four more
                ' groups can post after a request. Those postings are still rolled back, because
                ' the exit skips Commit.
                If Pos Mod 5 = 0 Then
                    'La verificación de la cancelación la realizamos cada 5 entregas agrupados
                    If PA.CancelPending Then
                        PA.Result = ResultadoContabilizacion.Cancelado : Exit Sub
                    Else
                        PA.UpdateProgress(Pos)
                    End If
                End If
                ' Each group becomes one accounting entry posted with the shared transaction and
                ' cost centre. The first group that fails ends the whole run uncommitted.
                If FENLEREN.Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarEntregasACuenta(TR, CC, FechaAsientos(Key), Asiento, Entregas.Item(Key).ToArray) = ResultadoContabilizacion.Errores Then PA.Result = ResultadoContabilizacion.Errores : Exit Sub
                ' A starting entry number is passed to BuscaProx after each group. When none was
                ' given, every group receives the empty value.
                If Not String.IsNullOrEmpty(Asiento) Then
                    Pribeza.Data.DataTable.BuscaProx(Asiento)
                End If
                Pos += 1
            Next
            ' Commit is reached only after every group has posted without error.
            TR.Commit()
            PA.Result = ResultadoContabilizacion.Correcto
        End Using
    End Sub


    Protected Overridable Sub CreateReportDefinition()
        RP = New ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, TEntregas.TableName, TEntregas.Schema)
        RP.Title = "Selección de entregas a contabilizar"
        ' Joins Cajas under the alias CJ so the selection can use cash box data.
        RP.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Cajas", "Caja", "ID", RelationType.SearchLeft, "CJ")
        'Añadimos los filtros
        RP.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.MajorEqual, "Fecha")
        RP.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.MinorEqual, "Fecha")
        RP.AddTextFilter("Desde Caja", SearchCondition.MajorEqual, True, 2, "Caja").RelatedTable = TCajas
        RP.AddTextFilter("Hasta Caja", SearchCondition.MinorEqual, True, 2, "Caja").RelatedTable = TCajas
        RP.AddTextFilter("Desde Vendedor", SearchCondition.MajorEqual, True, 3, "Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Hasta Vendedor", SearchCondition.MinorEqual, True, 3, "Vendedor").RelatedTable = TVendedores
        ' The grouping combo, starting entry and cost centre are options for the posting, not row
        ' conditions. They are marked Skip and read by index in TsContabilizar_Click; index 0 of
        ' the combo is the default, grouping by date.
        Dim SC As Pribeza.Data.SearchComboBoxField = RP.AddComboBoxFilter("Detalle de asientos", SearchCondition.Equal, New String() {"1 asiento por fecha", "1 asiento por entrega"})
        Dim Asiento As Pribeza.Data.SearchTextField = RP.AddTextFilter("Número de asiento inicial", SearchCondition.Equal, True, 6, "")
        Dim SCcc As Pribeza.Data.SearchTextField = RP.AddTextFilter("Usar el centro de coste:", SearchCondition.Equal, True, 4, "")
        SC.Skip = True : SC.SelectedIndex = 0 'Agrupado por fecha de entrega (las entregas realizadas el mismo día seran un mismo asiento/factura)
        Asiento.Skip = True : SCcc.Skip = True
        SCcc.RelatedTable = New FENLEREN.Data.Maestros.Contabilidad.CCoste
        'Añadimos un filtro oculto para que solo carge las entregas no 
        'contabilizadas. Siempre debe ir abajo
        Dim Hide As Pribeza.Data.SearchTextField = RP.AddTextFilter("NO Contabilizado", SearchCondition.Distinct, "Asiento")
        Hide.Result = "NULL" : Hide.Hidden = True


        'Añadimos las columnas
        RP.AddColumn("Entregas.ID")
        RP.AddColumn("Fecha")
    End Sub

#End Region

    ''' <summary>
    ''' Shared so other forms can print receipts without opening this window. Every query is tied to
    ''' the same list of IDs.
    ''' </summary>
    Public Shared Sub PrintPayReceipt(ByVal Printer As System.Drawing.Printing.PrinterSettings, ByVal ParamArray IDs() As String)
        Dim LstDocs As ListaDocumentos = New ListaDocumentos
        LstDocs.AddRange(IDs)
        ' A single @IDS list parameter is passed to every query below that filters by the delivery
        ' IDs.
        Dim PDocs As System.Data.SqlClient.SqlParameter = LstDocs.ToSqlParameter("@IDS")
        Dim RP As ReportDefinition = New ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, Nothing)
        Dim SQL As String = "SELECT * FROM Main.Empresas WHERE ID = " & Pribeza.Data.DbFieldText.ToSqlString(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.ID)
        ' Each data source name is the table name the receipt report binds to in the DataSet.
        RP.ReportTables.Add(New ReportDataSource(SQL, "Empresas"))
        SQL = String.Format( _
            "SELECT * FROM {0}.Entregas WHERE ID IN (SELECT ID FROM @IDS)", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "Entregas", PDocs))
        SQL = String.Format( _
            "SELECT * FROM {0}.DetalleEntregas WHERE Entrega IN (SELECT ID FROM @IDS) ORDER BY ID ASC", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "DetalleEntregas", PDocs))
        'Añadimos la carga de terceros
        SQL = String.Format( _
            "SELECT * FROM {0}.Clientes WHERE ID IN (SELECT DISTINCT Cliente FROM {1}.Entregas WHERE ID IN (SELECT ID FROM @IDS))", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        ' Loads only the clients referenced by the selected deliveries.
        RP.ReportTables.Add(New ReportDataSource(SQL, "Clientes", PDocs))

        'Añadimos la carga de pedidos, albaranes, facturas etnc...
        SQL = String.Format( _
            "SELECT ID, Fecha FROM {0}.PedidosCliente WHERE ID IN (SELECT DISTINCT Pedido FROM {1}.DetalleEntregas WHERE Entrega IN (SELECT ID FROM @IDS))", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "PedidosCliente", PDocs))
        SQL = String.Format( _
            "SELECT ID, Fecha FROM {0}.AlbaranesVenta WHERE ID IN (SELECT DISTINCT Albaran FROM {1}.DetalleEntregas WHERE Entrega IN (SELECT ID FROM @IDS))", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "AlbaranesVenta", PDocs))
        SQL = String.Format( _
            "SELECT ID, Fecha FROM {0}.FacturasVenta WHERE ID IN (SELECT DISTINCT Factura FROM {1}.DetalleEntregas WHERE Entrega IN (SELECT ID FROM @IDS))", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "FacturasVenta", PDocs))
        SQL = String.Format( _
            "SELECT ID, Fecha FROM {0}.Tickets WHERE ID IN (SELECT DISTINCT Ticket FROM {1}.DetalleEntregas WHERE Entrega IN (SELECT ID FROM @IDS))", _
            FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema _
            )
        RP.ReportTables.Add(New ReportDataSource(SQL, "Tickets", PDocs))

        Dim DS As DataSet = RP.CreateDataSet(False, Nothing, True)
        ' A Nothing DataSet means a read failed. The connection's last error is shown and nothing
        ' is printed.
        If DS Is Nothing Then
            MessageBox.Show( _
                "Se ha producido un error al leer la base de datos:" & ControlChars.CrLf & _
                FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, _
                "Error!", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Rpt As FENLEREN.Windows.Movimientos.Ventas.ReportFiles.RptRecibi = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.RptRecibi

        FENLEREN.Windows.Tools.Tools.SetDataSourceHelper(Rpt, DS)
        ' Without a printer the user is asked to pick one, and if the selection also returns
        ' Nothing the receipt is not printed.
        If Printer Is Nothing Then
            Printer = Cache.Plantillas.CachePlantillas.SelectPrinter()
        End If
        If Not Printer Is Nothing Then Rpt.PrintToPrinter(Printer, Printer.DefaultPageSettings, False)
    End Sub
End Class
End Namespace
