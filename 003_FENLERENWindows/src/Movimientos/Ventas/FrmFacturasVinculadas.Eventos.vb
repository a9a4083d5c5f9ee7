' Event handlers for a sales invoice form that keep its derived figures in step with user edits.
' Totals are recalculated when discounts, freight, VAT settings or grid lines change, and profit,
' margin, risk and pending amounts are recomputed from their source fields. While CopiarDireccion
' is set, the billing address is mirrored into the shipping address. Each article line is priced,
' costed and checked against a minimum margin. IsLoading stops recalculation while a document
' loads, AvoidCallStack stops the grid's value-change handler from re-entering on its own writes,
' and CmdSearchPobla.Tag tells the postal search which address block to fill.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Mail
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Comercial
Imports FENLEREN.Windows.Movimientos.Compras

Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVinculadas
    Inherits BaseWindow


    ''' <summary>
    ''' Any change to discounts, freight, financing costs, rappel, IRPF, rounding or VAT regime
    ''' triggers a full recalculation, except while IsLoading is set.
    ''' </summary>
    Private Sub ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtoPp.ValueChanged, TxtDtoGral.ValueChanged, TxtPortes.ValueChanged, TxtGasFinan.ValueChanged, TxtRappel.ValueChanged, TxtIRPF.ValueChanged, CmbTipoPortes.SelectedIndexChanged, CmbIvaPortes.SelectedIndexChanged, CmdCentimo.ValueChanged, CmbRegimenIva.SelectedIndexChanged

        If IsLoading Then Return

        Call CalculaTotales()

    End Sub

    ''' <summary>
    ''' Sets the signed freight total from the freight type, e.g. freight 12 gives -12 when Pagados,
    ''' +12 when APagar and 0 for any other type. The combo's selected index is cast straight to
    ''' TiposDePortes, so the item order must match the enum values.
    ''' </summary>
    Private Sub PonePortes(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged

        ' With no selection (index -1) the freight total is left as it was.
        If CmbTipoPortes.SelectedIndex < 0 Then Exit Sub

        Select Case CType(CmbTipoPortes.SelectedIndex, TiposDePortes)

            Case TiposDePortes.Pagados
                TxtTotalPortes.Value = -TxtPortes.Value

            Case TiposDePortes.APagar
                TxtTotalPortes.Value = TxtPortes.Value

            Case Else
                TxtTotalPortes.Value = 0

        End Select

    End Sub

    ''' <summary>
    ''' Asks to reprice lines only when the user typed in TxtTarifa, the tariff differs from the
    ''' previous one and exists, and the grid has at least one line besides the new-row placeholder.
    ''' </summary>
    Private Sub TTarifas_LoadRow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TTarifas.LoadRow

        If TxtTarifa.Focused = False Then Exit Sub
        If TTarifas.ID = TxtTarifa.LastValue Then Exit Sub
        If TTarifas.Found = False Then Exit Sub
        If DgvArticulos.Rows.Count <= 1 Then Exit Sub

        Call RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del Albarán de Venta?")

    End Sub

    ''' <summary>
    ''' Example: neto 150 and coste 100 give benefit 50, a cost margin of 50% and a sale margin of
    ''' 33.33%. A zero divisor yields 100 instead of a division error.
    ''' </summary>
    Private Sub UpdateBeneficio(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetoVenta.ValueChanged, TxtCosteTotal.ValueChanged

        TxtBenefTotal.Value = TxtNetoVenta.Value - TxtCosteTotal.Value
        TxtMargenCoste.Value = If(TxtCosteTotal.Value = 0, 100, TxtBenefTotal.Value * 100 / TxtCosteTotal.Value)
        TxtMargenPvp.Value = If(TxtNetoVenta.Value = 0, 100, TxtBenefTotal.Value * 100 / TxtNetoVenta.Value)

    End Sub

    Private Sub UpdateRiesgoDisponible(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRiesgoAcumulado.ValueChanged, TxtRiesgoCliente.ValueChanged
        ' The result is negative when the accumulated risk exceeds the customer's limit.
        TxtRiesgoDisponible.Value = TxtRiesgoCliente.Value - TxtRiesgoAcumulado.Value
    End Sub

    ''' <summary>
    ''' Switching to another tab calls LoadDocuments again.
    ''' </summary>
    Private Sub MoreDataTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles MoreDataTabControl.SelectedIndexChanged


        LoadDocuments()

    End Sub

    Private Sub LstPagos_ItemRemoving(sender As Object, e As CancelEventArgs) _
        Handles LstPagos.ItemRemoving

        ' Direct removal is cancelled and sent through the delete button, so both paths run the
        ' same delete logic.
        e.Cancel = True
        CmdBorrarPago.PerformClick()

    End Sub

    Private Sub LstPagos_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles LstPagos.SelectedIndexChanged

        CmdBorrarPago.Enabled = LstPagos.SelectedIndices.Count > 0

    End Sub

    Private Sub TxtAnticipo_ValueChanged(sender As Object, e As EventArgs) _
        Handles TxtPagado.ValueChanged, TxtLiquido.ValueChanged, TxtVinculado.ValueChanged

        ' Example: líquido 1000, pagado 400 and vinculado 900 give pendiente 600 and a linked
        ' difference of 100.
        TxtPendiente.Value = TxtLiquido.Value - TxtPagado.Value
        TxtDifVinculado.Value = TxtLiquido.Value - TxtVinculado.Value

    End Sub

    Private Sub TxtDomicilio_TextChanged(sender As Object, e As EventArgs) _
        Handles TxtDomicilio.TextChanged

        ' The Tag of each billing address field holds a copy of its latest value.
        If CopiarDireccion Then TxtDomicilioEnvio.Text = TxtDomicilio.Text
        TxtDomicilio.Tag = TxtDomicilio.Text

    End Sub

    Private Sub CmbPoblacion_TextChanged(sender As Object, e As EventArgs) _
        Handles CmbPoblacion.TextChanged

        If CopiarDireccion Then CmbPoblacionEnvio.Text = CmbPoblacion.Text
        CmbPoblacion.Tag = CmbPoblacion.Text

    End Sub

    Private Sub CmbProvincia_TextChanged(sender As Object, e As EventArgs) _
        Handles CmbProvincia.TextChanged

        If CopiarDireccion Then CmbProvinciaEnvio.Text = CmbProvincia.Text
        CmbProvincia.Tag = CmbProvincia.Text

    End Sub

    Private Sub CmbPais_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles CmbPais.SelectedIndexChanged

        If CopiarDireccion Then CmbPaisEnvio.IdValue = CmbPais.IdValue
        CmbPais.Tag = CmbPais.IdValue

    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles MainTabControl.SelectedIndexChanged

        LoadDocuments()

    End Sub

    Private Sub CmdEditaIBAN_Click(sender As Object, e As EventArgs) _
        Handles CmdEditaIBAN.Click

        ' The dialog starts from the current IBAN, and only an OK result replaces it.
        Using dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(CmbIBAN.Text)
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            CmbIBAN.Text = dlg.IbanResultado
        End Using

    End Sub

    Private Sub CmbIBAN_Enter(sender As Object, e As EventArgs) Handles CmbIBAN.Enter

        ' The list is rebuilt each time the combo is entered, with only the IBANs stored for the
        ' customer now in TxtCliente.
        CmbIBAN.Items.Clear()
        CmbIBAN.LoadColumn(Preferences.CurrentSchema, "BancosClientes", "IBAN",
                            New SearchTextField("Cliente", TxtCliente.Text, SearchCondition.Igual, "Cliente"))

    End Sub

    Private Sub CmbIBAN_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles CmbIBAN.SelectedIndexChanged

        ' Skipped while loading, so the stored bank is kept and not derived from the IBAN again.
        If IsLoading Then Exit Sub

        CmbBanco.IdValue = TClientes.GetSwift(CmbIBAN.Text)

    End Sub

#Region "Grid de Artículos"

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) _
        Handles DgvArticulos.CellKeyDown

        ' Only Alt+Enter on an existing line that has an article opens the line text editor.
        ' Handled and SuppressKeyPress stop the grid from also applying its normal Enter handling.
        If Not e.Alt OrElse e.KeyCode <> Keys.Enter OrElse
            DgvArticulos.CurrentRow.IsNewRow OrElse
            DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value = String.Empty Then Exit Sub

        e.Handled = True
        e.SuppressKeyPress = True

        Call EditaTextoLinea()

    End Sub

    Private Sub DgvArticulos_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) _
        Handles DgvArticulos.CellValidated

        ' Clears any message left by CellValidationFails once the cell passes validation.
        DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty

    End Sub

    Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) _
        Handles DgvArticulos.CellValidating

        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex

                ' The flag makes DgvArticulos_CellValueChanged ignore any cell changes made during
                ' article validation.
                AvoidCallStack = True
                Call ValidateArticulo(e)
                AvoidCallStack = False

            Case ClVariante.ColumnIndex

                Call ValidateVariante(e)

        End Select

    End Sub

    Private Sub DgvArticulos_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) _
        Handles DgvArticulos.CellValidationFails

        ' Each column gets its own error text. For the article column, any failure reason other
        ' than empty or not found leaves no message.
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex

                Select Case e.FailReason
                    Case ValidationFailsReason.EmptyValue

                        DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código de Artículo es un campo obligatorio."

                    Case ValidationFailsReason.NotFound

                        DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                            "El Código Artículo que ha indicado no existe en la base de datos."

                End Select

            Case ClVariante.ColumnIndex

                DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                    "El código de variante que ha indicado no existe en la base de datos"

            Case ClUndMedida.ColumnIndex

                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                    "La unidad de medida es un campo obligatorio"

        End Select

    End Sub

    Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) _
        Handles DgvArticulos.CellValueChanged

        ' Writes made below to price, discounts, cost and amount raise this event again; the flag
        ' turns those nested calls into no-ops.
        If AvoidCallStack Then Exit Sub

        AvoidCallStack = True

        Dim cells As DGVCellCollection = DgvArticulos.Rows(e.RowIndex).Cells

        With cells

            ' The price is looked up again when the article, variant or unit changes, and also on
            ' a quantity change when the company prices by quantity.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) OrElse
            (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso
            e.ColumnIndex = ClUds.ColumnIndex) Then

                ' The article is read again only when the cached TArticulos holds a different
                ' article.
                If TArticulos.ID <> (.Item(ClArticulo)).DataValue Then
                    TArticulos.Read(.Item(ClArticulo).Value)
                End If

                ' Without a document date no price lookup is made, and the line keeps its current
                ' price and discounts.
                If TxtFecha.DateValue IsNot Nothing Then
                    Math.GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text,
                                  False, .Item(ClUndMedida).DataValue, .Item(ClVariante).DataValue,
                                  .Item(ClUds).Value, .Item(ClPrecio).Value, .Item(ClDto1).Value, .Item(ClDto2).Value)
                End If

                ' Cost is the weighted average price of the article and variant in the current
                ' warehouse.
                .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, Preferences.CurrentAlmacen, .Item(ClVariante).Value)
            End If

            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex,
                                     ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto1.ColumnIndex,
                                     ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then

                ' The line amount is written before line costs and document totals are
                ' recalculated.
                .Item(ClImporte.ColumnIndex).Value = CalculaImporteLinea(cells)

                Call UpdateCostesLinea(e.RowIndex)
                Call CalculaTotales()

                If Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then

                    ' Example: neto 90 over 3 units gives a net unit price of 30. With cost 20,
                    ' MrgNeto is (30-20)*100/30 = 33.33 and MrgPmp is (30-20)*100/20 = 50.00, both
                    ' rounded away from zero. Zero units, zero price or zero cost produce 0.
                    Dim precioNeto As Object = If(.Item(ClUds).Value = 0, 0, .Item(ClNeto).Value / .Item(ClUds).Value)

                    .Item(ClMrgNeto).Value = If(precioNeto = 0, 0, System.Math.Round((precioNeto - .Item(ClCoste).Value) * 100 / precioNeto, 2, MidpointRounding.AwayFromZero))
                    .Item(ClMrgPmp).Value = If(.Item(ClCoste).Value = 0, 0, System.Math.Round((precioNeto - .Item(ClCoste).Value) * 100 / .Item(ClCoste).Value, 2, MidpointRounding.AwayFromZero))

                End If

            End If

            If Preferences.CurrentEmpresa.ColoreaPreciosManuales Then

                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex,
                                         ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) OrElse
                    (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso
                     e.ColumnIndex = ClUds.ColumnIndex) Then

                    ' A price that differs from the article's base price is shown in red;
                    ' Color.Empty restores the default colour.
                    Dim precioUnit As Decimal = TArticulos.GetPreciosBase(.Item(ClArticulo).DataValue)
                    .Item(ClPrecio).Style.ForeColor = If(precioUnit = .Item(ClPrecio).DataValue, Color.Empty, Color.Red)

                End If

            End If

        End With

        AvoidCallStack = False

    End Sub

    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) _
        Handles DgvArticulos.Enter

        ' Limits variant lookup to the current row's article and refreshes the cost panel for that
        ' row.
        TVariantes.Articulo = CType(DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value, String)
        Call UpdateCostesLinea(DgvArticulos.Row)

    End Sub

    Private Sub DgvArticulos_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) _
        Handles DgvArticulos.RowEnter

        TVariantes.Articulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value, String)
        Call UpdateCostesLinea(e.RowIndex)

    End Sub

    Private Sub DgvArticulos_RowRemoved(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvRowRemovedEventArgs) _
        Handles DgvArticulos.RowRemoved

        ' Removing a line changes the document, so totals are recalculated.
        Call CalculaTotales()

    End Sub

    Private Sub DgvArticulos_RowValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVRowValidatingEventArgs) _
        Handles DgvArticulos.RowValidating

        With DgvArticulos.Rows(e.RowIndex)

            ' New rows, lines with zero or negative quantity and articles with no minimum margin
            ' are not checked.
            If .IsNewRow Then Exit Sub
            If .Cells(ClUds).Value <= 0 Then Exit Sub
            Dim margenMinimo As Decimal? = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(CStr(.Cells(ClArticulo).Value))
            If margenMinimo Is Nothing Then Exit Sub

            Dim importe As Decimal = .Cells(ClImporte).Value
            Dim beneficio As Decimal
            Dim margenCoste As Decimal
            Dim margenPvp As Decimal

            ' Line profit and margins are worked out from total cost (unit cost × units) and the
            ' line amount, with the general discount, prompt-payment discount and rappel applied.
            Math.GetCostesLinea(.Cells(ClCoste).Value * .Cells(ClUds).Value, importe, beneficio, margenCoste, margenPvp, TxtDtoGral.Value.Value,
                              TxtDtoPp.Value.Value,
                              TxtRappel.Value.Value)

            If margenPvp < margenMinimo Then

                Call MessageBox.Show(
                    String.Format(
                         "No se respeta el margen mínimo de venta para el artículo {0}: {1}" & vbNewLine &
                         "Por favor, revise los importes del documento e inténtelo de nuevo.",
                        .Cells(ClArticulo).Value,
                        .Cells(ClNombreArticulo).Value),
                    "No se cumple el margen mínimo",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Warning)
                ' Cancelling keeps the user on the row until the amounts meet the margin.
                e.Cancel = True
                Exit Sub

            End If

        End With

    End Sub

    Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) _
        Handles DgvArticulos.UpdateSummaryCell

        If e.ColumnIndex <> ClArticulo.ColumnIndex Then Exit Sub
        ' The count leaves out the new-row placeholder.
        DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = _
            DgvArticulos.Rows.Count - 1 & " Lineas"

    End Sub

#End Region

#Region "Comunes"

    Private Sub CmdSearchPobla_Click(sender As Object, e As EventArgs) Handles CmdSearchPobla.Click
        ' Pending edits must pass validation before the search opens. The "Normal" tag makes
        ' SearchPoblacion fill the billing fields.
        If Not Validate() Then Exit Sub
        CmdSearchPobla.Tag = "Normal"
        TxtCodPostal.Select()
        TPoblaciones.Search()
    End Sub

    Private Sub SearchPoblacion(sender As Object, e As SearchEndedEventArgs) _
        Handles TPoblaciones.SearchEnded

        ' A Nothing item means the search ended with no selection. Sub-items 1 to 3 hold postal
        ' code, town and province.
        e.Handled = True
        If e.Item Is Nothing Then Exit Sub

        If CmdSearchPobla.Tag = "Normal" Then
            TxtCodPostal.Text = e.Item.SubItems.Item(1).Text
            CmbPoblacion.Text = e.Item.SubItems.Item(2).Text
            CmbProvincia.Text = e.Item.SubItems.Item(3).Text
        Else
            TxtCodPostalEnvio.Text = e.Item.SubItems.Item(1).Text
            CmbPoblacionEnvio.Text = e.Item.SubItems.Item(2).Text
            CmbProvinciaEnvio.Text = e.Item.SubItems.Item(3).Text
        End If

    End Sub

    Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged

        ' The town lookup runs only while the user is typing in the field, so codes set by code or
        ' by the search leave town, province and country as they are.
        If IsLoading Then Exit Sub

        If TxtCodPostal.Focused Then TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)

        If CopiarDireccion Then TxtCodPostalEnvio.Text = TxtCodPostal.Text

        TxtCodPostal.Tag = TxtCodPostal.Text

    End Sub

    Private Sub CmbPoblacion_Enter(sender As Object, e As System.EventArgs) Handles CmbPoblacion.Enter

        ' Fills the town list with the towns for the current postal code.
        TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)

    End Sub

    ''' <summary>
    ''' Permite buscar la dirección de envío
    ''' </summary>
    Private Sub CmdSearchPoblacionEnvio_Click(sender As Object, e As EventArgs) _
        Handles CmdSearchPoblacionEnvio.Click

        If Validate() = False Then Exit Sub

        ' The tag is set on CmdSearchPobla, not on this button, because SearchPoblacion reads only
        ' CmdSearchPobla.Tag; "Envío" sends the result to the shipping fields.
        CmdSearchPobla.Tag = "Envío"
        TxtCodPostalEnvio.Select()
        TPoblaciones.Search()

    End Sub

#End Region

End Class
End Namespace
