' Sales-invoice form logic that turns the form's header values into totals, locks editing for
' posted invoices, edits single lines, fills related-document lists and imports lines from other
' sales documents. CalculaTotales copies discounts, freight, VAT regime and date into
' Bases.RequiredValues, calls Bases.ComputeTotals and writes each resulting total back to a
' read-only box. EditaTextoLinea and ImportData both end by calling CalculaTotales, so the totals
' follow any grid change they make. ImportData runs when a delivery-note, order or quote search
' ends, optionally overwrites the header, then appends that document's lines before the grid's
' last row.
Imports Pribeza.MainLibrary
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Windows.Tools
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Reflection

Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Totalizes"

#Region "Protected"
    ''' <summary>
    ''' Does nothing while the form is loading or while the date box is empty. All RequiredValues
    ''' must be assigned before ComputeTotals runs, because the totals written below come only from
    ''' that call.
    ''' </summary>
    Protected Overridable Sub CalculaTotales()
        If Me.IsLoading Then Return
        If Not TxtFecha.DateValue.HasValue Then Return

        Bases.RequiredValues.Fecha = TxtFecha.DateValue.Value
        Bases.RequiredValues.Centimo = 0
        Bases.RequiredValues.DtoGral = TxtDtoGral.Value.Value
        Bases.RequiredValues.DtoPp = TxtDtoPp.Value.Value
        Bases.RequiredValues.Rappel = TxtRappel.Value.Value
        Bases.RequiredValues.GasFin = TxtGasFinan.Value.Value
        Bases.RequiredValues.IRPF = TxtIRPF.Value.Value
        Bases.RequiredValues.IvaPortes = CmbIvaPortes.IdValue
        Bases.RequiredValues.Portes = TxtPortes.Value.Value
        ' SelectedIndex is -1 when nothing is selected, and that becomes 0 before the cast. The
        ' combo item order must therefore match the RegimenesDeIva and TiposDePortes enum values.
        Bases.RequiredValues.Regimen = CType(If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex), RegimenesDeIva)
        Bases.RequiredValues.TipoPortes = CType(If(CmbTipoPortes.SelectedIndex < 0, 0, CmbTipoPortes.SelectedIndex), TiposDePortes)
        ' This overwrites the 0 assigned above, so the value used in the calculation is always the
        ' one from CmdCentimo.
        Bases.RequiredValues.Centimo = CmdCentimo.Value

        Bases.ComputeTotals()

        TxtBruto.Value = Bases.TotalBruto
        TxtImpDtoGen.Value = Bases.TotalDtoGral
        TxtImpDtoPp.Value = Bases.TotalDtoPp
        TxtImpRappel.Value = Bases.TotalRappel
        TxtImpGasFinan.Value = Bases.TotalGasFin
        TxtImpuestosEspeciales.Value = Bases.TotalImpEspecial
        TxtimporteNeto.Value = Bases.TotalNeto
        TxtImpuestos.Value = Bases.TotalImpuestos
        TxtImporteIRPF.Value = Bases.TotalIRPF
        TxtLiquido.Value = Bases.TotalLiquido
        TxtCosteTotal.Value = Bases.TotalCoste
        TxtNetoVenta.Value = Bases.TotalBrutoConDescuentos

    End Sub

#End Region

#End Region

#Region "Article Tariff"

#Region "Protected"

    ''' <summary>
    ''' Comprueba si el precio de todas las líneas de detalle de la factura coinciden con el precio especial de cada cliente y ofrece una
    ''' ventana de recálculo en caso contrario
    ''' </summary>
    ''' <param name="Message">Mensaje a mostrar en dialogo</param>
    Protected Overridable Sub RecalculaPrecios(ByVal Message As String)
        ' Skips loading states and empty grids. The dialog defaults to No, so pressing Enter
        ' leaves the prices unchanged.
        If Me.IsLoading Then Return
        If DgvArticulos.Rows.Count <= 0 Then Return

        If MessageBox.Show(Message, "¿Recalcular Precios?",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question,
                           MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Return

        For Each Row As DGVRow In DgvArticulos.Rows

            ' The date is checked for every row, and a missing date ends the whole loop rather
            ' than skipping one row.
            If Not TxtFecha.DateValue.HasValue Then Exit Sub

            ' The article record is read again only when the cached TArticulos belongs to a
            ' different article. Consecutive rows for the same article reuse the previous read.
            If TArticulos.ID <> Row.Cells(ClArticulo).DataValue Then TArticulos.Read(Row.Cells(ClArticulo).Value)

            ' The client, branch, unit, variant and quantity of the row decide the price lookup.
            ' The row's price and first two discount cells are passed in as the values to be
            ' priced.
            FENLEREN.Data.Math.Math.GetPrecioCli(TxtFecha.DateValue.Value,
                                   TArticulos,
                                   TTarifas,
                                   TxtCliente.Text, TxtDelegacion.Text, False,
                                   CStr(Row.Cells(ClUndMedida).DataValue), CStr(Row.Cells(ClVariante).DataValue), CDec(Row.Cells(ClUds).Value),
                                   Row.Cells(ClPrecio).Value, Row.Cells(ClDto1).Value, Row.Cells(ClDto2).Value, Nothing)
        Next
    End Sub

#End Region

#End Region

#Region "EditCard"

#Region "Protected"

    ''' <summary>
    ''' The invoice becomes read-only when it already has a ledger entry number or is flagged
    ''' EnModelo303. Otherwise it stays editable.
    ''' </summary>
    Protected Overridable Sub EnableForm()
        EnableForm(Not String.IsNullOrEmpty(TFactVenta.NumeroAsiento) OrElse TFactVenta.EnModelo303)
    End Sub

    ''' <summary>
    ''' With RO True, text fields become read-only, search buttons and combos are disabled, and the
    ''' line grid, save and delete are locked. Passing False reverses every one of these settings.
    ''' </summary>
    Protected Overridable Sub EnableForm(ByVal RO As Boolean)
        Me.TxtFecha.ReadOnly = RO
        Me.TxtRef.ReadOnly = RO

        Me.TxtCliente.ReadOnly = RO
        Me.CmdBuscaCliente.Enabled = Not RO
        Me.TxtDelegacion.ReadOnly = RO
        Me.CmdBuscaDelegacion.Enabled = Not RO
        Me.TxtVendedor.ReadOnly = RO
        Me.CmdBuscaVendedor.Enabled = Not RO
        Me.CmdCentimo.Enabled = Not RO

        Me.DgvArticulos.ReadOnly = RO

        Me.TxtFPago.ReadOnly = RO
        Me.CmdBuscaFPago.Enabled = Not RO
        Me.TxtVto1.ReadOnly = RO
        Me.TxtVto2.ReadOnly = RO
        Me.TxtVto3.ReadOnly = RO
        Me.TxtTarifa.ReadOnly = RO
        Me.CmdBuscaTarifa.Enabled = Not RO
        Me.TxtDtoGral.ReadOnly = RO
        Me.TxtDtoPp.ReadOnly = RO
        Me.TxtRappel.ReadOnly = RO
        Me.TxtGasFinan.ReadOnly = RO
        Me.TxtIRPF.ReadOnly = RO

        Me.TxtNombre.ReadOnly = RO
        Me.TxtApellido1.ReadOnly = RO
        Me.TxtApellido2.ReadOnly = RO
        Me.TxtNombreComercial.ReadOnly = RO
        Me.TxtDomicilio.ReadOnly = RO
        Me.TxtCodPostal.ReadOnly = RO
        Me.CmdSearchPobla.Enabled = Not RO
        Me.CmbPoblacion.Enabled = Not RO
        Me.CmbProvincia.Enabled = Not RO
        Me.CmbPais.Enabled = Not RO
        Me.TxtNif.ReadOnly = RO
        Me.CmbTipoNif.Enabled = Not RO
        Me.TxtTelefonos.ReadOnly = RO
        Me.CmbRegimenIva.Enabled = Not RO
        Me.CmbIvaPortes.Enabled = Not RO
        Me.CmbTipoPortes.Enabled = Not RO
        Me.TxtPortes.ReadOnly = RO

        Me.TxtDomicilioEnvio.ReadOnly = RO
        Me.TxtCodPostalEnvio.ReadOnly = RO
        Me.CmdSearchPoblacionEnvio.Enabled = Not RO
        Me.CmbPoblacionEnvio.Enabled = Not RO
        Me.CmbProvinciaEnvio.Enabled = Not RO
        Me.CmbPaisEnvio.Enabled = Not RO

        Me.TxtObservacionesImpresora.ReadOnly = RO
        Me.TxtObservacionesPantalla.ReadOnly = RO

        Me.CmdSave.Enabled = Not RO
        Me.CmdDelete.Enabled = Not RO

    End Sub

#End Region

#Region "Private"

    ''' <summary>
    ''' Call sequence from line event
    ''' </summary>
    Private Sub EditaTextoLinea()
        ' The current grid row supplies the line text and VAT code to the dialog. CurrentRow must
        ' exist when this is called.
        Dim f As New CommonDialogs.DlgLineaVenta
        f.TxtTexto.Text = CStr(DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
        f.CmbIva.IdValue = CStr(DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value)
        ' Only OK writes the values back, recalculates totals and flags the record as modified.
        ' Cancel leaves the row untouched. The dialog is disposed on both paths.
        If f.ShowDialog(Owner) = System.Windows.Forms.DialogResult.OK Then
            DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = f.TxtTexto.Text
            DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = f.CmbIva.IdValue
            CalculaTotales()
            Modified = True
        End If
        f.Dispose()
    End Sub

#End Region

#End Region

#Region "Tabs"
    ''' <summary>
    ''' Work happens only while the TbpMasDatos tab is selected. The delete-payment button is
    ''' disabled on every call, even when no list is reloaded.
    ''' </summary>
    Private Sub LoadDocuments()
        CmdBorrarPago.Enabled = False
        If Me.MainTabControl.SelectedTab Is TbpMasDatos Then
            TEntregas.LoadEntregas("Factura", Me.IDTextBox.Text, LstPagos)

#Region "Carga Recibos"
            ' Receipts are listed by the invoice ID in IDTextBox. A Nothing reader shows the
            ' connection's last error and exits, which also leaves the delivery-note list
            ' unloaded.
            Using reader As SqlDataReader = FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro.ListRecibos(Me.IDTextBox.Text)
                If reader Is Nothing Then
                    Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                    Exit Sub
                End If
                LstRecibosCobro.BeginUpdate()
                LstRecibosCobro.Items.Clear()
                While reader.Read
                    ' Dates are shown as day/month/year. Amounts use two decimals, a leading zero,
                    ' no parentheses for negatives and digit grouping, so 1234.5 shows with a
                    ' group separator and ".50"-style decimals in the current culture.
                    Dim Item As New ListViewItem(Format(reader("FechaVcto"), "dd/MM/yyyy"))
                    Item.SubItems.Add(FormatNumber(reader("Importe"), 2, TriState.True, TriState.False, TriState.True))
                    Item.SubItems.Add(FormatNumber(reader("Pendiente"), 2, TriState.True, TriState.False, TriState.True))
                    Item.SubItems.Add(reader("Observaciones"))
                    ' The receipt ID is kept in Tag so a selected item can be traced back to its
                    ' record.
                    Item.Tag = reader("ID")
                    LstRecibosCobro.Items.Add(Item)
                End While

                ' Columns are first sized to their content and then to their headers. BeginUpdate
                ' and EndUpdate wrap the refill to avoid repainting on each item.
                LstRecibosCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                LstRecibosCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                LstRecibosCobro.EndUpdate()
            End Using
#End Region

#Region "Carga Albaranes"
            ' Delivery notes are listed by the same invoice ID. Error handling matches the
            ' receipts block.
            Using reader As SqlDataReader = FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta.ListAlbaranes(Me.IDTextBox.Text)
                If reader Is Nothing Then
                    Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                    Exit Sub
                End If
                LstAlbaranes.BeginUpdate()
                LstAlbaranes.Items.Clear()
                While reader.Read
                    Dim Item As New ListViewItem(reader("ID").ToString)
                    Item.SubItems.Add(Format(reader("Fecha"), "dd/MM/yyyy"))
                    Item.SubItems.Add(reader("Cliente"))
                    Item.SubItems.Add(reader("ClNombreFiscal"))
                    Item.SubItems.Add(reader("Delegacion"))
                    Item.SubItems.Add(reader("NombreDelegacion"))
                    Item.SubItems.Add(reader("Vendedor"))
                    Item.SubItems.Add(reader("NombreVendedor"))
                    Item.SubItems.Add(FormatNumber(reader("Liquido"), 2, TriState.True, TriState.False, TriState.True))
                    Item.SubItems.Add(FormatNumber(reader("Pendiente"), 2, TriState.True, TriState.False, TriState.True))
                    Item.SubItems.Add(reader("Referencia"))
                    LstAlbaranes.Items.Add(Item)
                End While

                LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                LstAlbaranes.EndUpdate()
            End Using
#End Region

        End If
    End Sub
#End Region

#Region "Import Data"
    ''' <summary>
    ''' Shared handler for the three search tables. The sender decides which source document table
    ''' is read and which line table is queried.
    ''' </summary>
    Protected Overridable Sub ImportData(ByVal sender As Object, ByVal e As SearchEndedEventArgs) Handles TAlbaranes.SearchEnded,
                                                                                                         TPedidos.SearchEnded,
                                                                                                         TPresupuestos.SearchEnded

        ' The event is marked handled before any check, so it counts as handled even when no item
        ' was chosen.
        e.Handled = True
        If e.Item Is Nothing Then Exit Sub

        ' Read returning False means a database error. A successful read with Found False means
        ' the record was not found, for example because it was deleted meanwhile.
        Dim t As Pribeza.Data.DataTable = sender
        If Not t.Read(e.Item.Text) Then
            Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        If Not t.Found Then
            MessageBox.Show("No se ha podido encontrar el documento seleccionado. Quizás lo haya eliminado otro usuario...", "No se ha encontrado el documento",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        ' An invoice with no ID yet gets "." and is validated before anything is imported. If
        ' validation fails, nothing is imported.
        If String.IsNullOrEmpty(Me.IDTextBox.Text) Then
            Me.IDTextBox.Text = "."
            If Not Me.IDTextBox.Validar Then Exit Sub
        End If

        ' Reads a non-public instance field named Cargando declared on DataForm. It is set to True
        ' around the header overwrite and back to False afterward.
        Dim FieldCargando As FieldInfo = GetType(Pribeza.WinForms.DataForm).GetField("Cargando", BindingFlags.NonPublic Or BindingFlags.Instance)

        ' Cancel, which is the default, aborts the import. No skips the header but still imports
        ' the lines. Yes does both.
        Dim Ret As DialogResult = MessageBox.Show("¿Deseea reemplazar el contenido de los datos de cabecera?", "¿Reempazar cabecera?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)

        If Ret = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        If Ret = System.Windows.Forms.DialogResult.Yes Then
            FieldCargando.SetValue(Me, True)

            TxtFecha.DateValue = t("Fecha")
            TxtRef.Text = t("Referencia")
            TxtCliente.Text = t("Cliente")
            TxtDelegacion.Text = t("Delegacion")
            TxtVendedor.Text = t("Vendedor")

            TxtFPago.Text = t("FPago")
            TxtVto1.Value = t("DiaVcto1")
            TxtVto2.Value = t("DiaVcto2")
            TxtVto3.Value = t("DiaVcto3")
            TxtTarifa.Text = t("Tarifa")

            TxtDtoGral.Value = t("DtoGen")
            TxtDtoPp.Value = t("DtoPp")
            TxtRappel.Value = t("Rappel")
            TxtGasFinan.Value = t("GasFinan")
            TxtIRPF.Value = t("IRPF")

            ' The stored integers are used directly as combo indexes, so they must fall within
            ' each combo's item range.
            CmbTipoPortes.SelectedIndex = t("TipoPortes")
            CmbIvaPortes.IdValue = t("IvaPortes")
            TxtPortes.Value = t("Portes")

            TxtNombre.Text = t("ClNombre")
            TxtApellido1.Text = t("ClApellido1")
            TxtApellido2.Text = t("ClApellido2")
            TxtNombreComercial.Text = t("ClNombreComercial")
            TxtDomicilio.Text = t("ClDomicilio")
            TxtCodPostal.Text = t("ClCp")
            CmbPoblacion.Text = t("ClPoblacion")
            CmbProvincia.Text = t("ClProvincia")
            CmbPais.IdValue = t("Pais")
            TxtNif.Text = t("ClNif")
            TxtTelefonos.Text = t("ClTelfs")
            CmbRegimenIva.SelectedIndex = t("RegimenIVA")

            TxtObservacionesImpresora.Text = t("ObsImprimir")
            TxtObservacionesPantalla.Text = t("ObsPantalla")

            CmbIBAN.Text = t("IBAN")
            CmbBanco.Text = t("Banco")

            ' Overridable hook for derived forms to copy extra header fields. It runs while
            ' Cargando is still True.
            ImportDataCabecera(t)
            FieldCargando.SetValue(Me, False)
        End If

        ' New lines are inserted at Count - 1, keeping the grid's final row last. A count above 1
        ' therefore means existing lines that the user may clear first.
        If DgvArticulos.Rows.Count > 1 AndAlso MessageBox.Show("¿Desea borrar el contenido de la factura antes de proceder?", "¿Borrar lineas de factura?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            DgvArticulos.Rows.Clear()
        End If

        ' For example, a search ending on TPedidos reads LineasPedCli filtered on its Pedido
        ' column. A sender matching none of the three leaves both strings empty.
        Dim Tabla As String = String.Empty
        Dim Campo As String = String.Empty
        If sender Is TAlbaranes Then
            Tabla = "LineasAlbaranesVenta"
            Campo = "Albaran"
        End If
        If sender Is TPedidos Then
            Tabla = "LineasPedCli"
            Campo = "Pedido"
        End If
        If sender Is TPresupuestos Then
            Tabla = "LineasPresupuestos"
            Campo = "Presupuesto"
        End If

        ' Schema, table and column names are formatted into the SQL text, while the document key
        ' goes in as a parameter. The LEFT JOIN matches on both variant and article, so lines
        ' without a variant still appear with a null name. SortIndex keeps the source line order.
        Dim SqlSt As String = String.Format("SELECT A.*, B.Nombre AS NombreVariante
	                                FROM {0}.{1} A
	                                LEFT JOIN {2}.Variantes B ON B.ID = A.Variante AND B.Articulo = A.Articulo
	                                WHERE A.{3} = @FieldName ORDER BY A.SortIndex ASC",
                                    Preferences.CurrentSchema, Tabla, Preferences.CurrentSchema, Campo)
        Using reader As SqlDataReader = Preferences.CurrentConection.ExecuteRead(SqlSt, New SqlParameter("@FieldName", e.Item.Text))
            If reader Is Nothing Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            ' AvoidCallStack stays True while rows are inserted and is reset after the reader
            ' closes.
            AvoidCallStack = True
            Do While reader.Read
                Dim Row As DGVRow = DgvArticulos.Rows.Insert(DgvArticulos.Rows.Count - 1)

                Row.Cells(ClArticulo).DataValue = reader("Articulo")
                Row.Cells(ClNombreArticulo).DataValue = reader("Descripcion")
                ' Variant cells are filled only when the source line has a variant. Otherwise they
                ' keep the new row's defaults.
                If Not IsDBNull(reader("Variante")) Then
                    Row.Cells(ClVariante).DataValue = reader("Variante")
                    Row.Cells(ClNombreVariante).DataValue = reader("NombreVariante")
                End If
                Row.Cells(ClUndMedida).DataValue = reader("UndMedida")
                Row.Cells(ClUds).DataValue = reader("Unidades")
                Row.Cells(ClPrecio).DataValue = reader("Precio")
                Row.Cells(ClDto1).DataValue = reader("Dto1")
                Row.Cells(ClDto2).DataValue = reader("Dto2")
                Row.Cells(ClDto3).DataValue = reader("Dto3")
                Row.Cells(ClImporte).DataValue = reader("Importe")
                Row.Cells(ClCoste).DataValue = reader("Coste")
                Row.Cells(ClIVA).DataValue = reader("IVA")


                ' Overridable hook, called once per line with the reader still positioned on that
                ' line, for copying extra columns.
                ImportDataLinea(Row, reader)
            Loop
        End Using
        AvoidCallStack = False
        ' Totals are computed once after all lines are in, instead of once per inserted row.
        CalculaTotales()
    End Sub

    ''' <summary>
    ''' Empty by default. Derived classes receive the source document table after the header fields
    ''' are copied.
    ''' </summary>
    Protected Overridable Sub ImportDataCabecera(ByVal TablaDatos As FENLEREN.Data.Common.DataTable)

    End Sub

    ''' <summary>
    ''' Empty by default. Derived classes override this to fill additional cells of each imported
    ''' row.
    ''' </summary>
    Protected Overridable Sub ImportDataLinea(ByVal Row As DGVRow, ByVal Reader As SqlDataReader)

    End Sub
#End Region

End Class

End Namespace
