' Validates the article and variant cells typed into the DgvArticulos line grid, then derives
' prices, line amounts and document totals from the grid and header fields. ValidateArticulo and
' ValidateVariante resolve the user's entry into an ID, replace e.NewValue with it, and fill the
' row's dependent cells. CalculaTotales copies header values into Bases.RequiredValues, calls
' ComputeTotals and copies the results back into the total boxes. TArticulos and TVariantes are
' shared lookup objects that stay positioned on the last record read, and RecalculaPrecios relies
' on that to skip rereading the same article.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Cache

Namespace Movimientos.Ventas

Partial Public Class FrmAlbaranesVenta
    Inherits BaseWindow

#Region " Validaciones de Datos "

	''' <summary>
	''' On success the typed text is replaced by the article ID and Handled is set so the grid keeps
	''' that ID; on failure ErrorText and Cancel reject the edit. An empty entry is accepted without
	''' any lookup.
	''' </summary>
	Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)
		If e.NewValue <> String.Empty Then
			Dim CodArticulo As String = CStr(e.NewValue)
			' With fixed-length codes the typed code is left-padded with zeros, e.g. "45" with
			' CdArChars 6 becomes "000045"; only this padded copy goes to TArticulos.Read, while
			' the barcode steps use the raw entry.
			If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then
                CodArticulo = CodArticulo.PadLeft(CInt(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars), "0"c)
			End If
			Dim Unds As Decimal = 0
			Dim Und As String = String.Empty
			Dim vrt As String = Nothing
			Dim Lote As String = String.Empty
            Dim Caducidad As Date? = Nothing
            ' Lot and expiry come from the raw entry, and whatever ends up in Lote later decides
            ' whether the row's lot and expiry cells are overwritten.
            FENLEREN.Data.Validations.Validations.UnPackEan128(e.NewValue, Lote, Caducidad)
            ' The raw entry is tried as a barcode first. The padded code is read only when the
            ' barcode lookup returns False or finds no row.
            If (TArticulos.ReadByBarcode(e.NewValue, Und, vrt, Unds) AndAlso TArticulos.Found) OrElse TArticulos.Read(CodArticulo) Then
                ' This branch covers a lookup that returned True without finding a row, which is
                ' reported as a required-field error.
                If Not TArticulos.Found Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                    e.Cancel = True
                    e.Handled = True
                Else
                    ' From here e.NewValue holds the article ID, so the comparisons with the
                    ' ClArticulo cell below compare IDs, and CStr(e.NewValue) is the article key
                    ' for variants and location.
                    e.NewValue = TArticulos.ID
                    e.Handled = True
                    If TArticulos.Obsoleto = FENLEREN.Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                        ' The error goes on the ClArticulo cell and Cancel rejects the edit,
                        ' although NewValue and Handled were already set above.
                        DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                        e.Cancel = True
                    Else
                        With DgvArticulos.Rows(e.RowIndex)
                            ' Lot and expiry are refreshed when the article changes or the entry
                            ' carried a lot, so re-entering the same article by plain code keeps
                            ' the existing lot.
                            If .Cells(ClArticulo).Value <> e.NewValue OrElse Lote <> String.Empty Then
                                .Cells(ClLote).Value = Lote
                                .Cells(ClCaducidad).Value = Caducidad
                            End If

                            ' Dependent cells are refilled only for a new article or a different
                            ' barcode variant, so revalidating the same article keeps the units,
                            ' quantity and VAT the user already has.
                            If .Cells(ClArticulo).Value <> e.NewValue OrElse (vrt IsNot Nothing AndAlso .Cells(ClVariante).DataValue <> vrt) Then
                                .Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                                If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                                    TVariantes.Articulo = CStr(e.NewValue)
                                    TVariantes.Read(vrt)
                                    .Cells(ClVariante).DataValue = vrt
                                    .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                                End If

                                ' A warehouse already set on the line is kept; this must run
                                ' before the location lookup, which reads the row's warehouse.
                                If String.IsNullOrEmpty(CStr(.Cells(ClAlmacen).DataValue)) Then
                                    .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                                    .Cells(ClNombreAlmacen).DataValue = TxtAlmacenNombre.Text
                                End If
                                If ClUbicacion.Visible Then
                                    .Cells(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(CStr(e.NewValue), CStr(.Cells(ClAlmacen).DataValue))
                                End If

                                ' A unit from the barcode wins over the article's sales unit, and
                                ' the quantity cell is overwritten with Unds, which starts at 0.
                                .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(Und), TArticulos.UndMedidaVenta, Und)
                                .Cells(ClUds).Value = Unds
                                .Cells(ClIVA).Value = TArticulos.IVA
                                If TArticulos.Aviso <> String.Empty Then
                                    MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                                If TArticulos.TextoVariable Then
                                    ' The line-text editor opens only after every cell has been
                                    ' filled.
                                    EditaTextoLinea()
                                End If
                            End If
                        End With
                    End If
                End If
            End If
        End If
	End Sub

	''' <summary>
	''' The variant is looked up by name within the row's article, whose cell holds the ID stored by
	''' ValidateArticulo. A failing lookup shows the connection's last error. A name with no match
	''' is retried as a code.
	''' </summary>
	Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)
		If e.NewValue <> String.Empty Then
			Dim Art As String = CStr(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue)
			If Not TVariantes.ReadByName(Art, CStr(e.NewValue)) Then
				DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = TVariantes.ICONN.LastErrorMsg.Message
				e.Cancel = True
				Exit Sub
			ElseIf Not TVariantes.Found Then
                Dim vrt As String = CStr(e.NewValue)
                ' An entry longer than four characters loses its first four before the code
                ' lookup, e.g. "ABCD12" is read as "12"; shorter entries are used whole.
                If vrt.Length > 4 Then vrt = vrt.Substring(4)
                TVariantes.Read(vrt)
                e.Handled = True
                If Not TVariantes.Found Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                    e.Cancel = True
                    Exit Sub
                End If
			End If

            ' TVariantes is positioned here by either the name lookup or the code lookup, and both
            ' paths share the obsolescence check.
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

    ''' <summary>
    ''' Nothing is recomputed while loading or while the date is empty. Every required value must be
    ''' set before ComputeTotals, and the price and amount columns passed depend on the VAT-included
    ''' check box.
    ''' </summary>
    Protected Overridable Sub CalculaTotales()
        If IsLoading Then Exit Sub

        If TxtFecha.DateValue.HasValue Then
            Bases.RequiredValues.AcumulaPuntos = Not TClientes.NoSumaPuntos
            Bases.RequiredValues.IvaIncluido = ChkIvaIncluido.Checked
            Bases.RequiredValues.ClPrecio = If(ChkIvaIncluido.Checked, ClPrecioConIVA, ClPrecio)
            Bases.RequiredValues.ClImporte = If(ChkIvaIncluido.Checked, ClImporteConIVA, ClImporte)
            Bases.RequiredValues.Fecha = TxtFecha.DateValue
            Bases.RequiredValues.DtoGral = TxtDtoGral.Value
            Bases.RequiredValues.DtoPp = TxtDtoPp.Value
            Bases.RequiredValues.Rappel = TxtRappel.Value
            Bases.RequiredValues.GasFin = TxtGasFinan.Value
            Bases.RequiredValues.IRPF = TxtIRPF.Value
            Bases.RequiredValues.IvaPortes = CmbIvaPortes.IdValue
            Bases.RequiredValues.Portes = TxtPortes.Value
            ' A combo with no selection (index -1) maps to the enum value 0.
            Bases.RequiredValues.Regimen = CType(If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex), FENLEREN.Data.Maestros.Clientes.RegimenesDeIva)
            Bases.RequiredValues.TipoPortes = CType(If(CmbTipoPortes.SelectedIndex < 0, 0, CmbTipoPortes.SelectedIndex), FENLEREN.Data.Movimientos.Almacen.TiposDePortes)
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
            ' Weight goes through the overridable CalculaPeso, whose base version returns
            ' Bases.TotalPeso.
            TxtPeso.Value = CalculaPeso()
            TxtPuntos.Value = Bases.TotalPuntos
            ' The stored liquid of this note is subtracted when it belongs to the current client,
            ' so a saved note is not counted twice; e.g. used risk 1000 including a saved 200, new
            ' liquid 250 gives 1000 + 250 - 200 = 1050.
            TxtRiesgoAcumulado.Value = TClientes.RiesgoUtilizado + Bases.TotalLiquido - IIf(TAlbaranesVenta.Cliente = TClientes.ID, TAlbaranesVenta.Liquido, 0D)
        End If
    End Sub

    Protected Overridable Function CalculaPeso() As Decimal
        Return Bases.TotalPeso
    End Function

    ''' <summary>
    ''' The question defaults to No, and nothing happens while loading, with an empty grid or when
    ''' the user declines.
    ''' </summary>
    Protected Overridable Sub RecalculaPrecios(ByVal Message As String)
        If IsLoading OrElse DgvArticulos.Rows.Count <= 0 OrElse MessageBox.Show(Message, "¿Recalcular Precios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        For Each dr As DGVRow In DgvArticulos.Rows
            ' The article is reread only when the row's article differs from the one TArticulos
            ' holds, so consecutive lines of the same article need one read.
            If TArticulos.ID <> dr.Cells(ClArticulo).DataValue Then
                TArticulos.Read(CStr(dr.Cells(ClArticulo).Value))
            End If

            ' Without a date, rows are left unchanged.
            If TxtFecha.DateValue.HasValue Then
                If ChkIvaIncluido.Checked Then
                    FENLEREN.Data.Math.Math.GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text, True, CStr(dr.Cells(ClUndMedida).DataValue), CStr(dr.Cells(ClVariante).DataValue), CDec(dr.Cells(ClUds).Value), dr.Cells(ClPrecioConIVA).Value, dr.Cells(ClDto1).Value, dr.Cells(ClDto2).Value, Nothing)
                    ' The net price is derived from the VAT-included price, e.g. 121 with VAT 21
                    ' gives 121 * 100 / 121 = 100, rounded to DecimalesVenta with midpoints away
                    ' from zero.
                    dr.Cells(ClPrecio).Value = Math.Round((dr.Cells(ClPrecioConIVA).Value * 100) / (100 + FENLEREN.Data.Cache.Cache.IVA.GetIva(CStr(dr.Cells(ClIVA).Value), TxtFecha.DateValue.Value)), FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta, MidpointRounding.AwayFromZero)
                Else
                    FENLEREN.Data.Math.Math.GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text, False, CStr(dr.Cells(ClUndMedida).DataValue), CStr(dr.Cells(ClVariante).DataValue), CDec(dr.Cells(ClUds).Value), dr.Cells(ClPrecio).Value, dr.Cells(ClDto1).Value, dr.Cells(ClDto2).Value, Nothing)
                    ' The reverse derivation, e.g. 100 with VAT 21 gives 100 * 121 / 100 = 121,
                    ' with the same rounding.
                    dr.Cells(ClPrecioConIVA).Value = Math.Round((dr.Cells(ClPrecio).Value * (100 + FENLEREN.Data.Cache.Cache.IVA.GetIva(CStr(dr.Cells(ClIVA).Value), TxtFecha.DateValue.Value))) / 100, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta, MidpointRounding.AwayFromZero)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Units, net price and the three discounts go to GetImporteLinea; the VAT-included version
    ''' below differs only in the price column used.
    ''' </summary>
    Protected Overridable Function CalculaImporteLinea(ByVal Cells As DGVCellCollection) As Decimal
        Return FENLEREN.Data.Math.Math.GetImporteLinea(Cells.Item(ClUds.ColumnIndex).Value, Cells.Item(ClPrecio.ColumnIndex).Value, Cells.Item(ClDto1.ColumnIndex).Value, Cells.Item(ClDto2.ColumnIndex).Value, Cells.Item(ClDto3.ColumnIndex).Value)
    End Function

    Protected Overridable Function CalculaImporteLineaConIVA(ByVal Cells As DGVCellCollection) As Decimal
        Return FENLEREN.Data.Math.Math.GetImporteLinea(Cells.Item(ClUds.ColumnIndex).Value, Cells.Item(ClPrecioConIVA.ColumnIndex).Value, Cells.Item(ClDto1.ColumnIndex).Value, Cells.Item(ClDto2.ColumnIndex).Value, Cells.Item(ClDto3.ColumnIndex).Value)
    End Function

#End Region

    ''' <summary>
    ''' The form is enabled with a flag that is True when the note has a non-empty Factura value.
    ''' </summary>
    Protected Overridable Sub EnableForm()
        EnableForm(TAlbaranesVenta.Factura <> String.Empty)
    End Sub


End Class
End Namespace
