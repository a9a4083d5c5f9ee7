' Supports the purchase document form's article grid, its totals and its currency handling.
' Article and variant cell validation resolves the typed or scanned text to a record ID and fills
' the rest of the row, reading through the shared TArticulos and TVariantes tables, whose current
' record later steps reuse. CalculaTotales copies the header fields into Bases.RequiredValues,
' runs Bases.ComputeTotals and copies the results back into the total boxes. Currency conversion
' and price editing change line prices and then call CalculaTotales. EnableForm locks the economic
' fields once a conformed amount is recorded.
Imports Pribeza.Data
Imports Pribeza.WinForms

Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos.Compras
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Validations.Validations
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Bases
Imports FENLEREN.Data.GlobalCompoments

Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.CommonDialogs

Namespace Movimientos.Compras
Partial Public Class FrmAlbaranesCompra
  Inherits BaseWindow

  Private Sub TsVerPedido_Click(sender As Object, e As EventArgs) Handles TsVerPedido.Click

    If DgvArticulos.CurrentRow Is Nothing Then Return

    ' Only lines copied from an order carry its ID in this cell; manually typed lines leave it
    ' empty.
    If String.IsNullOrEmpty(DgvArticulos.CurrentRow.Cells(ClPedidoOrigen).Value) Then

      MessageBox.Show( _
        "La linea seleccionada no proviene de ningún pedido", _
        "Linea no válida", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return

    End If

    ' ShowForm can return Nothing, so the order form is only touched when it actually opened.
    Dim F As FrmPedidosAProveedores = ShowForm(GetType(FrmPedidosAProveedores))
    If F Is Nothing = False Then

      ' Setting the ID and then calling Validar makes the opened order form load that order.
      F.IDTextBox.Text = DgvArticulos.CurrentRow.Cells(ClPedidoOrigen).Value
      F.IDTextBox.Validar()

    End If
  End Sub

  Private Sub TsTools_DropDownOpening(sender As Object, e As EventArgs) Handles TsTools.DropDownOpening

    ' The two items are mutually exclusive: conversion is offered only while no currency is set,
    ' cancellation only while one is.
    MnuCancelaEuros.Enabled = Not String.IsNullOrEmpty(CmbDivisa.IdValue)
    MnuConvierteEuros.Enabled = String.IsNullOrEmpty(CmbDivisa.IdValue)

  End Sub

  Private Sub MnuConvierteEuros_Click(sender As Object, e As EventArgs) Handles MnuConvierteEuros.Click

    ' The grid's count includes the placeholder new row, so a count of 1 or less means there are
    ' no real lines.
    If DgvArticulos.Rows.Count <= 1 Then

      MessageBox.Show( _
        "Rellene primero los datos del albarán...", _
        "Albarán en blanco", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return

    End If

    Using Dlg As New DlgDatosDivisa
      If Dlg.ShowDialog = DialogResult.OK Then


        ' The currency list is reloaded before the dialog's choice is assigned, so the combo holds
        ' the value being set.
        CmbDivisa.LoadTable("Main", "Divisas", "Nombre")
        CmbDivisa.IdValue = Dlg.Divisa

        TxtTipoCambio.Value = Dlg.TipoCambio

        For Each Row As DGVRow In DgvArticulos.Rows
          If Not Row.IsNewRow Then

            ' Each price is multiplied by the rate and rounded to the company's purchase decimals,
            ' with halves rounded away from zero. For example, 10.00 at rate 1.2 gives 12.00, and
            ' 0.125 at 2 decimals gives 0.13.
            Row.Cells(ClPrecio).Value = _
              System.Math.Round(Row.Cells(ClPrecio).Value * Dlg.TipoCambio, _
                         Preferences.CurrentEmpresa.DecimalesCompra, _
                         MidpointRounding.AwayFromZero)

          End If
        Next Row

        ' Line prices changed, so the header totals must be rebuilt.
        CalculaTotales()

      End If
    End Using

  End Sub

  Private Sub MnuCancelaEuros_Click(sender As Object, e As EventArgs) Handles MnuCancelaEuros.Click

    ' With no rate stored nothing is undone, even if a currency is still selected.
    If TxtTipoCambio.Value.HasValue Then

      For Each Row As DGVRow In DgvArticulos.Rows
        If Not Row.IsNewRow Then

          ' This undoes the conversion by dividing by the stored rate. Both directions round, so a
          ' round trip may not return the original: 1.00 at rate 0.333 becomes 0.33, which comes
          ' back as 0.99.
          Row.Cells(ClPrecio).Value = _
            System.Math.Round(Row.Cells(ClPrecio).Value / TxtTipoCambio.Value, _
                       Preferences.CurrentEmpresa.DecimalesCompra, _
                       MidpointRounding.AwayFromZero)

        End If
      Next

      ' Clearing the currency and the rate returns the menu to its convert-only state.
      CmbDivisa.SelectedIndex = -1
      TxtTipoCambio.Value = Nothing

      CalculaTotales()


    End If
  End Sub

#Region " Form Loading "

  Protected Overridable Sub LoadDocuments()

    ' Invoices are filled only when their tab is showing.
    If MoreDataTabControl.SelectedTab Is TbpFacturas Then
      Conformacion.FillFacturas(LstFacturas, TAlbCompra.ID, String.Empty)
    End If

  End Sub

#End Region

#Region " Form Manipulation "

  Protected Overridable Sub EnableForm()

    ' Any non-zero conformed amount, including a negative one, makes the lines and the pricing
    ' fields read-only.
    Dim IsReadOnly As Boolean = TxtImporteConformado.Value <> 0

    DgvArticulos.ReadOnly = IsReadOnly

    TxtFecha.ReadOnly = IsReadOnly
    TxtProveedor.ReadOnly = IsReadOnly
    ChkNoConformar.Enabled = Not IsReadOnly

    TxtTarifa.ReadOnly = IsReadOnly
    TxtGasFinan.ReadOnly = IsReadOnly
    TxtDtoGral.ReadOnly = IsReadOnly
    TxtDtoPp.ReadOnly = IsReadOnly
    TxtIRPF.ReadOnly = IsReadOnly
    TxtRappel.ReadOnly = IsReadOnly

    CmbTipoPortes.Enabled = Not IsReadOnly
    CmbIvaPortes.Enabled = Not IsReadOnly
    TxtPortes.ReadOnly = IsReadOnly
    CmbRegimenIva.Enabled = Not IsReadOnly

  End Sub

  Protected Overridable Sub CalculaPortes()

    ' Without a carrier code the current shipping amount is kept as it is.
    If TxtTransportista.Text <> String.Empty Then
      TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(TxtTransportista.Text, TxtPeso.Value, TxtPortes.Value)
    End If

  End Sub

#End Region

#Region " Form Calculations "

  ''' <summary>
  ''' Cells are read by column index and passed to Math.GetImporteLinea in this order: units, price,
  ''' then the three discounts.
  ''' </summary>
  Protected Overridable Function CalculaImporteLinea(ByVal Cells As DGVCellCollection) As Decimal
    Return Math.GetImporteLinea( _
        (Cells(ClUds.ColumnIndex)).Value, _
        (Cells(ClPrecio.ColumnIndex)).Value, _
        (Cells(ClDto1.ColumnIndex)).Value, _
        (Cells(ClDto2.ColumnIndex)).Value, _
        (Cells(ClDto3.ColumnIndex)).Value)
  End Function

#Region " Gestión del Stock "

  Protected Overridable Sub UdpateStockInfo(ByVal RowIndex As Integer)

    Dim CdArticulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value

    Dim Stock As Decimal = TArticulos.GetStock(CdArticulo, _
                                               CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))

    ' FormatNumber keeps a leading zero, shows negatives without parentheses and groups digits.
    ' With 2 decimals, 1234.5 becomes "1,234.50 Unidades en Stock", with separators following the
    ' current culture.
    ClNombreArticulo.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) + " Unidades en Stock"

    ' Variant-level stock is shown only while the variant column is visible.
    If ClVariante.Visible Then

      Stock = TArticulos.GetStock(CdArticulo, _
                                  CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                  CStr(DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value))

      ClNombreVariante.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) + " Uds en Stock"

    End If

  End Sub

#End Region

#Region " Validación de los Datos del Movimiento "

  Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)

    If e.NewValue <> String.Empty Then

      Dim CdArticulo As String = e.NewValue

      ' With fixed-length codes, the code is left-padded with zeros: with 6 characters, "123"
      ' becomes "000123".
      If Preferences.CurrentEmpresa.CdArFixed Then
        CdArticulo = CdArticulo.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
      End If

      Dim Uds As Decimal = Nothing
      Dim UndMedida As String = String.Empty
      Dim CdVariante As String = Nothing

      Dim Lote As String = String.Empty
      Dim Caducidad As Date? = Nothing

      ' Lot and expiry are taken from the raw entered text before any padding.
      UnPackEan128(e.NewValue, Lote, Caducidad)

      ' The raw text is tried as a barcode first, which can also supply the unit, variant and
      ' quantity. OrElse skips the code lookup when the barcode read succeeds. Found is checked
      ' next, because a successful read does not by itself mean a record matched.
      If TArticulos.ReadByBarcode(e.NewValue, _
                                  UndMedida, CdVariante, Uds) OrElse _
                                    TArticulos.Read(CdArticulo) Then

        If TArticulos.Found = False Then
          DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
          e.Cancel = True : e.Handled = True : Return
        End If

        ' The cell stores the record ID, not the typed or scanned text.
        e.NewValue = TArticulos.ID
        e.Handled = True

        If TArticulos.Obsoleto = Articulos.Obsolescencias.Obsoleto Then
          DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
          e.Cancel = True : Return
        End If

        With DgvArticulos.Rows(e.RowIndex)

          ' Changing the article overwrites lot and expiry, clearing them when the new text
          ' carries no lot.
          If .Cells(ClArticulo).Value <> e.NewValue OrElse Lote <> String.Empty Then

            'Asignamos el nº de lote, que tan poco se corresponde con el código del artículo
            '(queda en la siguiente sección).
            .Cells(ClLote).Value = Lote
            .Cells(ClCaducidad).Value = Caducidad

          End If

          'No cambiar de "."Cells(ClArticulo).Value" ya que se puede pasar también
          '     a esta sección si tan solo cambia la variante.
          If .Cells(ClArticulo).Value <> e.NewValue OrElse _
             (Not CdVariante Is Nothing AndAlso .Cells(ClVariante).DataValue <> CdVariante) Then

            .Cells(ClNombreArticulo).Value = TArticulos.ComputedName

            If Preferences.CurrentEmpresa.GestionaVariantes Then
              ' The variant lookup is scoped to this article. CdVariante stays Nothing when a
              ' plain code was typed.
              TVariantes.Articulo = e.NewValue
              TVariantes.Read(CdVariante)
              .Cells(ClVariante).DataValue = CdVariante
              .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
            End If

            ' The header warehouse is applied only when the row has none, so a warehouse already
            ' chosen on the line is kept.
            If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then
              .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
              .Cells(ClNombreAlmacen).DataValue = TxtAlmacenNombre.Text
            End If

            If ClUbicacion.Visible Then
              .Cells(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(e.NewValue, CStr(.Cells(ClAlmacen).DataValue))
            End If

            ' A unit from the barcode overrides the article's purchase unit. Uds is 0 unless the
            ' barcode supplied a quantity.
            .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TArticulos.UndMedidaCompra, UndMedida)
            .Cells(ClUds).Value = Uds
            .Cells(ClIVA).Value = TArticulos.IVA

            If TArticulos.Aviso <> String.Empty Then

              MessageBox.Show(TArticulos.Aviso, "Aviso de artículo",
                              MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            ' Articles flagged for variable text open the line-text dialog at once.
            If TArticulos.TextoVariable Then EditaTextoLinea()

          End If

        End With

      End If

    End If

  End Sub

  Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)

    If e.NewValue <> String.Empty Then

      ' The entered text is first matched as a variant name of the row's article.
      Dim CdArticulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue
      Dim CdVariante As String

      ' A False return means the query failed, so the connection error is shown. A successful read
      ' with no match falls through to the code lookup below.
      If TVariantes.ReadByName(CdArticulo, e.NewValue) = False Then

        With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
          .ErrorText = TVariantes.ICONN.LastErrorMsg.Message
          e.Cancel = True : Return
        End With

      ElseIf TVariantes.Found = False Then

        '-> Eliminamos el prefijo de la variante en caso de que exista
        CdVariante = e.NewValue
        ' Text longer than 4 characters loses its first 4, so "ABCD123" is looked up as "123".
        ' Shorter text is used unchanged.
        If CdVariante.Length > 4 Then CdVariante = CdVariante.Substring(4)

        'Para el caso en el que se manejen variantes más complejas, superiores a 9999 registros
        '<!> que no haya variante con solapamiento de códigos.
        TVariantes.Read(CdVariante)
        e.Handled = True

        If TVariantes.Found = False Then

          With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
            .ErrorText = "No se ha encontrado el código de variante especificado."
            e.Cancel = True : Return
          End With

        End If

      End If

      ' The obsolete check applies whether the match came by name or by code.
      If TVariantes.Obsoleto = Articulos.Obsolescencias.Obsoleto Then
        With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
          .ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
          e.Cancel = True : Return
        End With
      End If

      DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
      ' As with articles, the cell keeps the variant ID rather than the typed text.
      e.NewValue = TVariantes.ID
      e.Handled = True

    End If

  End Sub

#End Region

  Protected Overridable Sub CalculaTotales()

    ' Totals are not computed while a record is being loaded.
    If IsLoading Then Return

    ' Without a date nothing is recomputed, and the previous totals stay on screen.
    If TxtFecha.DateValue.HasValue Then

      Bases.RequiredValues.Fecha = TxtFecha.DateValue
      Bases.RequiredValues.Centimo = 0
      Bases.RequiredValues.DtoGral = TxtDtoGral.Value
      Bases.RequiredValues.DtoPp = TxtDtoPp.Value
      Bases.RequiredValues.Rappel = TxtRappel.Value
      Bases.RequiredValues.GasFin = TxtGasFinan.Value
      Bases.RequiredValues.IRPF = TxtIRPF.Value
      Bases.RequiredValues.IvaPortes = CmbIvaPortes.IdValue
      Bases.RequiredValues.Portes = TxtPortes.Value
      Bases.RequiredValues.OtrosPortes = TxtOtrosPortes.Value
      ' Combo positions are passed as codes, with no selection treated as 0, so the item order in
      ' these combos matters.
      Bases.RequiredValues.Regimen = If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex)
      Bases.RequiredValues.TipoPortes = If(CmbTipoPortes.SelectedIndex < 0, 0, CmbTipoPortes.SelectedIndex)

      ' All RequiredValues above must be set before this call, because the results read back below
      ' come from it.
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

      ' Weight is read after ComputeTotals, and changing it here does not recalculate shipping.
      TxtPeso.Value = CalculaPeso()

    End If

  End Sub

  Protected Overridable Function CalculaPeso() As Decimal
    Return Bases.TotalPeso
  End Function

  Private Sub RecalculaPrecios(ByVal Message As String)

    ' Nothing is asked while loading or when the grid holds only the placeholder row.
    If IsLoading = False AndAlso DgvArticulos.Rows.Count > 1 Then

      ' No is the default button, so pressing Enter leaves prices untouched.
      Dim Result As DialogResult = MessageBox.Show(Message, "¿Recalcular Precios?", _
                                                   MessageBoxButtons.YesNo, _
                                                   MessageBoxIcon.Question, _
                                                   MessageBoxDefaultButton.Button2)

      If Result = DialogResult.No Then Return

      For Each Row As DGVRow In DgvArticulos.Rows

        If Row.IsNewRow Then Continue For

        ' The article is re-read only when the shared record differs, which saves reads on
        ' consecutive lines of the same article.
        If TArticulos.ID <> Row.Cells(ClArticulo).DataValue Then TArticulos.Read(Row.Cells(ClArticulo).Value)

        ' With no tariff entered, the table is cleared so an earlier tariff does not affect the
        ' price lookup.
        If String.IsNullOrEmpty(TxtTarifa.Text) Then TTarifas.Clear()

        Math.GetPrecioPrv(TxtFecha.DateValue, TxtProveedor.Text, TTarifas, _
                          Row.Cells(ClIVA).DataValue, Row.Cells(ClArticulo).Value, _
                          Row.Cells(ClVariante).DataValue, Row.Cells(ClUndMedida).DataValue, _
                          Row.Cells(ClUds).Value, Row.Cells(ClPrecio).Value, _
                          Row.Cells(ClDto1).Value, Row.Cells(ClDto2).Value, Row.Cells(ClDto3).Value)

      Next Row

    End If
  End Sub

#End Region

#Region " Editar Texto "

  Protected Overridable Sub EditaTextoLinea()

    Dim Dlg As New DlgLineaVenta

    Dlg.TxtTexto.Text = DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value
    Dlg.CmbIva.IdValue = DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value

    ' The dialog is owned by this form's owner and is disposed explicitly afterwards.
    If Dlg.ShowDialog(Me.Owner) = DialogResult.OK Then

      DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = Dlg.TxtTexto.Text
      DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = Dlg.CmbIva.IdValue
      ' The text or IVA may have changed, so totals are rebuilt and the form is marked as
      ' modified.
      CalculaTotales()

      Modified = True

    End If
    Dlg.Dispose()

  End Sub

#End Region

End Class
End Namespace
