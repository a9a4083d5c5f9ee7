' Handles the ticket form's article grid and the error display on its header fields. Cell
' validation checks articles, variants, lots, expiry dates and serial-number quantities. When a
' cell changes, the form recalculates the line's price, cost, amount and margins, then refreshes
' the stock summary and totals. The DisableAutoRecal flag is shared between CellValidating and
' CellValueChanged. It stops the cell writes made while recalculating from triggering the
' recalculation again. Within one change event, price is set first, then cost, then amount and
' margins, because each step reads the cells written by the step before.
Imports FENLEREN.Data
Imports FENLEREN.Data.Math
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Imports FENLEREN.Data.Extensions
Imports Pribeza

Namespace Movimientos.TPV
Partial Public Class FrmTickets : Inherits BaseWindow

#Region "Línea de venta"

  ''' <summary>
  ''' Opens the line dialog filled with the current row's description and IVA code. On OK it writes
  ''' both back and recalculates totals, because a changed IVA code alters the tax breakdown. The
  ''' dialog is disposed whether or not it was accepted.
  ''' </summary>
  Private Sub EditaTextoLinea()
    Dim DlgD As New CommonDialogs.DlgLineaVenta
    DlgD.TxtTexto.Text = CType(DgvArticulos.CurrentRow.Cells(ClDescripcion.ColumnIndex).Value, String)
    DlgD.CmbIva.IdValue = CType(DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value, String)

    If DlgD.ShowDialog(Owner) = DialogResult.OK Then
      DgvArticulos.CurrentRow.Cells(ClDescripcion.ColumnIndex).Value = DlgD.TxtTexto.Text
      DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = DlgD.CmbIva.IdValue

      CalculaTotales()

      Modified = True
    End If
    DlgD.Dispose()
  End Sub

  ''' <summary>
  ''' Works only on existing rows that already have an article code. Alt+Enter opens the line text
  ''' editor. Alt+F3, which also needs a customer, opens that customer's history for the article.
  ''' </summary>
  Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
    If Not DgvArticulos.CurrentRow.IsNewRow Then
      If e.Alt And e.KeyCode = Keys.Enter Then
        If DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
          e.Handled = True
          e.SuppressKeyPress = True
          EditaTextoLinea()
          Exit Sub
        End If
      ElseIf e.Alt And e.KeyCode = Keys.F3 Then
        If TxtCliente.Text <> String.Empty Then
          If DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
            Using NF = Injection.Injection.Resolve(Of FENLEREN.Windows.Movimientos.Ventas.DlgHistoricoClienteArticulo)(TxtCliente.Text, DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value)
              ' When the history dialog cannot be resolved the handler exits without marking the
              ' key as handled. Exit Sub inside the Using block still disposes the dialog.
              If NF Is Nothing Then
                'Abortamos
                Exit Sub
              End If

              If NF.ShowDialog() = DialogResult.Cancel Then
                e.Handled = True
                e.SuppressKeyPress = True
                Exit Sub
              End If
            End Using
            e.Handled = True
            e.SuppressKeyPress = True
          End If
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Clears any error text left by the validating or fails handlers once the value is accepted,
  ''' then refreshes totals after every accepted cell.
  ''' </summary>
  Private Sub DgvArticulos_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated

    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty

    CalculaTotales()
  End Sub

  Private Sub DgvArticulos_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating
    Select Case e.ColumnIndex
      Case ClArticulo.ColumnIndex
        ' Setting the flag makes CellValueChanged ignore any cell values changed while the article
        ' is being validated. Recalculation happens when the article value itself is committed.
        DisableAutoRecal = True
        ValidateArticulo(e)
        DisableAutoRecal = False
      Case ClVariante.ColumnIndex
        ValidateVariante(e)
      Case ClLote.ColumnIndex
        ' The lot is trimmed before the empty check, so a lot made only of spaces counts as empty.
        e.NewValue = e.NewValue.ToString.Trim
        Dim Articulo As String
        Articulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value, String)
        If e.NewValue = String.Empty Then
          ' An empty lot fails for Lote and ObligatorioLote articles only when automatic lots are
          ' disabled for the company. For ObligatorioSerie articles it always fails. Other lot
          ' types accept an empty lot.
          Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo)
            Case Data.Maestros.Articulos.TiposPartida.Lote, Data.Maestros.Articulos.TiposPartida.ObligatorioLote
              'Solo falla si no se tienen los lotes automáticos activados
              If GlobalCompoments.Preferences.CurrentEmpresa.LoteAutomatico = MainTables.TipoLoteAutomatico.Deshabilitado Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Lote para el artículo"
                e.Cancel = True
              End If
            Case Data.Maestros.Articulos.TiposPartida.ObligatorioSerie
              DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Serie para el artículo"
              e.Cancel = True
          End Select
        End If
      Case ClCaducidad.ColumnIndex
        Dim r As DGVCellCollection
        r = DgvArticulos.Rows(e.RowIndex).Cells
        ' Without a lot the expiry date is discarded whatever the user typed.
        If DgvArticulos.Rows(e.RowIndex).Cells(ClLote).Value = String.Empty Then
          e.NewValue = Nothing
        Else
          ' A missing expiry date is rejected only for ObligatorioLote articles; other lot types
          ' accept it.
          If e.NewValue Is Nothing AndAlso FENLEREN.Data.Cache.Cache.Articulos.TipoLote(CType(r(ClArticulo).Value, String)) = Data.Maestros.Articulos.TiposPartida.ObligatorioLote Then
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar una fecha de caducidad para el artículo"
            e.Cancel = True
          Else
            ' Compares the date with the one stored for this article and lot. If the two differ,
            ' the user must confirm, and the default button is No, so pressing Enter keeps the old
            ' date.
            Dim Caducidad = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(CType(r(ClArticulo).Value, String), CType(r(ClLote).Value, String), True)
            If Caducidad.HasValue AndAlso Not Caducidad.Equals(e.NewValue) Then
              If MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & vbNewLine & "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & vbNewLine & "¿Está seguro de que desea reempazar la fecha de caducidad?", "¿Reemplazar caducidad?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                e.Cancel = True
              End If
            End If
          End If
        End If
      Case ClUnidades.ColumnIndex
        'Validación de números de serie
        Dim Articulo As String
        Articulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value, String)
        ' The absolute value is checked so returns are covered too. For a serial-number article, 1
        ' and -1 units pass, while 2 or -2 are rejected.
        If System.Math.Abs(e.NewValue) > 1 AndAlso FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo) = Data.Maestros.Articulos.TiposPartida.ObligatorioSerie Then
          DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
          e.Cancel = True
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Consumes the pending multiplier held in Unidades and resets it to 1, so the multiplier applies
  ''' to a single sale. For example, Unidades 3 with SuggestedValue 2 gives 6. A SuggestedValue of 0
  ''' or less gives 3. AllowJoinLines is not changed here.
  ''' </summary>
  Protected Overridable Function GetUdsVenta(SuggestedValue As Decimal, ByRef AllowJoinLines As Boolean) As Decimal
    Dim Uds As Decimal
    Dim UnidadesPrevias = Unidades
    Unidades = 1D

    If SuggestedValue > 0 Then
      Uds = UnidadesPrevias * SuggestedValue
    Else
      Uds = UnidadesPrevias
    End If

    Return Uds
  End Function

  Private Sub DgvArticulos_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
    ' An empty code marks the cell with error text. An unknown code or barcode opens a modal
    ' dialog instead.
    If e.FailReason = ValidationFailsReason.CannotBeEmpty Then
      DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe Indicar el Código de Producto o eliminar la Línea"
    ElseIf e.FailReason = ValidationFailsReason.ValueNotValid Then
      'No se ha encontrado el código de barras, mensaje de error
      Using DlgD As New DlgCodigoErroneo
        DlgD.ShowDialog()
      End Using
    End If
  End Sub

  Private Sub DgvArticulos_CellValueChanged(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValueChanged
    ' Prevents re-entry: the writes to the price, cost, amount and margin cells below raise this
    ' event again and must not be recalculated.
    If DisableAutoRecal Then Exit Sub
    DisableAutoRecal = True
    Dim r = DgvArticulos.Rows(e.RowIndex).Cells

    ' The price is recalculated when the article, variant or unit of measure changes. Units also
    ' count when the company prices by quantity.
    If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) OrElse (GlobalCompoments.Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = ClUnidades.ColumnIndex) Then
      ' If the form has no tariff, the customer's computed tariff is loaded. The article record is
      ' re-read only when the cached one belongs to a different article.
      If TxtTarifa.Text = String.Empty Then TTarifas.Read(TClientes.ComputedTarifa)
      If TArticulos.ID <> r(ClArticulo).DataValue Then TArticulos.Read(CType(r(ClArticulo).Value, String))

      'Re-calculamos el PVP/descuento para el nuevo Artículo
      Dim PVP, Dto As Decimal
      PVP = 0
      Dto = 0

      ' Without an issue date GetPrecioCli is not called, so PVP and Dto stay 0 and 0 is written
      ' to the cell.
      If TxtFecha.DateValue IsNot Nothing Then GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, "", True, CType(r(ClUndMedida).DataValue, String), CType(r(ClVariante).DataValue, String), CType(r(ClUnidades).Value, Decimal), r(ClPrecio).Value, PVP, Dto, Nothing)

      ' If no price was returned, the discount value is used as the price.
      If PVP = 0 Then
        PVP = Dto
        Dto = 0
      End If
      If Dto <> 0 Then
        ' For example, PVP 10 and Dto 5 give 10 + 5 - 5*10/100 = 14.50, rounded half away from
        ' zero.
        PVP = System.Math.Round(PVP + Dto - (Dto * PVP / 100), 2, MidpointRounding.AwayFromZero)
      End If

      ' The result goes into the ClDto cell. Because the flag is set, this write does not re-enter
      ' the handler. The amount block below still runs for the same change, since its column list
      ' covers every column that reaches this point.
      r(ClDto).Value = PVP
    End If

    If e.ColumnIndex.IsOneOf(ClAlmacen.ColumnIndex, ClArticulo.ColumnIndex, ClUnidades.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClUbicacion.ColumnIndex, ClLote.ColumnIndex) Then
      ' Weighted average cost (PMP) is recalculated for any change that alters which stock the
      ' line draws from: warehouse, article, variant, unit, location or lot. Units are also
      ' included.
      r(ClCoste.ColumnIndex).Value = TArticulos.GetPMP(CType(r(ClArticulo.ColumnIndex).Value, String), CType(r(ClAlmacen.ColumnIndex).Value, String), CType(r(ClVariante.ColumnIndex).Value, String), CType(r(ClUbicacion.ColumnIndex).Value, String), CType(r(ClLote.ColumnIndex).Value, String), Nothing, Nothing)
    End If

    If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUnidades.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto.ColumnIndex) Then
      'Calculamos el importe de la línea
      Dim rImporte = r(ClImporte.ColumnIndex)
      rImporte.Value = GetImporteLinea(r(ClUnidades.ColumnIndex).Value, r(ClPrecio.ColumnIndex).Value, r(ClDto.ColumnIndex).Value)

      CalculaTotales()

      'Insertamos los márgenes

      If GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos AndAlso TxtFecha.DateValue IsNot Nothing Then
        ' Average unit price is amount divided by units, or 0 when units are 0.
        Dim PVPMedioUnitario = If(r(ClUnidades.ColumnIndex).Value = 0, 0, r(ClImporte.ColumnIndex).Value / r(ClUnidades.ColumnIndex).Value)
        ' The IVA is removed from the unit price, for example 12.10 at 21% gives 10.
        Dim BaseImponible = PVPMedioUnitario * 100 / (100D + FENLEREN.Data.Cache.Cache.IVA.GetIva(CType(r(ClIVA.ColumnIndex).DataValue, String), TxtFecha.DateValue.Value))

        ' The net margin is measured on the taxed-out price, for example (10 - 6) * 100 / 10 = 40.
        ' The margin over cost is measured on cost, for example (10 - 6) * 100 / 6 = 66.67. A zero
        ' divisor yields 0.
        r(ClMrgNeto.ColumnIndex).Value = If(BaseImponible = 0, 0, System.Math.Round((BaseImponible - r(ClCoste.ColumnIndex).Value) * 100 / BaseImponible, 2, MidpointRounding.AwayFromZero))
        r(ClMrgPmp.ColumnIndex).Value = If(r(ClCoste.ColumnIndex).Value = 0, 0, System.Math.Round((BaseImponible - r(ClCoste.ColumnIndex).Value) * 100 / r(ClCoste.ColumnIndex).Value, 2, MidpointRounding.AwayFromZero))
      End If
    End If

    If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex) Then
      ' The location is filled in only when its column is visible. The stock shown then narrows to
      ' the row's variant, location and lot.
      If ClUbicacion.Visible Then r(ClUbicacion.ColumnIndex).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(CType(r(ClArticulo.ColumnIndex).DataValue, String), CType(r(ClAlmacen.ColumnIndex).DataValue, String))

      Dim StockArticulo As String
      StockArticulo = CType(r(ClArticulo.ColumnIndex).Value, String)
      DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = FormatNumber(TArticulos.GetStock(StockArticulo, CType(r(ClAlmacen.ColumnIndex).DataValue, String), CType(r(ClVariante.ColumnIndex).DataValue, String), CType(r(ClUbicacion.ColumnIndex).DataValue, String), CType(r(ClLote.ColumnIndex).DataValue, String), Nothing, Data.Maestros.Articulos.StockKind.Disponible), GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"
    End If

    'Solo deberíamos recalcular la caducidad si el usuario ha cambiado la última entrada
    'La idea es ir sugiriendo la última caducidad de forma automática para el lote, por
    'si ha habido un error de tipografía al informarla (por ejemplo, quita la 'e' final)
    If e.ColumnIndex = ClLote.ColumnIndex Then
      ' Suggests the stored expiry for the new lot. When none is stored the cell is set to an
      ' empty value.
      r(ClCaducidad.ColumnIndex).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(CType(r(ClArticulo.ColumnIndex).Value, String), CType(r(ClLote.ColumnIndex).Value, String), True)
    End If

    DisableAutoRecal = False
  End Sub

  Private Sub DgvArticulos_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
    'Obtenemos el stock/disponibilidad para el Artículo actual
    Dim StockArticulo As String
    Dim AlmacenArticulo As String
    StockArticulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo.ColumnIndex).Value, String)
    AlmacenArticulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClAlmacen.ColumnIndex).Value, String)
    'No añadimos el lote, porque, al cargar el documento, el evento ya está conectado, y lote no tiene valor, lo referenciamos
    Dim StockProducto = FormatNumber(TArticulos.GetStock(StockArticulo, AlmacenArticulo, Data.Maestros.Articulos.StockKind.Disponible), GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True)
    DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = StockProducto & " Unidades en Stock"

    TVariantes.Articulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo.ColumnIndex).Value, String)
  End Sub

  Private Sub DgvArticulos_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating
    Dim CurrentRow = DgvArticulos.Rows(e.RowIndex)
    If CurrentRow.IsNewRow Then Exit Sub
    ' New rows, and rows with zero or negative units, skip the minimum margin check, as do
    ' articles without a minimum margin.
    If CurrentRow.Cells(ClUnidades.ColumnIndex).Value <= 0 Then Exit Sub
    Dim MargenMinimo = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(CType(CurrentRow.Cells(ClArticulo.ColumnIndex).Value, String))
    If Not MargenMinimo.HasValue Then Exit Sub
    Dim ConversionFactor = FENLEREN.Data.Cache.Cache.Articulos.FactorConversion(CType(CurrentRow.Cells(ClArticulo.ColumnIndex).Value, String), CType(CurrentRow.Cells(ClUndMedida.ColumnIndex).DataValue, String))
    Dim ImporteLinea = CType(CurrentRow.Cells(ClImporte.ColumnIndex).Value, Decimal)
    ' Total cost is unit cost × units × unit-of-measure factor. For example, 2 × 3 × 12 = 72 is
    ' compared against the line amount.
    Dim CosteTotal = CType(CurrentRow.Cells(ClCoste.ColumnIndex).Value * CurrentRow.Cells(ClUnidades.ColumnIndex).Value * ConversionFactor, Decimal)
    Dim Margen As Decimal
    GetCostesLinea(CosteTotal, ImporteLinea, Nothing, Nothing, Margen, New Decimal(0) {})
    If Margen < MargenMinimo Then
      MessageBox.Show($"No se respeta el margen mínimo de venta para el artículo {CurrentRow.Cells(ClArticulo.ColumnIndex).Value}: {CurrentRow.Cells(ClDescripcion.ColumnIndex).Value}{vbNewLine}Por favor, revise los importes del documento e inténtelo de nuevo.", "No se cumple el margen mínimo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      ' Cancelling keeps the user on the row until the prices are corrected or the row is removed.
      e.Cancel = True
    End If
  End Sub

  Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
    'Obtenemos el stock/disponibilidad para el Artículo actual
    Dim StockArticulo As String
    Dim AlmacenArticulo As String
    ' Does the same as RowEnter but for the row that is current when the grid gains focus.
    StockArticulo = DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value
    AlmacenArticulo = DgvArticulos.CurrentRow.Cells(ClAlmacen.ColumnIndex).Value
    'No añadimos el lote, porque, al cargar el documento, el evento ya está conectado, y lote no tiene valor, lo referenciamos
    Dim StockProducto = FormatNumber(TArticulos.GetStock(StockArticulo, AlmacenArticulo, Data.Maestros.Articulos.StockKind.Disponible), GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True)
    DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = StockProducto & " Unidades en Stock"

    TVariantes.Articulo = CType(DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo.ColumnIndex).Value, String)
  End Sub

  Private Sub DgvArticulos_RowRemoved(sender As Object, e As DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved
    'Recalculamos totales
    CalculaTotales()
  End Sub

  Private Sub DgvArticulos_UpdateSummaryCell(sender As System.Object, e As UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell
    If e.ColumnIndex = ClArticulo.ColumnIndex Then
      ' Shows the row count minus one, so a grid holding 4 rows reads "3 Lineas".
      DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = (DgvArticulos.Rows.Count - 1).ToString & " Lineas"
    End If
  End Sub

  Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtVendedor.Validated,
      TxtCliente.Validated, TxtFecha.Validated, TxtTjDto.Validated, TxtTarifa.Validated,
      TxtAlmacen.Validated, TxtCaja.Validated
    ' Removes the error icon from a header field once it validates, whatever error had been set on
    ' it.
    ErrorProvider.SetError(CType(sender, Control), Nothing)
  End Sub

  Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
    If e.FailReason = ValidationFailsReason.CannotBeEmpty Then
      ' The negative padding draws the icon two icon widths plus 2 pixels further left than the
      ' default position.
      ErrorProvider.SetIconPadding(TxtFecha, ErrorProvider.Icon.Width * -2 - 2)
      ErrorProvider.SetError(TxtFecha, "La Fecha de Emisión del Ticket es un campo obligatorio.")
    End If
  End Sub

  Private Sub TxtTjDto_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtTjDto.ValidationFails
    ' Padding is applied for any failure reason, but a message is set only when the card code does
    ' not exist.
    ErrorProvider.SetIconPadding(TxtTjDto, ErrorProvider.Icon.Width * -1 - 2)

    If e.FailReason = ValidationFailsReason.ValueNotValid Then
      ErrorProvider.SetError(TxtTjDto, "El Código de la Tarjeta de Descuento que ha indicado no existe en la base de datos.")
    End If
  End Sub

#End Region

End Class
End Namespace
