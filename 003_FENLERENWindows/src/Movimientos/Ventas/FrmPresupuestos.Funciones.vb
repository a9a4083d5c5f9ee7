' Validates and completes the article grid of the quote form, recalculates its totals and prices,
' locks the form once it is tied to an order, and edits a line's free text. Article and variant
' cells are validated through the shared TArticulos and TVariantes readers. Their current record
' is whatever was read last, so the code that follows a read relies on it. A typed code or barcode
' is replaced by the record ID, and the dependent cells of the row are filled in. CalculaTotales
' copies the header values into Bases.RequiredValues, calls Bases.ComputeTotals, and copies the
' results back to the form. Recalculation does nothing while IsLoading is set.
Imports FENLEREN.Windows.Components.SEditor.Plugin
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments.Preferences
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Common
Imports FENLEREN.Data.Maestros.Formas
Imports FENLEREN.Data.Math.Math
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Common
Imports FENLEREN.Data.Validations.Validations
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Movimientos.CommonDialogs


Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits BaseWindow

#Region "Properties"


#End Region

#Region "Validations"

#Region "Cambios de Artículo"
    ''' <summary>
    ''' On success the cell ends up holding the article ID. A missing or obsolete article sets
    ''' ErrorText and cancels the edit. An empty entry is accepted without checks. If both the
    ''' barcode read and the code read return False, the typed value is left unchanged.
    ''' </summary>
    Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)
        If e.NewValue = String.Empty Then Exit Sub

        Dim Articulo As String = CType(e.NewValue, String)
        ' For example, with CdArFixed set and CdArChars = 6, "42" becomes "000042". Only the code
        ' lookup uses the padded value; the barcode lookup uses the raw entry.
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed = True Then
            Articulo = Articulo.PadLeft(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
        End If

        Dim Udsenvase As Decimal = 0.0

        Dim UndMedida As String = String.Empty
        Dim Variante As String = Nothing

        UnPackEan128(e.NewValue, String.Empty, Nothing)

        ' The raw typed value is tried as a barcode first, and only then the padded code.
        ' UndMedida, Variante and Udsenvase start empty, Nothing and zero; if they stay that way,
        ' the row takes the article's sale unit and keeps its variant.
        If TArticulos.ReadByBarcode(e.NewValue, UndMedida, Variante, Udsenvase) OrElse (TArticulos.Read(Articulo)) Then

            ' A read that returns True can still find no record, so Found is checked and an empty
            ' match is reported as a required-field error.
            If Not TArticulos.Found Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                e.Cancel = True
                e.Handled = True

            Else
                ' Storing the ID means a barcode and a code both leave the same value, and the
                ' comparison below works against this ID.
                e.NewValue = TArticulos.ID
                e.Handled = True
                If TArticulos.Obsoleto = Obsolescencias.Obsoleto Then
                    ' The error is placed on the article column rather than e.ColumnIndex.
                    DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                    e.Cancel = True
                Else
                    With DgvArticulos.Rows(e.RowIndex)
                        ' The row is refilled only when the article changes, or when the barcode
                        ' carried a variant that differs from the stored one. Re-confirming the
                        ' same code therefore keeps the user's edits to name, units and VAT.
                        If .Cells(ClArticulo).Value <> e.NewValue OrElse (Variante IsNot Nothing AndAlso .Cells(ClVariante).DataValue <> Variante) Then
                            .Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes = True Then
                                ' The article must be set on TVariantes before Read, so that the
                                ' variant is looked up under this article.
                                TVariantes.Articulo = CType(e.NewValue, String)
                                TVariantes.Read(Variante)
                                .Cells(ClVariante).DataValue = Variante
                                .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                            End If
                            ' A line that already has its own warehouse keeps it; only an empty
                            ' one takes the header warehouse.
                            If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then
                                .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                                .Cells(ClNombreAlmacen).DataValue = TxtAlmacenNombre.Text
                            End If

                            .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TArticulos.UndMedidaVenta, UndMedida)
                            ' Udsenvase is zero unless the barcode supplied package units, so a
                            ' plain code entry leaves the units at 0.
                            .Cells(ClUds).Value = Udsenvase
                            .Cells(ClIVA).Value = TArticulos.IVA

                            If Not TArticulos.Aviso = String.Empty Then
                                MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            ' EditaTextoLinea works on CurrentRow, so it relies on the row being
                            ' validated being the current one.
                            If TArticulos.TextoVariable Then
                                EditaTextoLinea()
                            End If
                        End If

                    End With
                End If
            End If
        End If
    End Sub
#End Region


#Region "Cambios de Variante"
    ''' <summary>
    ''' The entry is looked up first as a variant name under the row's article, and then as a
    ''' variant code. On success the cell holds the variant ID and the name column shows the
    ''' variant's name.
    ''' </summary>
    Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)
        If e.NewValue = String.Empty Then Exit Sub

        Dim strArticulo As String = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue, String)

        ' A False result here is treated as a query failure, and the connection's last error
        ' message is shown.
        If Not TVariantes.ReadByName(strArticulo, CStr(e.NewValue)) Then
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = TVariantes.ICONN.LastErrorMsg.Message
            e.Cancel = True

        Else
            If Not TVariantes.Found Then
                Dim Codigo As String = CStr(e.NewValue)
                ' The first four characters are dropped before the code lookup. For example,
                ' "ABCD12" is read as "12", while an entry of four characters or fewer is used
                ' whole.
                If Codigo.Length > 4 Then Codigo = Codigo.Substring(4)
                TVariantes.Read(Codigo)
                e.Handled = True
                If Not TVariantes.Found Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            If TVariantes.Obsoleto = Obsolescencias.Obsoleto Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                e.Cancel = True
            Else
                DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
                e.NewValue = TVariantes.ID
                e.Handled = True
            End If
        End If
    End Sub
#End Region

#End Region

#Region "Methods"

#Region "Cálculo de Presupuestos"


    ''' <summary>
    ''' Does nothing while loading or when the date is empty. The Bases.Total values are read only
    ''' after ComputeTotals has run on the values just set.
    ''' </summary>
    Protected Overridable Sub CalculaTotales()
        If IsLoading = True Then Exit Sub

        If TxtFecha.DateValue.HasValue Then

            With Bases.RequiredValues

                .Fecha = TxtFecha.DateValue.Value
                .Centimo = Decimal.Zero

                .DtoGral = CDec(TxtDtoGral.Value)
                .DtoPp = CDec(TxtDtoPp.Value)
                .Rappel = CDec(TxtRappel.Value)
                .GasFin = CDec(TxtGasFinan.Value)
                .IRPF = CDec(TxtIRPF.Value)

                .IvaPortes = CmbIvaPortes.IdValue
                .Portes = CDec(TxtPortes.Value)
                ' The combo position is cast directly to the enum, so the item order must match
                ' RegimenesDeIva. No selection (-1) maps to 0; TiposDePortes below follows the
                ' same rule.
                .Regimen = CType(CByte(If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex)), RegimenesDeIva)
                .TipoPortes = CType(CByte(If(CmbTipoPortes.SelectedIndex < 0, 0, CmbTipoPortes.SelectedIndex)), TiposDePortes)
                .Centimo = CmdCentimo.Value
            End With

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

            ' The weight comes through the overridable CalculaPeso, so a derived form can replace
            ' how it is obtained.
            TxtPeso.Value = CalculaPeso()

        End If
    End Sub

    Protected Overridable Function CalculaPeso() As Decimal
        Return Bases.TotalPeso
    End Function

    ''' <summary>
    ''' Passes the row's units, price and three discounts to GetImporteLinea. The cells are indexed
    ''' by each column's ColumnIndex.
    ''' </summary>
    Protected Overridable Function CalculaImporteLinea(ByVal Cells As Pribeza.WinForms.DGVCellCollection) As Decimal
        Return FENLEREN.Data.Math.Math.GetImporteLinea(Cells(ClUds.ColumnIndex).Value, _
            Cells(ClPrecio.ColumnIndex).Value, Cells(ClDto1.ColumnIndex).Value, Cells(ClDto2.ColumnIndex).Value, Cells(ClDto3.ColumnIndex).Value)
    End Function

#End Region

#Region "Recalcula los precios"

    ''' <summary>
    ''' Asks for confirmation and then prices every row again for the header's date, customer,
    ''' branch and tariff.
    ''' </summary>
    Protected Overridable Sub RecalculaPrecios(ByVal Message As String)
        If IsLoading = True Then Exit Sub
        If DgvArticulos.Rows.Count = 0 Then Exit Sub

        ' Button2 is the default, so pressing Enter answers No and leaves the prices untouched.
        If MessageBox.Show(Message, "¿Recalcular Precios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub


        For Each Row As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
            ' The article is read only when the row's article differs from the one last read, so
            ' consecutive rows of the same article reuse the loaded record.
            If TArticulos.ID <> Row.Cells(ClArticulo).DataValue Then _
                TArticulos.Read(CType(Row.Cells(ClArticulo).Value, String))
            Dim Fecha As Date?
            Fecha = TxtFecha.DateValue
            If Not Fecha.HasValue Then Exit Sub
            ' Sends the row's unit, variant, units, price and first two discounts, together with
            ' the loaded article and TTarifas, to GetPrecioCli.
            GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text, False, Row.Cells(ClUndMedida).DataValue, Row.Cells(ClVariante).DataValue, Row.Cells(ClUds).Value, Row.Cells(ClPrecio).Value, Row.Cells(ClDto1).Value, Row.Cells(ClDto2).Value, Nothing)
        Next
    End Sub
#End Region

#Region "Enable Form"
    ''' <summary>
    ''' A non-empty Pedido locks the header, customer, shipping, grid, centimo, save and delete
    ''' controls. An empty Pedido unlocks all of them again, so the state follows whichever record
    ''' is loaded.
    ''' </summary>
    Private Sub EnableForm()
        Dim EsPedido As Boolean = Me.TPresupuestos.Pedido <> String.Empty
        TxtFecha.ReadOnly = EsPedido
        TxtFechaValidez.ReadOnly = EsPedido
        TxtRef.ReadOnly = EsPedido
        TxtCliente.ReadOnly = EsPedido
        TxtDelegacion.ReadOnly = EsPedido
        CmdBuscaCliente.Enabled = Not EsPedido

        CmdBuscaDelegacion.Enabled = Not EsPedido
        TxtVendedor.ReadOnly = EsPedido
        CmdBuscaVendedor.Enabled = Not EsPedido
        CmbPeriodo.Enabled = Not EsPedido

        TxtAlmacen.ReadOnly = EsPedido
        CmdBuscaAlmacen.Enabled = Not EsPedido

        TxtFPago.ReadOnly = EsPedido
        CmdBuscaFPago.Enabled = Not EsPedido

        TxtVto1.ReadOnly = EsPedido
        TxtVto2.ReadOnly = EsPedido
        TxtVto3.ReadOnly = EsPedido

        TxtTarifa.ReadOnly = EsPedido
        CmdBuscaTarifa.Enabled = Not EsPedido

        TxtDtoGral.ReadOnly = EsPedido
        TxtDtoPp.ReadOnly = EsPedido
        CmbEstado.Enabled = Not EsPedido
        TxtRappel.ReadOnly = EsPedido
        TxtGasFinan.ReadOnly = EsPedido
        TxtIRPF.ReadOnly = EsPedido

        TxtNombre.ReadOnly = EsPedido
        TxtApellido1.ReadOnly = EsPedido
        TxtApellido2.ReadOnly = EsPedido
        TxtNombreComercial.ReadOnly = EsPedido
        TxtDomicilio.ReadOnly = EsPedido
        TxtCodPostal.ReadOnly = EsPedido
        CmdSearchPobla.Enabled = Not EsPedido
        CmbPoblacion.Enabled = Not EsPedido
        CmbProvincia.Enabled = Not EsPedido
        CmbPais.Enabled = Not EsPedido
        TxtTelefonos.ReadOnly = EsPedido
        TxtNif.ReadOnly = EsPedido
        CmbRegimenIva.Enabled = Not EsPedido
        TxtTransportista.ReadOnly = EsPedido
        CmdSearchTransporte.Enabled = Not EsPedido
        CmbIvaPortes.Enabled = Not EsPedido
        CmbTipoPortes.Enabled = Not EsPedido
        TxtPortes.ReadOnly = EsPedido

        TxtPaquetes.ReadOnly = EsPedido

        TxtDomicilioEnvio.ReadOnly = EsPedido
        CmbPoblacionEnvio.Enabled = Not EsPedido
        TxtCodPostalEnvio.ReadOnly = EsPedido
        CmdSearchPoblacionEnvio.Enabled = Not EsPedido
        CmbProvinciaEnvio.Enabled = Not EsPedido
        CmbPaisEnvio.Enabled = Not EsPedido

        TxtObservacionesImpresora.ReadOnly = EsPedido
        TxtObservacionesPantalla.ReadOnly = EsPedido
        DgvArticulos.ReadOnly = EsPedido
        CmdCentimo.Enabled = Not EsPedido

        CmdSave.Enabled = Not EsPedido
        CmdDelete.Enabled = Not EsPedido
    End Sub

#End Region

#Region "Edita Texto de Línea"

    ''' <summary>
    ''' Opens DlgLineaVenta prefilled with the current row's text and VAT. Only OK writes both
    ''' values back, recalculates the totals and marks the form modified.
    ''' </summary>
    Protected Overridable Sub EditaTextoLinea()
        Dim Dlg As New DlgLineaVenta
        With Dlg
            .TxtTexto.Text = CStr(DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
            .CmbIva.IdValue = CStr(DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value)
            If .ShowDialog(Owner) = System.Windows.Forms.DialogResult.OK Then
                DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = .TxtTexto.Text
                DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = .CmbIva.IdValue
                CalculaTotales()
                Modified = True
            End If
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        Dlg.Dispose()
    End Sub

#End Region

#End Region

End Class
End Namespace
