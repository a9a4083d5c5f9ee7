' Drives the sales-quote form as the user edits it. It keeps the profit and margin boxes in step
' with cost and net sale, and copies the billing address into the shipping address while
' CopiarDireccion is set. It fills the IBAN list and the bank from the customer and delegation,
' and loads a prospective customer into the header. For the article lines grid, a value change
' recalculates price, cost, line amount, margins, stock info and totals through helpers of the
' same class. The shared AvoidCallStack flag makes the change handler ignore the changes that its
' own cell writes and article validation cause.
Imports FENLEREN.Data.Articulos
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Math.Math
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Tools.Tools

Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Form Controls and Variables "

#Region " Event Handlers "

#Region " Controls Events "

    ''' <summary>
    ''' Worked example: net 150 and cost 100 give profit 50, a margin on cost of 50*100/100 = 50 and
    ''' a margin on sale of 50*100/150 = 33.33. When the divisor is zero, the margin is set to 100
    ''' instead of being divided.
    ''' </summary>
    Private Sub UpdateBeneficio(sender As Object, e As EventArgs) Handles TxtCosteTotal.ValueChanged, TxtNetoVenta.ValueChanged

        TxtBenefTotal.Value = TxtNetoVenta.Value - TxtCosteTotal.Value
        TxtMargenCoste.Value = If(TxtCosteTotal.Value = 0, 100, TxtBenefTotal.Value * 100 / TxtCosteTotal.Value)
        TxtMargenPvp.Value = If(TxtNetoVenta.Value = 0, 100, TxtBenefTotal.Value * 100 / TxtNetoVenta.Value)

    End Sub

    ''' <summary>
    ''' Tag stores the last address text, and the shipping address follows the billing address only
    ''' while CopiarDireccion is True. The three handlers below do the same for town, province and
    ''' country.
    ''' </summary>
    Private Sub TxtDomicilio_TextChanged(sender As Object, e As EventArgs) Handles TxtDomicilio.TextChanged

        If CopiarDireccion Then TxtDomicilioEnvio.Text = TxtDomicilio.Text
        TxtDomicilio.Tag = TxtDomicilio.Text

    End Sub

    Private Sub CmbPoblacion_TextChanged(sender As Object, e As EventArgs) Handles CmbPoblacion.TextChanged

        If CopiarDireccion Then CmbPoblacionEnvio.Text = CmbPoblacion.Text
        CmbPoblacion.Tag = CmbPoblacion.Text

    End Sub

    Private Sub CmbProvincia_TextChanged(sender As Object, e As EventArgs) Handles CmbProvincia.TextChanged

        If CopiarDireccion Then CmbProvinciaEnvio.Text = CmbProvincia.Text
        CmbProvincia.Tag = CmbProvincia.Text

    End Sub

    ''' <summary>
    ''' Country is mirrored by IdValue rather than by text, so the shipping combo selects the same
    ''' country code.
    ''' </summary>
    Private Sub CmbPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPais.SelectedIndexChanged

        If CopiarDireccion Then CmbPaisEnvio.IdValue = CmbPais.IdValue
        CmbPais.Tag = CmbPais.IdValue

    End Sub

    ''' <summary>
    ''' The shipping charge depends on both carrier and weight, so a change to either recalculates
    ''' it.
    ''' </summary>
    Private Sub TxtTransportista_TextChanged(sender As Object, e As EventArgs) Handles TxtTransportista.TextChanged

        CalculaPortes()

    End Sub

    Private Sub TxtPeso_ValueChanged(sender As Object, e As EventArgs) Handles TxtPeso.ValueChanged

        CalculaPortes()

    End Sub

    ''' <summary>
    ''' The dialog starts from the current IBAN and only writes back when closed with OK. Any other
    ''' result leaves the combo untouched.
    ''' </summary>
    Private Sub CmdEditaIBAN_Click(sender As Object, e As EventArgs) Handles CmdEditaIBAN.Click

        Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(CmbIBAN.Text)
            If Dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            CmbIBAN.Text = Dlg.IbanResultado
        End Using

    End Sub

    Private Sub CmbIBAN_Enter(sender As Object, e As EventArgs) Handles CmbIBAN.Enter

        ' The list is rebuilt on every entry, so it is cleared first to keep IBANs from piling up
        ' as duplicates.
        CmbIBAN.Items.Clear()
        ' The customer's IBANs come from the BancosClientes table, filtered on an exact match of
        ' the current customer code.
        CmbIBAN.LoadColumn(Data.GlobalCompoments.Preferences.CurrentSchema, "BancosClientes", "IBAN",
                           {New Pribeza.Data.SearchTextField("Cliente", TxtCliente.Text, Pribeza.Data.SearchCondition.Equal, "Cliente")}
                           )
        ' The delegation's own IBAN is offered as well, when a delegation is entered and it has
        ' one.
        If TxtDelegacion.Text <> String.Empty _
        AndAlso TDelegaciones.IBAN <> String.Empty Then CmbIBAN.Items.Add(TDelegaciones.IBAN)

    End Sub

    Private Sub CmbIBAN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIBAN.SelectedIndexChanged

        ' Skipped while the form is loading, so a saved bank is not replaced by a lookup.
        If Not Me.IsLoading Then
            ' The bank comes from the SWIFT code linked to the chosen IBAN.
            CmbBanco.IdValue = TClientes.GetSwift(CmbIBAN.Text)

            ' If the chosen IBAN is the delegation's, the delegation's bank takes priority over
            ' the lookup.
            If TxtDelegacion.Text <> String.Empty _
            AndAlso TDelegaciones.IBAN = CmbIBAN.Text Then CmbBanco.IdValue = TDelegaciones.Banco
        End If

    End Sub

    Private Sub TsDatosClientePotencial_Click(sender As Object, e As EventArgs) Handles TsDatosClientePotencial.Click

        ' The document needs an ID before a prospect can be attached. An empty ID is set to "."
        ' and must pass validation, or the action stops.
        If String.IsNullOrEmpty(IDTextBox.Text) Then
            IDTextBox.Text = "."
            If Not IDTextBox.Validar Then Exit Sub
        End If

        ' With no customer entered, the company's default customer is filled in and validated.
        If String.IsNullOrEmpty(TxtCliente.Text) Then
            TxtCliente.Text = Data.GlobalCompoments.Preferences.CurrentEmpresa.DefaultCustomer
            TxtCliente.Validar()
        End If

        ' The result is delivered through TClientesPotenciales_SearchEnded.
        TClientesPotenciales.Search()

    End Sub

    Private Sub TClientesPotenciales_SearchEnded(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TClientesPotenciales.SearchEnded

        ' The search result is always marked handled. Only a chosen item loads data and switches
        ' to the customer data tab.
        e.Handled = True
        If Not IsNothing(e.Item) Then
            LoadClientePotencial(e.Item.Text)
            MoreDataTabControl.SelectedTab = TbpDatosCliente
        End If

    End Sub

    Protected Friend Sub LoadClientePotencial(ID As String)

        ' A failed read shows the database error. A read that succeeds without a record warns that
        ' the prospect was deleted. In both cases nothing on screen changes.
        If Not TClientesPotenciales.Read(ID) Then
            ShowDbErrorMessage()
            Exit Sub
        End If

        If Not TClientesPotenciales.Found Then
            MessageBox.Show("El cliente potencial seleccionado ya no existe!", "Ficha borrada", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'rellenamos los datos en pantalla
        TPaises.Read(TClientesPotenciales.Pais)
        TxtNif.Text = TClientesPotenciales.NIF
        TxtNombre.Text = TClientesPotenciales.Nombre
        TxtApellido1.Text = TClientesPotenciales.Apellido1
        TxtApellido2.Text = TClientesPotenciales.Apellido2
        TxtNombreFiscal.Text = TClientesPotenciales.NombreFiscal
        TxtNombreComercial.Text = TClientesPotenciales.NombreComercial
        TxtDomicilio.Text = TClientesPotenciales.Domicilio
        TxtCodPostal.Text = TClientesPotenciales.CP
        CmbPoblacion.Text = TClientesPotenciales.Poblacion
        CmbProvincia.Text = TClientesPotenciales.Provincia
        TxtTelefonos.Text = TClientesPotenciales.Telfs
        CmbPais.IdValue = TClientesPotenciales.Pais
        ' An empty country or "ES" gives the general regime. Any other country is intra-community
        ' if TPaises marks it as European, and extra-community otherwise.
        If String.IsNullOrEmpty(TClientesPotenciales.Pais) OrElse TClientesPotenciales.Pais = "ES" Then
            CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.RegimenGeneral
        Else
            If TPaises.Europa Then
                CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.Intracomunitario
            Else
                CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.ExtraComunitario
            End If
        End If

        ' The shipping address is filled explicitly, so it matches the prospect whether or not
        ' CopiarDireccion is set.
        TxtDomicilioEnvio.Text = TClientesPotenciales.Domicilio
        TxtCodPostalEnvio.Text = TClientesPotenciales.CP
        CmbPoblacionEnvio.Text = TClientesPotenciales.Poblacion
        CmbProvinciaEnvio.Text = TClientesPotenciales.Provincia
        CmbPaisEnvio.IdValue = TClientesPotenciales.Pais


    End Sub

    Private Sub Observaciones_TextChanged(sender As Object, e As EventArgs) Handles TxtObservacionesPantalla.TextChanged, TxtObservacionesImpresora.TextChanged

        ' Either box having non-blank text marks the observations tab orange. Whitespace alone
        ' counts as empty.
        If Not String.IsNullOrEmpty(TxtObservacionesImpresora.Text.Trim) _
        OrElse Not String.IsNullOrEmpty(TxtObservacionesPantalla.Text.Trim) Then
            ' The Tag is changed and the tab control repainted only when the state flips, not on
            ' every keystroke.
            If TbpObservaciones.Tag Is Nothing Then
                TbpObservaciones.Tag = Color.Orange
                MoreDataTabControl.Invalidate()
            End If
        Else
            If Not TbpObservaciones.Tag Is Nothing Then
                TbpObservaciones.Tag = Nothing
                MoreDataTabControl.Invalidate()
            End If
        End If

    End Sub

#Region " Articulos Grid "

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown

        ' The new-row placeholder has no line data, so no shortcut applies to it.
        If DgvArticulos.CurrentRow.IsNewRow Then Exit Sub

        ' Alt+Enter on a line with an article opens the line text editor and consumes the key.
        If e.Alt And e.KeyCode = Keys.Enter Then
            If Not DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value = String.Empty Then
                e.Handled = True
                e.SuppressKeyPress = True

                EditaTextoLinea()
                Exit Sub
            End If
        ElseIf e.Alt And e.KeyCode = Keys.F3 Then
            If TxtCliente.Text <> String.Empty _
            AndAlso Not DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value = String.Empty Then
                Using Dlg As DlgHistoricoClienteArticulo = Pribeza.Injection.Injection.Resolve(Of DlgHistoricoClienteArticulo)(New Object() {TxtCliente.Text, DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value})
                    ' If the dialog cannot be resolved, the handler returns and leaves the key
                    ' unhandled.
                    If Dlg Is Nothing Then Exit Sub
                    If Dlg.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End Using

                e.Handled = True
                e.SuppressKeyPress = True
            End If
            Exit Sub
        End If

    End Sub

    Protected Overridable Sub DgvArticulos_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValidated

        ' Clears any message that CellValidationFails left on the cell once its value has passed
        ' validation.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty

    End Sub

    Private Sub DgvArticulos_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating

        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                ' The flag stays set while the article is validated, so the cell changes that
                ' validation causes do not start a line recalculation halfway through.
                AvoidCallStack = True
                ValidateArticulo(e)
                AvoidCallStack = False
            Case ClVariante.ColumnIndex
                ValidateVariante(e)

        End Select

    End Sub

    Private Sub DgvArticulos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails

        ' Maps each failure reason to a Spanish error on the cell. For variant and unit of
        ' measure, one message is used whatever the reason. For article and warehouse, other
        ' reasons leave the error text as it is.
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                    Exit Sub
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsNotFound Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                    Exit Sub
                End If
            Case ClAlmacen.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."
                    Exit Sub
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsNotFound Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
                    Exit Sub
                End If
            Case ClVariante.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
                Exit Sub
            Case ClUndMedida.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select

    End Sub

    Private Sub DgvArticulos_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValueChanged

        ' The handler writes cells that raise CellValueChanged again, so the flag stops it from
        ' re-entering itself.
        If AvoidCallStack Then Exit Sub

        AvoidCallStack = True

        With DgvArticulos.Rows(e.RowIndex).Cells
            ' An empty document date falls back to today for tariff pricing.
            Dim vFechaTarifa As Date = If(TxtFecha.DateValue, Today)

            ' Price and discounts are reloaded when article, variant or unit changes. Units also
            ' count when the company prices by quantity. The article record is read only when the
            ' cached one is a different article.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) _
            OrElse (Data.GlobalCompoments.Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = ClUds.ColumnIndex) Then
                If TArticulos.ID <> .Item(ClArticulo).DataValue Then
                    TArticulos.Read(CStr(.Item(ClArticulo).Value))
                End If

                GetPrecioCli(vFechaTarifa, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text, False, .Item(ClUndMedida).DataValue, .Item(ClVariante).DataValue, .Item(ClUds).Value, .Item(ClPrecio).Value, .Item(ClDto1).Value, .Item(ClDto2).Value, Nothing)

                ' Cost is the average purchase price for the line's article, warehouse and
                ' variant.
                .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacen).Value, .Item(ClVariante).Value)
            End If

            ' A warehouse change affects only cost, so only cost, line costs and totals are
            ' refreshed.
            If e.ColumnIndex = ClAlmacen.ColumnIndex Then
                .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacen).Value, .Item(ClVariante).Value)
                UpdateCostesLinea(e.RowIndex)
                CalculaTotales()
            End If

            ' Any column that feeds the line amount triggers recalculation of the amount, the line
            ' costs and the document totals.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex,
                                     ClUds.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex,
                                     ClPrecio.ColumnIndex, ClDto1.ColumnIndex, ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then

                .Item(ClImporte.ColumnIndex).Value = CalculaImporteLinea(DgvArticulos.Rows(e.RowIndex).Cells)
                UpdateCostesLinea(e.RowIndex)
                CalculaTotales()


                If Data.GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then
                    ' Unit sale price is the net amount divided by units, or 0 when there are no
                    ' units.
                    Dim vPvp = If(.Item(ClUds).Value = 0, 0, .Item(ClNeto).Value / .Item(ClUds).Value)

                    ' Example: a unit price of 20 and a cost of 15 give a net margin of 5*100/20 =
                    ' 25.00 and a cost margin of 5*100/15 = 33.33, rounded to 2 decimals away from
                    ' zero. A zero divisor gives 0.
                    .Item(ClMrgNeto).Value = If(vPvp = 0, 0, Math.Round((vPvp - .Item(ClCoste).Value) * 100 / vPvp, 2, MidpointRounding.AwayFromZero))
                    .Item(ClMrgPmp).Value = If(.Item(ClCoste).Value = 0, 0, Math.Round((vPvp - .Item(ClCoste).Value) * 100 / .Item(ClCoste).Value, 2, MidpointRounding.AwayFromZero))

                End If
            End If

            ' Stock depends on article, warehouse and variant, so only those columns refresh it.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then
                UdpateStockInfo(e.RowIndex)
            End If

            If Data.GlobalCompoments.Preferences.CurrentEmpresa.ColoreaPreciosManuales Then
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) _
                OrElse (Data.GlobalCompoments.Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = ClUds.ColumnIndex) Then
                    ' The price turns red when it differs from the article's base price, which
                    ' marks a manually entered price.
                    Dim vPrecioSugerido As Decimal = TArticulos.GetPreciosBase(.Item(ClArticulo).DataValue)

                    .Item(ClPrecio).Style.ForeColor = If(vPrecioSugerido = .Item(ClPrecio).DataValue, Color.Empty, Color.Red)
                End If
            End If
        End With

        AvoidCallStack = False

    End Sub

    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter

        ' On entering the grid, variants are limited to the current row's article, and that row's
        ' stock and costs are shown.
        TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
        UdpateStockInfo(DgvArticulos.Row)
        UpdateCostesLinea(DgvArticulos.Row)

    End Sub

    Private Sub DgvArticulos_RowEnter(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter

        ' Each row entered updates the variant filter, stock and costs to that row.
        TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
        UdpateStockInfo(e.RowIndex)
        UpdateCostesLinea(e.RowIndex)

    End Sub

    Private Sub DgvArticulos_RowRemoved(sender As Object, e As Pribeza.WinForms.DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved

        ' Totals are recalculated after a line is deleted so they stop counting it.
        CalculaTotales()

    End Sub

#End Region

#End Region

#End Region

#End Region

End Class
End Namespace
