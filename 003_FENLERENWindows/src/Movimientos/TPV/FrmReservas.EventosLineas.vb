' Handles grid and header-field events for the reservations form. It validates the article,
' variant and unit cells of each line and reprices a line when its article, variant or unit of
' measure changes, or its quantity when the company prices by quantity. It then recomputes the
' line amount and totals and shows the stock in the description summary cell. The DisableAutoRecal
' flag is shared state: it is raised during article validation and while CellValueChanged writes
' cells, so nested value-change events return at once. Header-field validation failures set
' ErrorProvider messages, which the Validated handler clears.
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Documents
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Server.SII
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Ventas

Namespace Movimientos.TPV
Partial Public Class FrmReservas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents LblFechaEntrega As BaseControls.Label
    Public WithEvents TxtFechaEntrega As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton

#Region "Properties"
    ''' <summary>
    ''' Pending unit multiplier kept in the form's Tag. A non-numeric Tag reads as 1. Setting it
    ''' shows a label such as "x 3", using the company's unit decimals, and hides the label when the
    ''' value is 1.
    ''' </summary>
    Private Property Unidades As Decimal
        Get
            If IsNumeric(Me.Tag) Then
                Return Me.Tag
            Else
                Return 1.0R
            End If
        End Get
        Set(value As Decimal)
            Me.Tag = value
            Me.LblUds.Text = "x " & FormatNumber(value, Preferences.CurrentEmpresa.DecimalesUnidades, True, TriState.False, True)
            Me.LblUds.Visible = (value <> 1.0R)
        End Set
    End Property

    Protected WithEvents Bases As BasesGenerator
    ''' <summary>
    ''' Re-entrancy guard: while True, DgvArticulos_CellValueChanged exits without repricing, so
    ''' cells written by that handler or by article validation do not trigger another pass.
    ''' </summary>
    Protected Property DisableAutoRecal As Boolean
#End Region

#Region "Private"
    ''' <summary>
    ''' Opens the line dialog filled with the current row's description and IVA. Only on OK does it
    ''' write both back, recalculate totals and flag the form as modified. The dialog is disposed
    ''' whatever the result.
    ''' </summary>
    Private Sub EditaTextoLinea()
        Dim dlg As New DlgLineaVenta
        dlg.TxtTexto.Text = DgvArticulos.CurrentRow.Cells(ClDescripcion.ColumnIndex).Value
        dlg.CmbIva.IdValue = DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value
        If dlg.ShowDialog(Me.Owner) = DialogResult.OK Then
            DgvArticulos.CurrentRow.Cells(ClDescripcion.ColumnIndex).Value = dlg.TxtTexto.Text
            DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = dlg.CmbIva.IdValue
            CalculaTotales()
            Me.Modified = True
        End If
        dlg.Dispose()
    End Sub
#End Region


#Region "Event Procedures"
    ''' <summary>
    ''' Alt+Enter on a row with an article opens the line text editor. Alt+F3, when both client and
    ''' article are filled, opens the client/article history dialog. The uncommitted new row is
    ''' ignored.
    ''' </summary>
    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
        If DgvArticulos.CurrentRow.IsNewRow Then Exit Sub
        If e.Alt And e.KeyCode = Keys.Enter Then
            If DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
                e.Handled = True
                e.SuppressKeyPress = True
                EditaTextoLinea()
            End If
        ElseIf e.Alt And e.KeyCode = Keys.F3 Then
            If TxtCliente.Text <> String.Empty AndAlso
               DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
                Using dlg = Pribeza.Injection.Injection.Resolve(Of DlgHistoricoClienteArticulo)(
                        TxtCliente.Text, DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value)
                    ' If the resolver returns no dialog, the handler leaves without marking the
                    ' key handled, so the keystroke goes on to the grid.
                    If dlg Is Nothing Then Exit Sub
                    ' Cancel and any other result both end with the key suppressed; Cancel just
                    ' returns earlier.
                    If dlg.ShowDialog() = DialogResult.Cancel Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End Using
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End If
    End Sub


    Private Sub DgvArticulos_CellValidated(sender As System.Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears any error left on the cell by the units check in CellValidating, then refreshes
        ' totals.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        CalculaTotales()
    End Sub

    Private Sub DgvArticulos_CellValidating(sender As System.Object, e As DGVCellValidatingEventArgs) _
        Handles DgvArticulos.CellValidating
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                ' Repricing through CellValueChanged is held off while ValidateArticulo fills the
                ' row, and totals are computed once afterwards.
                DisableAutoRecal = True
                ValidateArticulo(e)
                DisableAutoRecal = False
                CalculaTotales()
            Case ClVariante.ColumnIndex
                ValidateVariante(e)
            Case ClUnidades.ColumnIndex
                Dim cod As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
                ' Serial-number articles (PartidaUnitaria) allow at most one unit either way: -1
                ' and 1 pass, 2 or -2 set the error and cancel, which keeps the user in the cell.
                If System.Math.Abs(e.NewValue) > 1 AndAlso
                    FENLEREN.Data.Cache.Cache.Articulos.TipoLote(cod) = FENLEREN.Data.Maestros.Articulos.TiposPartida.PartidaUnitaria Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                    e.Cancel = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Consumes the pending multiplier. With Unidades = 3 and SuggestedValue = 2 it returns 6; with
    ''' SuggestedValue 0 or negative it returns 3. Unidades is reset to 1 before returning, so the
    ''' multiplier applies to one line only. AllowJoinLines is not touched here.
    ''' </summary>
    Protected Overridable Function GetUdsVenta(ByVal SuggestedValue As Decimal, ByRef AllowJoinLines As Boolean) As Decimal
        Dim un As Decimal = Me.Unidades
        Me.Unidades = 1.0R
        If SuggestedValue > 0.0F Then
            Return un * SuggestedValue
        Else
            Return un
        End If
    End Function

    Private Sub DgvArticulos_CellValidationFails(sender As System.Object, e As CellValidationFailsEventArgs) _
        Handles DgvArticulos.CellValidationFails
        ' An empty code leaves an error on the cell; an unknown code shows a modal notice instead.
        ' Other reasons do nothing.
        If e.FailReason = ValidationFailsReason.NullOrEmpty Then
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                "Debe Indicar el Código de Producto o eliminar la Línea"
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            Using dlg As New DlgCodigoErroneo()
                dlg.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub DgvArticulos_CellValueChanged(sender As Object, e As DGVCellEventArgs) _
        Handles DgvArticulos.CellValueChanged
        If Me.DisableAutoRecal Then Exit Sub
        ' Raised before any cell is written below, so the writes to price, discount and amount do
        ' not re-enter this handler.
        Me.DisableAutoRecal = True

        With DgvArticulos.Rows(e.RowIndex).Cells

            ' Price and discount are recalculated only for columns that affect the tariff price;
            ' Unidades counts only when the company uses quantity-dependent prices.
            If e.ColumnIndex.IsOneOf({ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex}) OrElse
                (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = ClUnidades.ColumnIndex) Then
                If TxtTarifa.Text = String.Empty Then
                    'Esto sucede si el usuario ha borrado el codigo toocando sin darse cuenta
                    'mientras pasaba de un campo a otro
                    TTarifas.Read(TClientes.ComputedTarifa)
                End If
                ' The article record is reread only when the loaded one differs from the row's
                ' article, avoiding a read per edit.
                If TArticulos.ID <> .Item(ClArticulo.ColumnIndex).DataValue Then _
                    TArticulos.Read(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo.ColumnIndex).Value)
                Dim dto As Decimal = 0, dtoLin As Decimal = 0
                ' Without an issue date no price lookup happens, and both discounts stay 0.
                If TxtFecha.DateValue.HasValue Then _
                    GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, "", True,
                                 .Item(ClUndMedida.ColumnIndex).DataValue, .Item(ClVariante.ColumnIndex).DataValue,
                                 .Item(ClUnidades.ColumnIndex).Value,
                                 .Item(ClPrecio.ColumnIndex).Value, dto,
                                 dtoLin)
                ' When only a line discount comes back, it becomes the single discount.
                If dto = 0 Then
                    dto = dtoLin
                    dtoLin = 0
                End If
                ' Two discounts are chained, not added: 10 and 5 give 10 + 5 - 0.5 = 14.5, rounded
                ' to two decimals away from zero.
                If dtoLin <> 0 Then _
                    dto = System.Math.Round(dto + dtoLin - dtoLin * dto / 100D, 2, MidpointRounding.AwayFromZero)
                .Item(ClDto.ColumnIndex).Value = dto
            End If


            ' The line amount is recomputed for any column that feeds it, including a manually
            ' edited price or discount, with the two trailing arguments fixed at 0.
            If e.ColumnIndex.IsOneOf(
                {ClArticulo.ColumnIndex, ClUnidades.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex,
                 ClPrecio.ColumnIndex, ClDto.ColumnIndex}) Then _
                .Item(ClImporte.ColumnIndex).Value = GetImporteLinea(.Item(ClUnidades.ColumnIndex).Value,
                                                                     .Item(ClPrecio.ColumnIndex).Value,
                                                                     .Item(ClDto.ColumnIndex).Value, 0, 0)
            ' On an article change, the stock shown is for the row's warehouse and variant.
            If e.ColumnIndex.IsOneOf({ClArticulo.ColumnIndex}) Then
                Dim art As String = .Item(ClArticulo.ColumnIndex).Value
                Dim stock As String = FormatNumber(TArticulos.GetStock(art, .Item(ClAlmacen.ColumnIndex).DataValue,
                                                                       .Item(ClVariante.ColumnIndex).DataValue, Nothing),
                                                   Preferences.CurrentEmpresa.DecimalesUnidades, True, TriState.False,
                                                   True)
                Me.DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = stock & " Unidades en Stock"
            End If

        End With
        Me.DisableAutoRecal = False
    End Sub

    ''' <summary>
    ''' Shows stock for the entered row's article and warehouse, and points the variant lookup at
    ''' that article so variant choices match the row.
    ''' </summary>
    Private Sub DgvArticulos_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
        Dim articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
        Dim almacen As String = DgvArticulos.Rows(e.RowIndex).Cells(ClAlmacen).Value
        Dim stock As String = FormatNumber(TArticulos.GetStock(articulo, almacen), Preferences.CurrentEmpresa.DecimalesUnidades, True, TriState.False, True)
        DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = stock & " Unidades en Stock"
        TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
    End Sub

    ''' <summary>
    ''' Same refresh as RowEnter, for the current row, when the grid gains focus.
    ''' </summary>
    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
        Dim articulo As String = DgvArticulos.CurrentRow.Cells(ClArticulo).Value
        Dim almacen As String = DgvArticulos.CurrentRow.Cells(ClAlmacen).Value
        Dim stock As String = FormatNumber(TArticulos.GetStock(articulo, almacen), Preferences.CurrentEmpresa.DecimalesUnidades, True, TriState.False, True)
        DgvArticulos.Columns(ClDescripcion.ColumnIndex).SummaryCell.Value = stock & " Unidades en Stock"
        TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
    End Sub

    ''' <summary>
    ''' Totals must be recomputed after a line is deleted, since no cell event fires for it.
    ''' </summary>
    Private Sub DgvArticulos_RowRemoved(sender As Object, e As DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved
        CalculaTotales()
    End Sub

    Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) _
        Handles DgvArticulos.UpdateSummaryCell
        ' One is subtracted to leave out the grid's new-row placeholder: 4 rows display "3
        ' Lineas".
        If e.ColumnIndex = ClArticulo.ColumnIndex Then _
            Me.DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = (DgvArticulos.Rows.Count - 1).ToString _
                & " Lineas"
    End Sub

    ''' <summary>
    ''' Clears the ErrorProvider message of whichever header field has just validated successfully.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) _
        Handles TxtCliente.Validated, TxtFecha.Validated, TxtVendedor.Validated, TxtTarifa.Validated,
                TxtAlmacen.Validated, TxtFechaEntrega.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtFecha.ValidationFails
        If e.FailReason = ValidationFailsReason.NullOrEmpty Then
            ' A negative padding moves the error icon left into the control, here by two icon
            ' widths plus 2 pixels.
            Me.ErrorProvider.SetIconPadding(TxtFecha, (ErrorProvider.Icon.Width * -2) - 2)
            Me.ErrorProvider.SetError(TxtFecha, "La Fecha de Emisión del Ticket es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtVendedor.ValidationFails
        Me.ErrorProvider.SetIconPadding(TxtVendedor, (ErrorProvider.Icon.Width * -1) - 2)
        If e.FailReason = ValidationFailsReason.NullOrEmpty Then
            Me.ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            Me.ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtCliente_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtCliente.ValidationFails
        Me.ErrorProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
        If e.FailReason = ValidationFailsReason.NullOrEmpty Then
            Me.ErrorProvider.SetError(TxtCliente, "El Código de Cliente es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            Me.ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtTarifa_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtTarifa.ValidationFails
        ' Every failure reason gets the same not-found message.
        Me.ErrorProvider.SetError(sender, "El código de tarifa indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtAlmacen.ValidationFails
        ' Fixed padding of -20. Any reason other than empty is reported as an invalid warehouse
        ' code.
        Me.ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.NullOrEmpty Then
            Me.ErrorProvider.SetError(sender, "Debe indicar un código de almacén")
        Else
            Me.ErrorProvider.SetError(sender, "El código de almacén proporcionado no es válido")
        End If
    End Sub

#End Region

End Class
End Namespace
