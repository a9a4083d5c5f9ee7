' Handles the events of a two-panel dialog that takes selected sales orders into a line grid for
' serving them. The first panel lists orders grouped by client id: checking items enables Next
' only while every checked item shares one group, and Next passes the order texts to LoadPedidos.
' In the second panel, grid handlers validate lote, expiry and units by the article's lote type,
' recalculate line amounts, header totals and average cost as cells change, and block rows below
' the article's minimum margin. Bulk buttons set DisableTotales and AvoidCallStack around mass
' edits so the per-cell handlers stay quiet, then recalculate totals once per HeadKeys key.
Imports System.ComponentModel
Imports System.Data.SqlClient

Imports FENLEREN.Data
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos.TiposPartida
Imports FENLEREN.Data.Maestros.Clientes.RegimenesDeIva
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos.Almacen.Tipos
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms

Namespace Movimientos.Ventas
Partial Public Class FrmPasaPedidoVenta
    Inherits BaseDialog

    ' Acción para lanzar la lista de pedidos
    Private Sub CmdSiguiente_Click(sender As Object, e As EventArgs) Handles CmdSiguiente.Click

        ' Comprueba que todos los pedidos pertenecen al mismo cliente
        Dim SelectedPedidos As New List(Of String)
        ' Cliente stays Nothing until the first checked index, whose group id becomes the
        ' reference for every later checked item; e.g. checked items in groups A, A, B stop at the
        ' third with a message and nothing is loaded.
        Dim Cliente As String = Nothing

        For Each I As Integer In LstPedidos.VirtualCheckedIndices
            Dim Item = LstPedidos.GetVirtualItem(I)

            SelectedPedidos.Add(Item.Text)

            If Cliente Is Nothing Then Cliente = LstPedidos.GetVirtualGroupId(I)

            If Not Cliente.Equals(LstPedidos.GetVirtualGroupId(I)) Then
                MessageBox.Show("Ha seleccionado pedidos de clientes distintos. Corrija antes de continuar.",
                                "Selección incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Next

        ' Comprueba que hay al menos 1 orden de Pedidos seleccionada
        If SelectedPedidos.Count = 0 Then

            ' Reached only when no index was checked, since the loop above neither adds nor
            ' compares anything in that case.
            MessageBox.Show("No ha seleccionado ningún pedido!",
                            "Pedido Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else

            ' Si todo es correcto carga los elementos en el Subform.
            LoadPedidos(SelectedPedidos.ToArray)
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the Next button on every check change, disabling it when the checked items span
    ''' more than one group id or none is checked; CmdSiguiente_Click repeats the same test when
    ''' clicked.
    ''' </summary>
    Private Sub LstPedidos_ItemChecked(sender As Object, e As EventArgs) Handles LstPedidos.VirtualCheckChanged

        Dim GroupId As String = Nothing

        For Each I As Integer In LstPedidos.VirtualCheckedIndices

            If GroupId Is Nothing Then GroupId = LstPedidos.GetVirtualGroupId(I)

            If Not GroupId.Equals(LstPedidos.GetVirtualGroupId(I)) Then
                CmdSiguiente.Enabled = False
                Exit Sub
            End If

        Next

        ' GroupId is still Nothing when nothing is checked, which leaves the button disabled.
        CmdSiguiente.Enabled = (GroupId IsNot Nothing)

    End Sub

    ''' <summary>
    ''' Entering the grid and moving to another row both refresh the stock info, so it follows the
    ''' row the user is on.
    ''' </summary>
    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
        UdpateStockInfo(DgvArticulos.Row)
    End Sub

    Private Sub DgvArticulos_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
        UdpateStockInfo(e.RowIndex)
    End Sub

    'Remove cell error text
    Private Sub DgvArticulos_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated

        ' Clears the text set by CellValidating once the cell passes, otherwise the error mark
        ' would stay after the value is corrected.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty

    End Sub

    ' Validaciones
    Private Sub DgvArticulos_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) _
        Handles DgvArticulos.CellValidating

        ' Each rejected case sets ErrorText and e.Cancel, which keeps the user in the cell until
        ' the value is accepted; CellValidated then clears the text.
        Select Case e.ColumnIndex
            Case ClLote.ColumnIndex
                ' The trimmed value is written back, so a lote of only spaces counts as empty in
                ' the test below.
                e.NewValue = e.NewValue.ToString.Trim

                ' Skip Avalidation if the Item do not provides from Stock

                If DgvArticulos.Rows(e.RowIndex).Cells(CldUdsServir.ColumnIndex).Value = 0 Then Exit Select

                Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(CldArticulo.ColumnIndex).Value

                ' Skip if the user have provide a Lote
                If e.NewValue = String.Empty Then

                    ' If Provide Article and Lote, gets Lote Type from Cache
                    Dim LoteType As Data.Maestros.Articulos.TiposPartida = Data.Cache.Cache.Articulos.TipoLote(Articulo)

                    ' With an empty lote, lote and lotecalidad articles are rejected only when the
                    ' company has no automatic lote assignment, serie articles are always
                    ' rejected, and any other type passes.
                    Select Case LoteType

                        Case lote, lotecalidad
                            ' Doesnt provides Lote, but needs target lote
                            If Preferences.CurrentEmpresa.LoteAutomatico = MainTables.TipoLoteAutomatico.NoLoteAutomatico Then
                                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                    "Debe proporcionar un número de Lote para el artículo"
                                e.Cancel = True
                            End If

                        Case serie

                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                "Debe proporcionar un número de Serie para el artículo"
                            e.Cancel = True

                    End Select

                End If

                ' Validación de fechas de Caducidad
            Case ClFechaCad.ColumnIndex

                ' ColVal is the same cell collection as the repeated row lookups in this case;
                ' both forms are used.
                Dim ColVal As DGVCellCollection = DgvArticulos.Rows(e.RowIndex).Cells

                ' Without a lote the entered expiry is replaced by Nothing, so no date is kept for
                ' such a line and no other check runs.
                If DgvArticulos.Rows(e.RowIndex).Cells(ClLote.ColumnIndex).Value = String.Empty Then
                    ' No article de check Lote and Caducitidad for Articles whitout Lote, so the user can provide

                    e.NewValue = Nothing

                    ' Skip if the user have provide a Caducidad
                    ' Exit if the user have provide a Lote and a Caducidad
                ElseIf e.NewValue Is Nothing AndAlso
                       Data.Cache.Cache.Articulos.TipoLote(ColVal(CldArticulo.ColumnIndex).Value) = Data.Maestros.Articulos.TiposPartida.lotecalidad Then

                    ' Doesnt provides Lote, but needs target lote
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "Debe proporcionar una fecha de caducidad para el artículo"
                    ' Only lotecalidad articles require the date; for other types an empty date
                    ' with a lote goes on to the Else branch.
                    e.Cancel = True

                Else
                    ' Check if the new Caducidad stored for the Articulo and Lote differs from current
                    Dim CurrentCad As Date? = Data.Cache.Cache.Articulos.GetCaducidad(ColVal(CldArticulo.ColumnIndex).Value,
                                                                                      ColVal(ClLote.ColumnIndex).Value, True)

                    ' The prompt appears only when the cache holds a date for this article and
                    ' lote and the entered value differs; No is the default button, so pressing
                    ' Enter cancels and keeps the stored date.
                    If CurrentCad.HasValue AndAlso
                       Not CurrentCad.Equals(e.NewValue) AndAlso
                       MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & vbCrLf &
                        "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & vbCrLf &
                        "¿Está seguro de que desea reempazar la fecha de caducidad?",
                                       "¿Reemplazar caducidad?", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        e.Cancel = True
                    End If

                End If

                ' Check for correct UdsServir
            Case CldUdsServir.ColumnIndex

                ' Abs applies the limit to negative quantities as well: for a serie article -2 or
                ' 2 is rejected while -1, 0 and 1 pass.
                Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(CldArticulo.ColumnIndex).Value

                'If the Lote is S/N, then 1 is the max value for UdsServir
                If System.Math.Abs(e.NewValue) > 1 AndAlso Data.Cache.Cache.Articulos.TipoLote(Articulo) = serie Then

                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                    e.Cancel = True

                End If

        End Select


    End Sub

    ' Recalc values
    Private Sub DgvArticulos_CellValueChanged(sender As Object, e As DGVCellEventArgs) _
        Handles DgvArticulos.CellValueChanged

        ' Omitimos llamadas recursivas
        If AvoidCallStack Then Exit Sub

        ' Every edit in this handler goes to the cells of the changed row.
        With DgvArticulos.Rows(e.RowIndex).Cells

            ' Units, price or any of the three discounts recompute the line amount; totals are
            ' recalculated only for the header keyed by the row's checksum, and only once a VAT
            ' regime is chosen, since its index is passed on.
            Select Case e.ColumnIndex

                ' Formulas de importes
                Case CldUdsServir.ColumnIndex, CldPvp.ColumnIndex,
                     CldDto1.ColumnIndex, CldDto2.ColumnIndex, CldDto3.ColumnIndex

                    .Item(CldImporte.ColumnIndex).Value = CalculaImporteLinea(DgvArticulos.Rows(e.RowIndex).Cells)

                    ' Si el formulario ya está cargado, se aplican las nuevas bases
                    If CmbRegimenIva.SelectedIndex >= 0 Then _
                        CalculaTotales(.Item(ClChecksum.ColumnIndex).Value, CmbRegimenIva.SelectedIndex, True)

                ' Choosing a lote fills the expiry with the date the cache holds for that article
                ' and lote.
                Case ClLote.ColumnIndex
                    ' Caducidad default
                    .Item(ClFechaCad.ColumnIndex).Value = Data.Cache.Cache.Articulos.GetCaducidad(
                        .Item(CldArticulo.ColumnIndex).Value, .Item(ClLote.ColumnIndex).Value, True)

                ' A warehouse change also refreshes the cost in the block further down.
                Case ClAlmacen.ColumnIndex
                    ' Update the availability of Stocks
                    UdpateStockInfo(e.RowIndex)

            End Select

            'Rojo - Precios manual <> Precio tarifa.
            If Preferences.CurrentEmpresa.ColoreaPreciosManuales AndAlso _
                e.ColumnIndex = CldPvp.ColumnIndex Then

                ' With the company option on, a price differing from the article's base price
                ' turns red; an equal price restores the default colour through Color.Empty.
                Dim pvp As Decimal = TArticulos.GetPreciosBase(.Item(CldArticulo.ColumnIndex).DataValue)

                .Item(CldPvp.ColumnIndex).Style.ForeColor = If(pvp = .Item(CldPvp.ColumnIndex).DataValue, Color.Empty, Color.Red)

            End If

            ' Cost is reloaded from the weighted average when units or a stock key changes; the
            ' trigger list names ClVariante while the lookup reads ClIDVariante.
            If e.ColumnIndex.IsOneOf(CldUdsServir.ColumnIndex,
                                     ClAlmacen.ColumnIndex, CldArticulo.ColumnIndex, ClVariante.ColumnIndex,
                                     ClUbicacion.ColumnIndex, ClLote.ColumnIndex) Then

                .Item(CldCoste.ColumnIndex).Value = _
                    TArticulos.GetPMP(.Item(CldArticulo.ColumnIndex).Value,
                                      .Item(ClAlmacen.ColumnIndex).Value,
                                      .Item(ClIDVariante.ColumnIndex).Value,
                                      .Item(ClUbicacion.ColumnIndex).Value,
                                      .Item(ClLote.ColumnIndex).Value,
                                      Nothing,
                                      Nothing)

            End If


        End With

    End Sub

    ' Checks Price margins
    Private Sub DgvArticulos_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) _
        Handles DgvArticulos.RowValidating

        Dim row As DGVRow = DgvArticulos.Rows(e.RowIndex)

        ' New rows and lines with zero or negative units skip the margin check, as do articles for
        ' which the cache returns no minimum margin.
        If row.IsNewRow OrElse row.Cells(CldUdsServir.ColumnIndex).Value <= 0 Then Exit Sub

        Dim MargenMinimo As Decimal? = Data.Cache.Cache.Articulos.MargenMinimo(row.Cells(CldArticulo.ColumnIndex).Value)

        If MargenMinimo IsNot Nothing Then
            Dim Factor As Decimal = Data.Cache.Cache.Articulos.FactorConversion(
                row.Cells(CldArticulo.ColumnIndex).Value,
                row.Cells(ClUdMedida.ColumnIndex).DataValue)

            Dim Importe_Sinimp As Decimal = row.Cells(CldImporte.ColumnIndex).Value
            ' Real cost is unit cost times units times the unit-of-measure factor, e.g. cost 2.50,
            ' 4 units and factor 12 give 120.
            Dim Coste_Real As Decimal = row.Cells(CldCoste.ColumnIndex).Value * row.Cells(CldUdsServir.ColumnIndex).Value * Factor

            Dim DtoGen As Decimal = 0
            Dim Rappel As Decimal = 0
            Dim DtoPP As Decimal = 0

            ' Header discounts come from the HeadKeys entry for the row's checksum, so lines of
            ' different orders use their own DtoGen, DtoPp and Rappel.
            With HeadKeys(row.Cells(ClChecksum.ColumnIndex).Value)
                DtoGen = CDec(.Item("DtoGen"))
                DtoPP = CDec(.Item("DtoPp"))
                Rappel = CDec(.Item("Rappel"))
            End With

            Dim Margen_Bruto As Decimal

            ' Margen_Bruto is read right after this call, which supplies it from real cost, amount
            ' and the three header discounts; the two Nothing arguments are not used here.
            GetCosteslinea(Coste_Real, Importe_Sinimp, Nothing, Nothing, Margen_Bruto, {DtoGen, DtoPP, Rappel})

            ' A margin below the minimum cancels row validation, keeping the user on the row until
            ' amounts are changed.
            If Margen_Bruto < MargenMinimo Then
                MessageBox.Show(
                    [String].Format(
                        "No se respeta el margen mínimo de venta para el artículo {0}: {1}{2}" & "Por favor, revise los importes del documento e inténtelo de nuevo.",
                        row.Cells(CldArticulo.ColumnIndex).Value, row.Cells(CldDescripción.ColumnIndex).Value, vbCrLf),
                    "No se cumple el margen mínimo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If
        End If
    End Sub

    ' Launch Lotes and Ubicaciones enquiries
    Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) _
        Handles DgvArticulos.CellButtonClick

        ' Location and lote buttons open lookups for the clicked row; the other arguments are
        ' passed as they stand.
        Select Case e.ColumnIndex

            Case ClUbicacion.ColumnIndex

                Bases.ShowUbicaciones(Me, String.Empty, e.RowIndex, 0, Nothing)

            Case ClLote.ColumnIndex

                Bases.ShowLotes(Me, String.Empty, e.RowIndex, 0, Nothing)

        End Select

    End Sub

    ' Manage de counter
    Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) _
        Handles DgvArticulos.UpdateSummaryCell

        ' Only the article column's summary cell is set, with the grid row count followed by "
        ' Lineas".
        If e.ColumnIndex = CldArticulo.ColumnIndex Then _
            DgvArticulos.Columns(CldArticulo.ColumnIndex).SummaryCell.Value = DgvArticulos.Rows.Count.ToString & " Lineas"

    End Sub

    ' Buttons 
    ' Grid Filling
    ' After click over Uds en Almacen Show Info about Stock

    Private Sub CmdUdsAlmacen_Click(sender As Object, e As EventArgs) Handles CmdUdsAlmacen.Click

        ' Chequeamos que tengamos al menos Regimen de Iva
        If CmbRegimenIva.SelectedIndex < 0 Then
            ' Every fill button needs a VAT regime first, because the totals recalculated at the
            ' end take its index.
            MessageBox.Show("Seleccione un régimen de IVA válido", "Faltan datos", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The button is off while the fill runs and turned back on at the end, so it cannot be
        ' clicked again mid-fill.
        CmdUdsAlmacen.Enabled = False

        ' Each fill starts from the lines reloaded by LoadLineasPedidos.
        LoadLineasPedidos()

        ' DisableTotales is raised only around the bulk fill and lowered before the loop that
        ' recalculates each header key once.
        DisableTotales = True
        Bases.FillUdsStock()
        DisableTotales = False

        ' Recalculamos el IVA si hay que hacerlo
        For Each Key As Integer In HeadKeys.Keys

            CalculaTotales(Key, CmbRegimenIva.SelectedIndex, True)

        Next

        CmdUdsAlmacen.Enabled = True

    End Sub

    ' Count of all Udspendientes
    Private Sub CmdAll_Click(sender As Object, e As EventArgs) Handles CmdAll.Click

        ' Chequeamos que tengamos al menos Regimen de Iva
        If CmbRegimenIva.SelectedIndex < 0 Then
            MessageBox.Show("Seleccione un régimen de IVA válido", "Faltan datos", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        CmdUdsAlmacen.Enabled = False

        LoadLineasPedidos()

        DisableTotales = True
        ' With AvoidCallStack set, CellValueChanged returns at once, so the amount is computed
        ' directly here and cost comes from one batch query instead of one lookup per cell.
        AvoidCallStack = True

        Dim ColUdsPendiente As Integer = CldUdsPendiente.ColumnIndex
        Dim ColUdsServir As Integer = CldUdsServir.ColumnIndex
        Dim ColPrecioCoste As Integer = CldCoste.ColumnIndex
        Dim ColArticulo As Integer = CldArticulo.ColumnIndex
        Dim ColIdVariante As Integer = ClIDVariante.ColumnIndex
        Dim ColAlmacen As Integer = ClAlmacen.ColumnIndex
        Dim ColUbicacion As Integer = ClUbicacion.ColumnIndex
        Dim ColLote As Integer = ClLote.ColumnIndex

        ' Update del Coste Medio Ponderado y cambio de UdsServir
        Using LinesForPMP As New LinesOnScreen

            For index As Integer = 0 To DgvArticulos.Rows.Count - 1

                With DgvArticulos.Rows(index)

                    ' Si ha cancelado el linea, o es una nueva fila.
                    If .IsNewRow OrElse CBool(.Cells(ClCancelado.ColumnIndex).Value) Then Continue For

                    ' Cancelled and new rows were skipped above; served units copy the pending
                    ' units, e.g. 7 pending gives 7 to serve and an amount recomputed from them.
                    .Cells(ColUdsServir).Value = .Cells(ColUdsPendiente).Value
                    .Cells(CldImporte.ColumnIndex).Value = CalculaImporteLinea(.Cells)

                    ' Each row's stock keys are queued with its grid index so the query result can
                    ' be written back to the right row.
                    LinesForPMP.AddRow(.Cells(ColArticulo).Value, .Cells(ColAlmacen).Value, .Cells(ColUbicacion).Value,
                                       .Cells(ColLote).Value, .Cells(ColIdVariante).Value, index)
                End With

            Next


            ' SortIndex in each result row is the grid index passed to AddRow; a Nothing reader
            ' shows a database error and leaves costs as they were.
            Using Reader As SqlDataReader = TArticulos.GetPmpDataGrid(LinesForPMP, True)

                If Reader Is Nothing Then
                    ShowDbErrorMessage()
                Else

                    While Reader.Read

                        DgvArticulos.Rows(Reader("SortIndex")).Cells(ColPrecioCoste).Value = Reader("PMP")

                    End While
                End If
            End Using
        End Using


        ' Both flags are lowered before the totals loop so later edits recalculate normally.
        DisableTotales = False
        AvoidCallStack = False


        ' Recalculamos el IVA si hay que hacerlo
        For Each Key As Integer In HeadKeys.Keys

            CalculaTotales(Key, CmbRegimenIva.SelectedIndex, True)

        Next

        CmdUdsAlmacen.Enabled = True

    End Sub

    ' Cleanup Uds en Almacen and buttons
    Private Sub CmdNone_Click(sender As Object, e As EventArgs) Handles CmdNone.Click
        ' Chequeamos que tengamos al menos Regimen de Iva
        If CmbRegimenIva.SelectedIndex < 0 Then
            MessageBox.Show("Seleccione un régimen de IVA válido", "Faltan datos", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        CmdUdsAlmacen.Enabled = False

        LoadLineasPedidos()

        ' Unlike the other buttons, this one neither fills units nor recalculates totals after
        ' reloading; it only clears the preview list.
        LstPreview.Items.Clear()

        CmdUdsAlmacen.Enabled = True
    End Sub


    ' Volver
    Private Sub CmdVolver_Click(sender As Object, e As EventArgs) Handles CmdVolver.Click

        ' Error icons are cleared and automatic validation is disabled, so leaving the second
        ' panel does not fire its Validating handlers.
        ErrorProvider.Clear()

        AutoValidate = AutoValidate.Disable

        PnSelecciona.Show()
        PnCreaAlbaran.Hide()
        LstPedidos.Select()

    End Sub

    ' Los Txtboxes que tienen error provider y pueden quedar limpios
    Private Sub ClearErrorText(sender As Object, e As EventArgs) _
        Handles TxtAlmacen.Validated, CmbRegimenIva.Validated, TxtFecha.Validated

        ' One handler serves the three controls and clears the icon of whichever one passed
        ' validation.
        ErrorProvider.SetError(sender, Nothing)

    End Sub


    ' Validación del campo fecha.
    Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtFecha.ValidationFails

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
            ' Only an empty date gets a message; the negative padding moves the icon left by twice
            ' its width plus 2 pixels, against once for TxtAlmacen.
            ErrorProvider.SetIconPadding(TxtFecha, ErrorProvider.Icon.Width * -2 - 2)
            ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub


    ' Validación del campo almacen.
    Private Sub TxtAlmacen_Validating(sender As Object, e As CancelEventArgs) Handles TxtAlmacen.Validating
        ' Actualizar en todas las lineas
        If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then

            ' The bulk update runs only when the text changed and the grid has more than one row;
            ' with the warehouse column hidden no question is asked, otherwise any answer but No
            ' proceeds.
            If Not ClAlmacen.Visible OrElse _
                 MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", _
                                    "¿Actualizar almacén?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) <> DialogResult.No Then

                Dim ColAlmacen As Integer = ClAlmacen.ColumnIndex
                Dim ColNombre As Integer = ClNombreAlmacen.ColumnIndex
                Dim ColArticulo As Integer = CldArticulo.ColumnIndex
                Dim ColVariante As Integer = ClIDVariante.ColumnIndex
                Dim ColPrecioCoste As Integer = CldCoste.ColumnIndex
                Dim ColUbicacion As Integer = ClUbicacion.ColumnIndex
                Dim ColLote As Integer = ClLote.ColumnIndex

                ' Update del Coste Medio Ponderado y cambio de almacén
                Using LinesForPMP As New LinesOnScreen

                    ' AvoidCallStack keeps CellValueChanged from reloading cost and stock info for
                    ' every cell set in the loop; cost comes from the batch query below.
                    AvoidCallStack = True

                    For index As Integer = 0 To DgvArticulos.Rows.Count - 1

                        With DgvArticulos.Rows(index)

                            ' Si es una nueva fila o ya tiene el almacén.
                            If .IsNewRow OrElse .Cells(ColAlmacen).Value = TAlmacenes.ID Then Continue For

                            ' Rows already on TAlmacenes.ID were skipped, so only changed rows are
                            ' queued; the location is reset to the article's default for the new
                            ' warehouse.
                            .Cells(ColAlmacen).Value = TAlmacenes.ID
                            .Cells(ColNombre).Value = TAlmacenes.Nombre
                            .Cells(ColUbicacion).Value = Data.Cache.Cache.Articulos.Ubicacion(.Cells(ColArticulo).Value,
                                                                                               TAlmacenes.ID)

                            LinesForPMP.AddRow(.Cells(ColArticulo).Value, TAlmacenes.ID, .Cells(ColUbicacion).Value,
                                               .Cells(ColLote).Value, .Cells(ColVariante).Value, index)
                        End With

                    Next

                    AvoidCallStack = False

                    Using Reader As SqlDataReader = TArticulos.GetPmpDataGrid(LinesForPMP, True)

                        If Reader Is Nothing Then
                            ' When the query returns no reader the method ends here, leaving costs
                            ' as loaded and not refreshing the stock panel, after showing an error.
                            ShowDbErrorMessage()
                            Return
                        Else

                            While Reader.Read

                                ' SortIndex maps each returned PMP back to the grid row that
                                ' queued it.
                                DgvArticulos.Rows(Reader("SortIndex")).Cells(ColPrecioCoste).Value = _
                                    Reader("PMP")

                            End While
                        End If
                    End Using
                End Using

                ' Stock info is refreshed once for the current row, since the loop suppressed the
                ' per-cell refresh.
                UdpateStockInfo(DgvArticulos.Row)

            End If

        End If

    End Sub


    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtAlmacen.ValidationFails

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
            ' Empty and Advice each set their own message; any other fail reason leaves the error
            ' as it was.
            ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Advice Then
            ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub CmdLotear_Click(sender As Object, e As EventArgs) Handles CmdLotear.Click
        ' The button is off while lotes and expiries are assigned for a sale movement with
        ' DisableTotales raised; totals are then recalculated once per header key.
        CmdLotear.Enabled = False

        DisableTotales = True
        Bases.ValidaLoteYCaducidad(Nothing, True, False, Data.Maestros.Otros.TipoMovimientos.Venta)
        DisableTotales = False

        ' Recalculamos el IVA si hay que hacerlo
        For Each Key As Integer In HeadKeys.Keys

            CalculaTotales(Key, CmbRegimenIva.SelectedIndex, True)

        Next

        CmdLotear.Enabled = True
    End Sub

End Class
End Namespace
