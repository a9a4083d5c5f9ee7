' A Windows form for searching supplier and creditor payment receipts, and for acting on the
' receipts the user checks in a virtual list: delete, edit, post to accounting, or send as a bank
' remittance or a transfer. CargaFiltro builds one ReportDefinition with the filters and columns
' and runs a first search. Search fills the list from it and resets the toolbar, and the
' check-change handler then re-enables actions from the checked rows' pending amounts. Each batch
' action writes its rows inside one SqlTransaction, commits, opens the related management form on
' the new record and searches again so the list shows the new pending state. The ReportDefinition
' lives as long as the form and is disposed when it closes.
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Movimientos.Contabilidad.Contabilizador
Imports FENLEREN.Data.GlobalCompoments
Imports GlobalCompoments = FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Contabilizadores
Imports Pribeza.Language
Imports Pribeza.Data
Imports WinForms = Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Common.AuditTrail
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Exceptions
Imports FENLEREN.Windows.Components
Imports Pribeza.Injection
Imports FENLEREN.Windows.Movimientos.Tesoreria.Cobros
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Tesoreria
''' <summary>
''' The attribute passes two captions, a section and an action name. The form lists payment receipts
''' and launches every payment operation on the checked ones.
''' </summary>
<BlockableForm("Tesorería de Pagos", "Gestión de Pagos")>
Public Class FrmGestionPagos
    Inherits LanguageForm

#Region "Variables"
    ''' <summary>
    ''' Query definition shared by CargaFiltro and Search. It is created once, reused for every
    ''' refresh and disposed in OnFormClosed.
    ''' </summary>
    Private RP As ReportDefinition
    ''' <summary>
    ''' Print helper created for the payment-receipt template type when the form is built.
    ''' </summary>
    Private PrintHelper As New PrintHelper(Data.Maestros.Otros.TipoPlantillas.RecibosPago)
#End Region

    ''' <summary>
    ''' Dictionary key that puts pending receipts into one transfer line per payee and account.
    ''' Equality uses the default value-type comparison of all four values, so two receipts fall in
    ''' the same group only when creditor flag, payee code, normalised IBAN and bank all match.
    ''' </summary>
    Private Structure GroupKey
        Public Sub New(EsAcreedor As Boolean, Proveedor As String, Iban As String, Banco As String)
            Me.EsAcreedor = EsAcreedor
            Me.Proveedor = Proveedor
            Me.Banco = Banco
            ' Spaces are removed so that an IBAN typed as "ES12 3456" and one stored as "ES123456"
            ' produce the same key. A Nothing IBAN would throw here, because Replace is called on
            ' it.
            Me.Iban = Iban.Replace(" ", "").Trim
        End Sub

        Public ReadOnly Property EsAcreedor As Boolean
        Public ReadOnly Property Proveedor As String
        Public Iban As String
        Public Banco As String

        ''' <summary>
        ''' Transfer-line reference built from a prefix and the payee code. For example, creditor
        ''' "00042" gives "ACR00042" and supplier "00042" gives "PRV00042", so a supplier and a
        ''' creditor that share a code stay distinct.
        ''' </summary>
        Public ReadOnly Property Referencia As String
            Get
                Return If(EsAcreedor, "ACR", "PRV") & Proveedor
            End Get
        End Property
    End Structure

    Private Class GroupContent
        Public ReadOnly Property ImporteTotal As Decimal
            Get
                ' The total is summed again on every read, never cached. Adding to Importes after
                ' a read is reflected on the next read.
                ImporteTotal = 0.0@
                For Each Importe In Importes
                    ImporteTotal += Importe
                Next
            End Get
        End Property

        ''' <summary>
        ''' Receipt IDs of the group, in the order they were checked.
        ''' </summary>
        Public ReadOnly Property Recibos As New List(Of String)
        Public ReadOnly Property Importes As New List(Of Decimal)
        Public ReadOnly Property Concepto As New Text.StringBuilder
    End Class

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        CargaFiltro()
    End Sub

    ''' <summary>
    ''' Lets a caller open the list pre-filtered by due-date range and by one supplier or creditor.
    ''' Omitted dates stay at the default DateTime and leave those filters empty.
    ''' </summary>
    Public Sub New(Optional DesdeFechaVto As DateTime = Nothing, Optional HastaFechaVto As DateTime = Nothing, Optional ByVal FiltroTProveedor As Proveedores = Nothing)
        MyBase.New()
        InitializeComponent()

        CargaFiltro(DesdeFechaVto, HastaFechaVto, FiltroTProveedor)
    End Sub

    Private Sub CargaFiltro(Optional DesdeFecha As DateTime = Nothing, Optional HastaFecha As DateTime = Nothing, Optional ByVal FiltroTProveedor As Proveedores = Nothing)
        ' Alias R is the receipts table. The relations below add F (payment method), T (payment
        ' type, reached through F) and C (the payee).
        RP = New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "RecibosPago", GlobalCompoments.Preferences.CurrentSchema, "R")
        RP.Title = "Buscar recibos de pago"

        ' This relation is passed as the child of the FPagos join, so TipoPago is joined on
        ' F.TipoPago and not directly on the receipt.
        Dim Rel As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", RelationType.Inner, "T")
        RP.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.Inner, "F", Rel)

        ' Payees are joined on a composite key, so R.EsAcreedor must match as well as R.Proveedor
        ' = C.ID. Suppliers and creditors that share an ID therefore never mix.
        RP.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Proveedores", New String() {"EsAcreedor", "Proveedor"},
                       New String() {"EsAcreedor", "ID"}, RelationType.Inner, "C")

        RP.AddDatePickerFilter("Desde Fecha emisión", SearchCondition.CreateGratherEq, "R.FechaEmision")
        RP.AddDatePickerFilter("Hasta Fecha emisión", SearchCondition.CreateLesserEq, "R.FechaEmision")
        Dim ItmFechaVtoD = RP.AddDatePickerFilter("Desde Fecha vencimiento", SearchCondition.CreateGratherEq, "R.FechaVcto")
        ' A DateTime optional parameter left out equals Nothing, the DateTime default, so only
        ' dates the caller really passed preset the filter.
        If DesdeFecha <> Nothing Then ItmFechaVtoD.Result = DesdeFecha
        Dim ItmFecgaVtoH = RP.AddDatePickerFilter("Hasta Fecha vencimiento", SearchCondition.CreateLesserEq, "R.FechaVcto")
        If HastaFecha <> Nothing Then ItmFecgaVtoH.Result = HastaFecha
        RP.AddTextFilter("Desde Número Factura", SearchCondition.CreateGratherEq, False, 50, "R.Factura")
        RP.AddTextFilter("Hasta Número Factura", SearchCondition.CreateLesserEq, False, 50, "R.Factura")
        RP.AddNumericFilter("Desde Importe", SearchCondition.CreateGratherEq, 2, "R.Importe")
        RP.AddNumericFilter("Hasta Importe", SearchCondition.CreateLesserEq, 2, "R.Importe")
        ' The name is matched with LIKE against both the fiscal and the trade name. It is preset
        ' only when the given payee was actually found.
        Dim NameFilter = RP.AddTextFilter("Nombre del Proveedor / Acreedor", SearchCondition.CreateLike, New String() {"C.NombreFiscal", "C.NombreComercial"})
        If FiltroTProveedor IsNot Nothing AndAlso FiltroTProveedor.Found Then
            NameFilter.Result = FiltroTProveedor.NombreFiscal
        End If
        ' Items are in the order Proveedor, Acreedor, and the result is sent as a Boolean against
        ' R.EsAcreedor. The index is set from the payee's EsAcreedor flag whenever a payee object
        ' is passed, even one not found.
        Dim AcreedorF = RP.AddComboBoxFilter("Acreedor o Proveedor", SearchCondition.CreateEqual, New String() {"Proveedor", "Acreedor"}, "R.EsAcreedor")
        AcreedorF.CanDelete = True
        AcreedorF.ResultType = WinForms.DbContentType.Bool
        If FiltroTProveedor IsNot Nothing Then
            AcreedorF.SelectedIndex = 0
            If FiltroTProveedor.EsAcreedor Then
                AcreedorF.SelectedIndex = 1
            End If
        End If
        RP.AddTextFilter("Forma de pago", SearchCondition.CreateEqual, True, 3, "R.FPago").RelatedTable = TFPagos
        RP.AddComboBoxFilter("Tipo de pago", SearchCondition.CreateEqual, GlobalCompoments.Preferences.CurrentSchema & ".TipoPago", "Nombre", "F.TipoPago")
        ' The SQL expression turns the pending amount into 'SI' or 'NO', so the combo compares
        ' codes instead of amounts. Any nonzero pending, including a negative one, counts as 'SI'.
        Dim Pendiente = RP.AddComboBoxFilter("Filtro por cobro", SearchCondition.CreateEqual, {
            New WinForms.ExtendedComboItem("Recibos pendientes de pago", "SI"),
            New WinForms.ExtendedComboItem("Recibos pagados", "NO")}, "CASE WHEN R.Pendiente = 0 THEN 'NO' ELSE 'SI' END")
        Pendiente.CanDelete = True
        ' The filter compares the item's code ('SI'/'NO'): a String combo would send its text.
        Pendiente.ResultType = WinForms.DbContentType.SqlString
        ' The list opens showing only receipts still pending payment. CanDelete lets the user
        ' clear the filter to see both.
        Pendiente.SelectedIndex = 0

        ' The handlers read several of these columns by name (Pendiente, EsAcreedor, Proveedor,
        ' IBAN, Banco, ID, SuFactura, FechaVcto). They also take the receipt ID from the sub-item
        ' just after the last visible list column, so renaming or reordering these columns changes
        ' what they read.
        RP.AddColumn("R.SuFactura")
        RP.AddColumn("R.FechaEmision")
        RP.AddColumn("R.FechaVcto")
        RP.AddColumn("CASE R.EsAcreedor WHEN 0 THEN 'Proveedor' ELSE 'Acreedor' END", "TipoTercero")
        RP.AddColumn("R.Proveedor")
        RP.AddColumn("C.NombreFiscal")
        RP.AddColumn("R.IBAN")
        RP.AddColumn("R.Importe")
        RP.AddColumn("R.Pendiente")
        RP.AddColumn("F.Nombre")
        RP.AddColumn("T.Nombre")
        RP.AddColumn("R.Observaciones")
        RP.AddColumn("R.ID")
        RP.AddColumn("ISNULL(R.Banco, '')", "Banco")
        RP.AddColumn("R.EsAcreedor")

        ' Runs the query at once without showing the search dialog, so the form opens already
        ' filled.
        Search(False)
    End Sub

    ''' <summary>
    ''' Releases the query definition. The Nothing check and reset keep a second close notification
    ''' from disposing it twice.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        If RP IsNot Nothing Then
            RP.Dispose()
            RP = Nothing
        End If

        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' PreviewKeyDownEventArgs splits keyData into KeyCode and modifier flags, so F5 and
        ' Shift+F5 can be told apart. Other modifiers are ignored, so Ctrl+F2 also edits.
        Dim key As New PreviewKeyDownEventArgs(keyData)

        Select Case key.KeyCode
            Case Keys.F2
                TsEditar.PerformClick()
                Return True
            Case Keys.F3
                TsBuscar.PerformClick()
                Return True
            Case Keys.F5
                ' Shift+F5 posts to accounting and plain F5 remits. Returning True stops the key
                ' from reaching the focused control.
                If key.Shift Then
                    TsContabilizar.PerformClick()
                Else
                    TsRemesar.PerformClick()
                End If
                Return True
            Case Keys.F11
                TsBorrar.PerformClick()
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub TsBuscar_Click(sender As Object, e As EventArgs) Handles TsBuscar.Click
        Search()
    End Sub

    Private Sub LstRecibos_VirtualCheckChanged(Sender As Object, e As EventArgs) Handles LstRecibos.VirtualCheckChanged
        ' The toggle caption tracks whether every row is checked, to match what TsMarcar_Click
        ' will do next.
        If LstRecibos.VirtualCheckedIndices.Count = LstRecibos.Items.Count Then
            TsMarcar.Text = "Cancelar selección"
            TsMarcar.Image = My.Resources.Resources.uncheck
        Else
            TsMarcar.Text = "Seleccionar Todo"
            TsMarcar.Image = My.Resources.Resources.CheckBoxes
        End If

        ' Both actions start disabled and are enabled only if some checked receipt still has an
        ' amount pending. Delete starts enabled when anything is checked and is switched off by
        ' any partly paid receipt.
        TsRemesar.Enabled = False
        TsContabilizar.Enabled = False
        TsBorrar.Enabled = LstRecibos.VirtualCheckedIndices.Count > 0

        Dim Importe As Decimal
        For Each Index In LstRecibos.VirtualCheckedIndices
            Dim ItmRecibos = LstRecibos.GetVirtualItem(Index)
            Importe += CDec(ItmRecibos.SubItems(ClImportePdte.Index).Text)
            ' The texts are compared as displayed. A receipt with total 250,00 and pending 100,00
            ' already has payments against it, so deleting is blocked for the whole selection.
            If ItmRecibos.SubItems(ClImporteTotal.Index).Text <> ItmRecibos.SubItems(ClImportePdte.Index).Text Then
                TsBorrar.Enabled = False
            End If
            ' The decimal converts to Boolean, so any nonzero pending amount counts as something
            ' left to pay.
            If CDec(ItmRecibos.SubItems(ClImportePdte.Index).Text) Then
                TsRemesar.Enabled = True
                TsContabilizar.Enabled = True
            End If
        Next
        ' Shows the count and the summed pending amount. TBancos_SearchEnded later uses this sum
        ' as the remittance total.
        TxtSeleccionados.Value = LstRecibos.VirtualCheckedIndices.Count
        TxtImporte.Value = Importe
    End Sub

    Private Sub LstRecibos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstRecibos.SelectedIndexChanged
        TsEditar.Enabled = LstRecibos.SelectedIndices.Count > 0
    End Sub

    Private Sub TsEditar_Click(sender As Object, e As EventArgs) Handles TsEditar.Click
        If LstRecibos.SelectedIndices.Count = 0 Then Exit Sub

        ' ShowForm may return Nothing, in which case nothing more is done. Otherwise the receipt
        ' ID is written into the edit form's key box and Validar loads that receipt.
        Dim Frm As FrmRPagos = ShowForm(GetType(FrmRPagos))
        If Frm IsNot Nothing Then
            ' Uses the focused row, not the checked rows. The ID is the sub-item just past the
            ' visible columns.
            Frm.IDTextBox.Text = LstRecibos.GetVirtualItem(LstRecibos.SelectedIndices(0)).SubItems(LstRecibos.Columns.Count).Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub TsBorrar_Click(sender As Object, e As EventArgs) Handles TsBorrar.Click
        ' Button2 (No) is the default, so pressing Enter cancels the deletion.
        If MessageBox.Show(String.Format("¡¡ADVERTENCIA!!:{0}Se procederá a borrar un total de {1} recibos seleccionados en la lista.{2}¿Seguro que desea borrarlos?",
                                            vbCrLf, TxtSeleccionados.Value, vbCrLf), "¿Borrar recibos?",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        Using TRPagos As New RecibosPago
            Dim IDs As String() = Me.SelectedIDs
            ' SelectedIDs returns the checked rows, not the highlighted one.
            If IDs.Length = 0 Then Exit Sub

            If Not TRPagos.DeleteRange(IDs) Then
                ShowDbErrorMessage(TRPagos.ICONN.LastErrorMsg)
                Exit Sub
            End If

            ' Reloads with the current filters and no dialog so the deleted rows disappear before
            ' the confirmation is shown.
            Call Search(False)
            MessageBox.Show("Los recibos seleccionados han sido borrados con éxito.", "Recibos borrados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

    Private Sub TsRemesarAgrupados_Click(sender As Object, e As EventArgs) Handles TsRemesarAgrupados.Click
        If LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub

        ' Builds one group per payee and account from the checked rows. Rows with nothing pending
        ' are skipped, so a selection made only of paid receipts ends with zero groups.
        Dim Grupos As New Dictionary(Of GroupKey, GroupContent)
        For Each Index In LstRecibos.VirtualCheckedIndices
            If LstRecibos.GetVirtualValue(Index, "Pendiente") <> 0 Then
                Dim Key As New GroupKey(LstRecibos.GetVirtualValue(Index, "EsAcreedor"), LstRecibos.GetVirtualValue(Index, "Proveedor"),
                                        LstRecibos.GetVirtualValue(Index, "IBAN"), LstRecibos.GetVirtualValue(Index, "Banco"))
                If Not Grupos.ContainsKey(Key) Then
                    Grupos(Key) = New GroupContent
                End If
                ' The amount transferred is the pending amount, not the receipt total, so partly
                ' paid receipts are completed for their remainder.
                Grupos(Key).Importes.Add(LstRecibos.GetVirtualValue(Index, "Pendiente"))
                Grupos(Key).Recibos.Add(LstRecibos.GetVirtualValue(Index, "ID"))
                ' Each invoice number is appended with a trailing ", ", which is trimmed before
                ' the text is used.
                Grupos(Key).Concepto.Append(String.Format("Nº {0}, ", LstRecibos.GetVirtualValue(Index, "SuFactura")))
            End If
        Next

        If Grupos.Count = 0 Then
            MessageBox.Show("No ha seleccionado ningún recibo con un importe válido!", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The dialog provides date, description and ordering bank for the header. Cancelling
        ' leaves the database untouched.
        Using Dlg As New DlgTransferencias
            If Dlg.ShowDialog <> DialogResult.OK Then
                Exit Sub
            End If

            ' Every write below shares this transaction. An Exit Sub before Commit leaves the
            ' Using block, and disposing an uncommitted SqlTransaction rolls it back.
            Using TR As SqlClient.SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
                Using Transf As New Transferencias
                    Using DetalleTransf As New DetalleTransferencias
                        Using DetallePago As New DetallePagos
                            Using PGC As New PGC
                                ' Registers the operation name for the audit trail on this
                                ' transaction before any row is written.
                                EnsureAuditID(TR, "Generación Transferencias")

                                ' The header is saved first with no amount so it gets an ID that
                                ' the detail lines can reference. The total is written by a second
                                ' Update after the loop.
                                Transf.Clear()
                                'Nueva transferencia
                                Transf.Fecha = Dlg.TxtFecha.DateValue
                                Transf.Descripcion = Dlg.TxtDescripcion.Text
                                Transf.Banco = Dlg.TxtBanco.Text
                                Transf.TipoOperacion = TipoOperacion.Transferencia
                                Transf.Gastos = TipoGastos.CuentaOrdenante
                                Transf.Concepto = TipoConceptoTransferencia.PAGO
                                If Not Transf.Update(TR) Then
                                    ShowDbErrorMessage()
                                    Exit Sub
                                End If

                                ' Running sum of the detail lines, written back as the header
                                ' amount.
                                Dim Importe As Decimal = 0.0@
                                For Each Key In Grupos.Keys
                                    ' The flag must be set before Read, because suppliers and
                                    ' creditors are looked up in the same table by code and kind.
                                    TProveedores.EsAcreedor = Key.EsAcreedor
                                    If Not TProveedores.Read(Key.Proveedor, TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    ElseIf Not TProveedores.Found Then
                                        TR.Rollback()
                                        MessageBox.Show(String.Format("No se ha encontrado el {0} {1}", If(Key.EsAcreedor, "Acreedor", "Proveedor"), Key.Proveedor),
                                        "Remesar Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If
                                    'Resolvemos la cuenta contable para el tercero
                                    Dim CuentaTercero As String = Contabilizador.ResuelveCuentaProveedor(TProveedores)
                                    ' Checks that the payee's resolved ledger account exists in
                                    ' the chart of accounts. A missing account aborts the whole
                                    ' transfer.
                                    If Not PGC.Read(CuentaTercero, TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    ElseIf Not PGC.Found Then
                                        TR.Rollback()
                                        MessageBox.Show(String.Format("No se ha encontrado la cuenta del {0} {1}", If(Key.EsAcreedor, "Acreedor", "Proveedor"), Key.Proveedor),
                                        "Remesar Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If

                                    ' Drops the final ", ". For example, "Nº 12, Nº 15, " becomes
                                    ' "Nº 12, Nº 15". A group always has at least one receipt, so
                                    ' the length is never below two.
                                    Grupos(Key).Concepto.Length -= 2

                                    DetalleTransf.Clear()
                                    DetalleTransf.SortIndex = 0
                                    ' One transfer line per group, carrying the summed pending
                                    ' amount and the normalised IBAN from the key.
                                    DetalleTransf.Referencia = Key.Referencia
                                    DetalleTransf.Transferencia = Transf.ID
                                    DetalleTransf.Nombre = TProveedores.Nombre
                                    DetalleTransf.Nif = TProveedores.NIF
                                    DetalleTransf.Importe = Grupos(Key).ImporteTotal
                                    DetalleTransf.Iban = Key.Iban
                                    DetalleTransf.Banco = Key.Banco
                                    DetalleTransf.Concepto = "Pago Su(s) Factura(s) " & Grupos(Key).Concepto.ToString
                                    DetalleTransf.CuentaContable = Contabilizador.ResuelveCuentaProveedor(TProveedores)
                                    If Not DetalleTransf.Update(TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    End If

                                    Importe += DetalleTransf.Importe
                                    ' Each receipt in the group gets a payment detail linked to
                                    ' this transfer line, with the matching amount at the same
                                    ' index.
                                    For I = 0 To Grupos(Key).Recibos.Count - 1
                                        DetallePago.Clear()
                                        DetallePago.Recibo = Grupos(Key).Recibos(I)
                                        DetallePago.Importe = Grupos(Key).Importes(I)
                                        DetallePago.DetalleTransferencia = DetalleTransf.ID
                                        If Not DetallePago.Update(TR) Then
                                            ShowDbErrorMessage()
                                            Exit Sub
                                        End If
                                    Next
                                Next

                                ' For example, groups of 100 and 250 give a header amount of 350.
                                Transf.Importe = Importe
                                If Not Transf.Update(TR) Then
                                    ShowDbErrorMessage()
                                    Exit Sub
                                End If

                                ' The management form is opened only after Commit, so it loads the
                                ' saved transfer.
                                TR.Commit()

                                Dim FrmTransf As FrmGestionTransferencias = ShowForm(GetType(FrmGestionTransferencias))
                                If FrmTransf Is Nothing Then Exit Sub

                                FrmTransf.IDTextBox.Text = Transf.ID
                                FrmTransf.IDTextBox.Validar()

                                Call Search(False)
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as the grouped variant, but each checked receipt with something pending gets its
    ''' own transfer line and payment detail. Every line still belongs to one transfer header.
    ''' </summary>
    Private Sub TsRemesarSeparados_Click(sender As Object, e As EventArgs) Handles TsRemesarSeparados.Click
        If LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub

        Using Dlg As New DlgTransferencias
            If Dlg.ShowDialog <> DialogResult.OK Then
                Exit Sub
            End If

            Using TR As SqlClient.SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
                Using Transf As New Transferencias
                    Using DetalleTransf As New DetalleTransferencias
                        Using DetallePago As New DetallePagos
                            Using PGC As New PGC
                                EnsureAuditID(TR, "Generación Transferencias")

                                Transf.Clear()
                                'Nueva transferencia
                                Transf.Fecha = Dlg.TxtFecha.DateValue
                                Transf.Descripcion = Dlg.TxtDescripcion.Text
                                Transf.Banco = Dlg.TxtBanco.Text
                                Transf.TipoOperacion = TipoOperacion.Transferencia
                                Transf.Gastos = TipoGastos.CuentaOrdenante
                                Transf.Concepto = TipoConceptoTransferencia.PAGO
                                If Not Transf.Update(TR) Then
                                    ShowDbErrorMessage()
                                    Exit Sub
                                End If

                                Dim Importe As Decimal = 0.0@
                                ' Paid receipts are skipped here inside the transaction, so
                                ' whether anything was written is only known after the loop.
                                For Each Index In LstRecibos.VirtualCheckedIndices
                                    If LstRecibos.GetVirtualValue(Index, "Pendiente") = 0 Then
                                        Continue For
                                    End If

                                    ' Here the reference and messages use the payee read from the
                                    ' database, not a GroupKey.
                                    TProveedores.EsAcreedor = LstRecibos.GetVirtualValue(Index, "EsAcreedor")
                                    If Not TProveedores.Read(LstRecibos.GetVirtualValue(Index, "Proveedor"), TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    ElseIf Not TProveedores.Found Then
                                        TR.Rollback()
                                        MessageBox.Show(String.Format("No se ha encontrado el {0} {1}", If(TProveedores.EsAcreedor, "Acreedor", "Proveedor"), TProveedores.ID),
                                        "Remesar Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If
                                    'Resolvemos la cuenta contable para el tercero
                                    Dim CuentaTercero As String = Contabilizador.ResuelveCuentaProveedor(TProveedores)
                                    If Not PGC.Read(CuentaTercero, TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    ElseIf Not PGC.Found Then
                                        TR.Rollback()
                                        MessageBox.Show(String.Format("No se ha encontrado la cuenta del {0} {1}", If(TProveedores.EsAcreedor, "Acreedor", "Proveedor"), TProveedores.ID),
                                        "Remesar Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If

                                    DetalleTransf.Clear()
                                    DetalleTransf.SortIndex = 0
                                    ' Gives the same "ACR"/"PRV" plus code reference as
                                    ' GroupKey.Referencia.
                                    DetalleTransf.Referencia = If(TProveedores.EsAcreedor, "ACR", "PRV") & TProveedores.ID
                                    DetalleTransf.Transferencia = Transf.ID
                                    DetalleTransf.Nombre = TProveedores.Nombre
                                    DetalleTransf.Nif = TProveedores.NIF
                                    ' Unlike the grouped variant, the IBAN is stored as read from
                                    ' the row, without removing spaces.
                                    DetalleTransf.Importe = LstRecibos.GetVirtualValue(Index, "Pendiente")
                                    DetalleTransf.Iban = LstRecibos.GetVirtualValue(Index, "IBAN")
                                    DetalleTransf.Banco = LstRecibos.GetVirtualValue(Index, "Banco").trim
                                    DetalleTransf.Concepto = "Pago su Factura nº " & LstRecibos.GetVirtualValue(Index, "SuFactura")
                                    DetalleTransf.CuentaContable = Contabilizador.ResuelveCuentaProveedor(TProveedores)
                                    If Not DetalleTransf.Update(TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    End If

                                    Importe += DetalleTransf.Importe

                                    DetallePago.Clear()
                                    DetallePago.Recibo = LstRecibos.GetVirtualValue(Index, "ID")
                                    DetallePago.Importe = LstRecibos.GetVirtualValue(Index, "Pendiente")
                                    DetallePago.DetalleTransferencia = DetalleTransf.ID
                                    If Not DetallePago.Update(TR) Then
                                        ShowDbErrorMessage()
                                        Exit Sub
                                    End If
                                Next

                                ' DetalleTransf.Found is used as the sign that at least one line
                                ' was written in the loop. If none was, the empty header is rolled
                                ' back.
                                If Not DetalleTransf.Found Then
                                    'No se ha contabilizado ni un solo recibo
                                    'Anulamos la operación
                                    TR.Rollback()
                                    MessageBox.Show("¡No se ha seleccionado ningún recibo pendiente de pago!", "Remesar Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                End If

                                Transf.Importe = Importe
                                If Not Transf.Update(TR) Then
                                    ShowDbErrorMessage()
                                    Exit Sub
                                End If

                                ' Commit happens only after the header amount has been updated to
                                ' the sum of the lines.
                                TR.Commit()

                                Dim FrmTransf As FrmGestionTransferencias = ShowForm(GetType(FrmGestionTransferencias))
                                If FrmTransf Is Nothing Then Exit Sub

                                FrmTransf.IDTextBox.Text = Transf.ID
                                FrmTransf.IDTextBox.Validar()

                                Call Search(False)
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        End Using
    End Sub

    Private Sub TBancos_SearchBegin(Sender As Object, e As SearchEventArgs) Handles TBancos.SearchBegin
        e.Title = "Seleccione un banco para realizar la remesa"
    End Sub

    Private Sub TBancos_SearchEnded(sender As Object, e As SearchEndedEventArgs) Handles TBancos.SearchEnded
        ' Marks the search result as consumed by this handler. An empty result means the user
        ' cancelled the bank choice.
        e.Handled = True

        If e.Item Is Nothing Then
            Exit Sub
        End If

        Using TR As SqlClient.SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            Using Remesa As New Remesas
                Using DetalleRemesa As New DetalleRemesas
                    ' Creates a remittance dated today for the chosen bank. Its amount is the
                    ' total shown for the checked rows, which counts only pending amounts.
                    Remesa.Banco = e.Item.Text
                    Remesa.Fecha = Today
                    Remesa.Importe = TxtImporte.Value
                    If Not Remesa.Update(TR) Then
                        MessageBox.Show(String.Format("Ha ocurrido un error al realizar la remesa:{0}{1}", vbCrLf, Remesa.ICONN.LastErrorMsg.Message), "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    For Each Index In LstRecibos.VirtualCheckedIndices
                        Dim ItmRecibo = LstRecibos.GetVirtualItem(Index)

                        ' Receipts with nothing pending are left out of the remittance lines,
                        ' matching the total taken from TxtImporte.
                        If CDec(ItmRecibo.SubItems(ClImportePdte.Index).Text) = 0 Then Continue For

                        DetalleRemesa.Clear()
                        DetalleRemesa.Remesa = Remesa.ID
                        ' The list index becomes the line order, so lines keep the receipts'
                        ' positions in the list. Gaps appear where receipts were skipped.
                        DetalleRemesa.SortIndex = Index
                        DetalleRemesa.Recibo = ItmRecibo.SubItems(LstRecibos.Columns.Count).Text
                        DetalleRemesa.Importe = CDec(ItmRecibo.SubItems(ClImportePdte.Index).Text)
                        If Not DetalleRemesa.Update(TR) Then
                            MessageBox.Show(String.Format("Ha ocurrido un error al insertar el recibo {0} a la remesa:{1}{2}", ItmRecibo.SubItems(LstRecibos.Columns.Count).Text, vbCrLf, Remesa.ICONN.LastErrorMsg.Message), "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next

                    ' Commits the remittance and all lines together. Any failed line before this
                    ' point leaves everything uncommitted.
                    TR.Commit()

                    Dim FrmRemesa As FrmRemesas = ShowForm(GetType(FrmRemesas))
                    If FrmRemesa Is Nothing Then Exit Sub
                    FrmRemesa.IDTextBox.Text = Remesa.ID
                    FrmRemesa.IDTextBox.Validar()
                    Call Search(False)
                End Using
            End Using
        End Using
    End Sub

    Private Sub TsMarcar_Click(sender As Object, e As EventArgs) Handles TsMarcar.Click
        ' Unchecks all when every row is checked and checks all otherwise, matching the caption
        ' set in the check-change handler.
        If LstRecibos.VirtualCheckedIndices.Count = LstRecibos.Items.Count Then
            LstRecibos.UncheckAllItems()
        Else
            LstRecibos.CheckAllItems()
        End If
    End Sub

    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click
        If LstRecibos.VirtualCheckedIndices.Count = 0 Then Exit Sub

        Dim DChecked As New List(Of String)
        Dim FechaVcto As Nullable(Of Date)
        For Each Index In LstRecibos.VirtualCheckedIndices
            Dim ItmRecibo = LstRecibos.GetVirtualItem(Index)
            ' Only receipts with a nonzero pending amount are sent to accounting.
            If CDec(ItmRecibo.SubItems(ClImportePdte.Index).Text) Then
                DChecked.Add(ItmRecibo.SubItems(LstRecibos.Columns.Count).Text)
                ' The first receipt's due date is kept. If a later one differs, the working date
                ' is used instead. For example, two receipts due on the same day keep that day,
                ' while receipts due on different days take the working date.
                If FechaVcto IsNot Nothing AndAlso FechaVcto.Value <> LstRecibos.GetVirtualValue(Index, "FechaVcto") Then
                    'No mezclamos recibos con diferentes fechas de vcto
                    FechaVcto = GlobalCompoments.Preferences.WorkDate
                ElseIf FechaVcto Is Nothing Then
                    FechaVcto = LstRecibos.GetVirtualValue(Index, "FechaVcto")
                End If
            End If
        Next

        If DChecked.Count = 0 Then Exit Sub

        ' The posting form is obtained through the injection container and disposed after the
        ' dialog closes. The list is refreshed only if the user confirms.
        Using FrmConta As FrmContaRecibosPago = Injection.Resolve(Of FrmContaRecibosPago)()
            FrmConta.AddRecibos(DChecked)
            FrmConta.TxtFecha.DateValue = FechaVcto
            FrmConta.TxtFechaValor.DateValue = FechaVcto
            If FrmConta.ShowDialog(Me) = DialogResult.OK Then
                Call Search(False)
            End If
        End Using
    End Sub

    Private Sub Search(Optional ByVal ShowDialog As Boolean = True)
        ' The current sort is captured before the data is replaced so that a refresh keeps the
        ' user's ordering.
        Dim ColIndex As Integer = LstRecibos.SortColumn
        Dim Direction As Byte = LstRecibos.VirtualSortDirection

        ' A Nothing table means the search dialog was cancelled. The list and buttons then stay as
        ' they were.
        Dim DT As System.Data.DataTable = RP.CreateDataTable(ShowDialog, Nothing)
        If DT Is Nothing Then Exit Sub

        LstRecibos.BeginUpdate()
        LstRecibos.SetVirtualData(DT)

        ' A negative sort column means the list has never been sorted, so it falls back to due
        ' date ascending.
        If ColIndex < 0 Then
            LstRecibos.Sort(ClFechaVcto.Index, SortOrder.Ascending)
        Else
            LstRecibos.Sort(ColIndex, Direction)
        End If
        LstRecibos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstRecibos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstRecibos.EndUpdate()

        ' Reloading clears all checks and the selection, so the buttons, caption and totals are
        ' reset to match an empty selection.
        TsEditar.Enabled = False
        TsBorrar.Enabled = False
        TsContabilizar.Enabled = False
        TsRemesar.Enabled = False
        TsMarcar.Text = "Seleccionar Todo"
        TsMarcar.Image = My.Resources.Resources.CheckBoxes
        TxtSeleccionados.Value = 0D
        TxtImporte.Value = 0D
    End Sub

    ''' <summary>
    ''' IDs of the checked rows, not of the highlighted ones, read from the sub-item past the
    ''' visible columns. The array is empty when nothing is checked.
    ''' </summary>
    Public ReadOnly Property SelectedIDs As String()
        Get
            Dim TmpRes As New List(Of String)
            Dim ColRecibo As Integer = LstRecibos.Columns.Count
            For Each Index In LstRecibos.VirtualCheckedIndices
                Dim ItmSel = LstRecibos.GetVirtualItem(Index)
                TmpRes.Add(ItmSel.SubItems(ColRecibo).Text)
            Next

            Return TmpRes.ToArray
        End Get
    End Property
End Class
End Namespace
