Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos

Namespace Movimientos.Produccion
Partial Public Class FrmPartesProduccion

    ' Validation messages and line handlers of the production report, after FrmOrdenesProduccion
    ' (header) and FrmFormulasEscandallo (component and by-product grids).

#Region "Cabecera"

    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtAlmacen.Validated, TxtArticulo.Validated, TxtCentro.Validated, TxtFecha.Validated, _
        TxtFechaFinMaq.Validated, TxtFechaFinOp.Validated, TxtFechaIniMaq.Validated, TxtFechaIniOp.Validated, _
        TxtMaquina.Validated, TxtOperario.Validated, TxtOrdenProduccion.Validated, TxtVariante.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub Codigo_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles _
        TxtAlmacen.ValidationFails, TxtArticulo.ValidationFails, TxtCentro.ValidationFails, TxtMaquina.ValidationFails, _
        TxtOrdenProduccion.ValidationFails, TxtVariante.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio")
        Else
            ErrorProvider.SetError(CType(sender, Control), "El código proporcionado no existe en la base de datos")
        End If
    End Sub

    Private Sub FechaHora_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles _
        TxtFecha.ValidationFails, TxtFechaFinOp.ValidationFails, TxtFechaIniMaq.ValidationFails, TxtFechaIniOp.ValidationFails, _
        TxtHoraFinMaq.ValidationFails, TxtHoraFinOp.ValidationFails, TxtHoraIniMaq.ValidationFails, TxtHoraIniOp.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio")
        Else
            ErrorProvider.SetError(CType(sender, Control), "El valor indicado no es una fecha u hora válida")
        End If
    End Sub

    Private Sub TxtArticulo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtArticulo.Validating
        If TArticulos.Read(TxtArticulo.Text) AndAlso TArticulos.Found Then
            ' The unit of measure is reset only when the item code changes, so a unit chosen by
            ' hand survives revalidating the same code.
            If TxtArticulo.LastValue <> TArticulos.ID Then
                CmbUndMedida.DataBaseValue = TArticulos.UndMedida
            End If
        End If
    End Sub

#End Region

#Region "Consumos y subproductos"

    Private Sub DGVConsumos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.CellValidated
        DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DGVSubProductos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.CellValidated
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DGVConsumos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVConsumos.CellValidationFails
        DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = LineaErrorText(e, ClCoArticulo, ClCoVariante, ClCoAlmacen, ClCoUndMedida)
    End Sub

    Private Sub DGVSubProductos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVSubProductos.CellValidationFails
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = LineaErrorText(e, ClSuArticulos, ClSuVariante, ClSuAlmacen, ClSuUndMedida)
    End Sub

    Private Function LineaErrorText(ByVal e As CellValidationFailsEventArgs, ByVal Articulo As DGVColumn, ByVal Variante As DGVColumn, ByVal Almacen As DGVColumn, ByVal UndMedida As DGVColumn) As String
        Select Case e.ColumnIndex
            Case Articulo.ColumnIndex
                If e.FailReason = ValidationFailsReason.IsRequired Then Return "El Código de Artículo es un campo obligatorio."
                Return "El Código Artículo que ha indicado no existe en la base de datos."
            Case Variante.ColumnIndex
                Return "El código de variante que ha indicado no existe en la base de datos"
            Case Almacen.ColumnIndex
                If e.FailReason = ValidationFailsReason.IsRequired Then Return "El Código de Almacén es un campo obligatorio."
                Return "El Código de Almacén que ha indicado no existe en la base de datos."
            Case UndMedida.ColumnIndex
                Return "La unidad de medida es un campo obligatorio"
        End Select
        Return "El valor indicado no es válido."
    End Function

    ''' <summary>
    ''' A line total is units by cost; any change to either refreshes the report's net cost
    ''' (RecalculaCosteNeto adds the components and subtracts the by-products).
    ''' </summary>
    Private Sub DGVConsumos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.CellValueChanged
        If e.ColumnIndex = ClCoUnidades.ColumnIndex OrElse e.ColumnIndex = ClCoCoste.ColumnIndex Then
            With DGVConsumos.Rows(e.RowIndex)
                .Cells(ClCoTotal).Value = CDec(.Cells(ClCoUnidades).Value) * CDec(.Cells(ClCoCoste).Value)
            End With
        ElseIf e.ColumnIndex = ClCoTotal.ColumnIndex Then
            RecalculaCosteNeto()
        End If
    End Sub

    Private Sub DGVSubProductos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.CellValueChanged
        If e.ColumnIndex = ClSuUnidades.ColumnIndex OrElse e.ColumnIndex = ClSuCoste.ColumnIndex Then
            With DGVSubProductos.Rows(e.RowIndex)
                .Cells(ClSuTotal).Value = CDec(.Cells(ClSuUnidades).Value) * CDec(.Cells(ClSuCoste).Value)
            End With
        ElseIf e.ColumnIndex = ClSuTotal.ColumnIndex Then
            RecalculaCosteNeto()
        End If
    End Sub

    ''' <summary>
    ''' A removed component line no longer costs: its total leaves the net cost (the row is still in the grid while
    ''' this runs, so RecalculaCosteNeto would count it), as the other documents recompute their totals.
    ''' </summary>
    Private Sub DGVConsumos_RowRemoving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DGVConsumos.RowRemoving
        TxtCosteNeto.Value = TxtCosteNeto.Value.GetValueOrDefault() - CDec(DGVConsumos.CurrentRow.Cells(ClCoTotal).Value)
    End Sub

    Private Sub DGVConsumos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVConsumos.Enter
        ' Variant lookups of the components follow the current row's article.
        TCOVariantes.Articulo = CStr(DGVConsumos.Rows(DGVConsumos.Row).Cells(ClCoArticulo).Value)
    End Sub

    Private Sub DGVConsumos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.RowEnter
        TCOVariantes.Articulo = CStr(DGVConsumos.Rows(e.RowIndex).Cells(ClCoArticulo).Value)
    End Sub

    Private Sub DGVSubProductos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSubProductos.Enter
        TSUVariantes.Articulo = CStr(DGVSubProductos.Rows(DGVSubProductos.Row).Cells(ClSuArticulos).Value)
    End Sub

    Private Sub DGVSubProductos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.RowEnter
        TSUVariantes.Articulo = CStr(DGVSubProductos.Rows(e.RowIndex).Cells(ClSuArticulos).Value)
    End Sub

    Private Sub DGVConsumos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) Handles DGVConsumos.UpdateSummaryCell
        If e.ColumnIndex = ClCoArticulo.ColumnIndex Then
            DGVConsumos.Columns(ClCoArticulo.ColumnIndex).SummaryCell.Value = (DGVConsumos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

    Private Sub DGVSubProductos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) Handles DGVSubProductos.UpdateSummaryCell
        If e.ColumnIndex = ClSuArticulos.ColumnIndex Then
            DGVSubProductos.Columns(ClSuArticulos.ColumnIndex).SummaryCell.Value = (DGVSubProductos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

    ' The lot and location buttons list the stock to pick from, after FrmMovimientosAlmacen: consumptions leave the
    ' warehouse (factor -1), by-products enter it (factor 1).
    Private Sub DGVConsumos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DGVConsumos.CellButtonClick
        Select Case e.ColumnIndex
            Case Me.ClCoUbicacion.ColumnIndex
                Me.BasesConsumos.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, -1, Nothing)
            Case Me.ClCoLote.ColumnIndex
                Me.BasesConsumos.ShowLotes(Me, Me.DB.ID, e.RowIndex, -1, Nothing)
        End Select
    End Sub

    Private Sub DGVSubProductos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DGVSubProductos.CellButtonClick
        Select Case e.ColumnIndex
            Case Me.ClSuUbicacion.ColumnIndex
                Me.BasesSubProductos.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, 1, Nothing)
            Case Me.ClSuLote.ColumnIndex
                Me.BasesSubProductos.ShowLotes(Me, Me.DB.ID, e.RowIndex, 1, Nothing)
        End Select
    End Sub

    Private Sub DGVConsumos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DGVConsumos.CellValidating
        Select Case e.ColumnIndex
            Case ClCoArticulo.ColumnIndex
                Me.ValidateArticuloConsumo(e)
            Case ClCoVariante.ColumnIndex
                Me.ValidateVarianteConsumo(e)
        End Select
    End Sub

    Private Sub DGVSubProductos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DGVSubProductos.CellValidating
        Select Case e.ColumnIndex
            Case ClSuArticulos.ColumnIndex
                Me.ValidateArticuloSubProducto(e)
            Case ClSuVariante.ColumnIndex
                Me.ValidateVarianteSubProducto(e)
        End Select
    End Sub

    Private Sub ValidateArticuloConsumo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
      If e.NewValue <> String.Empty Then
        Dim ID As String = e.NewValue
        ' The padded ID is used only by the code lookup. The barcode lookup gets the raw entry. With
        ' fixed-length codes of 6 characters, "123" becomes "000123".
        If Preferences.CurrentEmpresa.CdArFixed Then ID = ID.PadLeft(Preferences.CurrentEmpresa.CdArChars, CChar("0"))
        Dim Cantidad As Decimal = Nothing
        Dim UndMedida As String = String.Empty
        Dim Variante As String = Nothing
        Dim Lote As String = String.Empty
        Dim Caducidad As Date? = Nothing

        Validations.UnPackEan128(e.NewValue, Lote, Caducidad)
        ' The barcode lookup runs first. Because of OrElse, the plain code lookup runs only when the
        ' barcode lookup returns False. The barcode path can also supply the unit, variant and
        ' quantity.
        If TCOArticulos.ReadByBarcode(e.NewValue, UndMedida, Variante, Cantidad) OrElse _
            TCOArticulos.Read(ID) Then
          ' Found, not the Read result, decides whether the article exists.
          If Not TCOArticulos.Found Then
            DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
            e.Cancel = True
            e.Handled = True
          Else
            ' The cell stores the article's own ID even when a barcode was typed.
            e.NewValue = TCOArticulos.ID
            e.Handled = True
            ' The cell already holds the resolved ID, so cancelling keeps focus on that value with
            ' the obsolete error shown.
            If TCOArticulos.Obsoleto = Obsolescencias.Obsoleto Then
              DGVConsumos.Rows(e.RowIndex).Cells(ClCoArticulo).ErrorText = "El artículo indicado está marcado como obsoleto."
              e.Cancel = True
            Else
              With DGVConsumos.Rows(e.RowIndex)
                ' si se cambia el Articulo o la Variante
                If (.Cells(ClCoArticulo).Value) <> e.NewValue OrElse _
                    (Variante IsNot Nothing AndAlso .Cells(ClCoVariante).DataValue <> Variante) Then
                  .Cells(ClCoDescripcionArticulos).Value = TCOArticulos.ComputedName
                  If Preferences.CurrentEmpresa.GestionaVariantes Then
                    ' The variant table must be scoped to the new article before reading, or the
                    ' variant would be looked up under the previous row's article.
                    TCOVariantes.Articulo = e.NewValue
                    TCOVariantes.Read(Variante)
                    .Cells(ClCoVariante).DataValue = Variante
                    .Cells(ClCoDescripcionVariante).DataValue = TCOVariantes.Nombre
                  End If
                  ' A unit carried by the barcode takes precedence over the article's default unit.
                  .Cells(ClCoUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), Me.TCOArticulos.UndMedida, UndMedida)
                  ' Cantidad starts at 0 (Nothing for Decimal). Unless the barcode lookup sets it,
                  ' the quantity is reset to 0.
                  .Cells(ClCoUnidades).Value = Cantidad
                End If
              End With
            End If
          End If
        End If
      End If
    End Sub

    Private Sub ValidateVarianteConsumo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
      ' An empty variant skips every check, so a blank variant is accepted.
      If e.NewValue <> String.Empty Then
        ' Variant codes are left-padded to two characters: "5" becomes "05". Longer entries are
        ' unchanged.
        TCOVariantes.Read(e.NewValue.ToString.PadLeft(2, CChar("0")))
        e.Handled = True
        If Not TCOVariantes.Found Then
          DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
          e.Cancel = True
        Else
          If TCOVariantes.Obsoleto = Obsolescencias.Obsoleto Then
            DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
            e.Cancel = True
          Else
            DGVConsumos.Rows(e.RowIndex).Cells(ClCoDescripcionVariante).Value = TCOVariantes.Nombre
            ' The cell is replaced with the stored variant ID rather than the typed text.
            e.NewValue = TCOVariantes.ID
          End If
        End If
      End If
    End Sub

    Private Sub ValidateArticuloSubProducto(ByRef e As DGVCellValidatingEventArgs)

        ' An empty value is accepted without any lookup.
        If e.NewValue = String.Empty Then Exit Sub

        Dim CdAr As String = CStr(e.NewValue)
        If GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then
            ' When the company uses fixed-length codes, input is zero-padded, e.g. "123" with 6
            ' chars becomes "000123".
            CdAr = CdAr.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
        End If

        Dim Unds As Decimal = 0
        Dim UndMedida As String = String.Empty
        Dim ValorVariante As String = Nothing
        Dim Lote As String = String.Empty
        Dim Caducidad As Date? = Nothing

        Validations.Validations.UnPackEan128(e.NewValue, Lote, Caducidad)

        ' A barcode lookup is tried first on the raw input, which can also supply a unit, a
        ' variant and a quantity. Only if that fails is the article read by its (possibly padded)
        ' code.
        If TSUArticulos.ReadByBarcode(e.NewValue, UndMedida, ValorVariante, Unds) OrElse _
           TSUArticulos.Read(CdAr) Then
            If Not TSUArticulos.Found Then
                DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                e.Cancel = True
                e.Handled = True
                Exit Sub
            End If
            ' The cell stores the article ID, not the typed barcode or code.
            e.NewValue = TSUArticulos.ID
            e.Handled = True
            ' The ID is already written into NewValue; cancelling keeps the user in the cell until
            ' a non-obsolete article is given.
            If TSUArticulos.Obsoleto = Data.Maestros.Articulos.Obsolescencias.SiArticuloEstaObsoleto Then
                DGVSubProductos.Rows(e.RowIndex).Cells(ClSuArticulos).ErrorText = "El artículo indicado está marcado como obsoleto."
                e.Cancel = True
                Exit Sub
            End If
            With DGVSubProductos.Rows(e.RowIndex)
                ' Fields are refilled only when the article changes or the barcode brings a
                ' different variant, so unit and quantity edits on an unchanged row are kept.
                If .Cells(ClSuArticulos).Value <> e.NewValue OrElse _
                    (Not ValorVariante Is Nothing AndAlso .Cells(ClSuVariante).DataValue <> ValorVariante) Then
                    .Cells(ClSuDescripcionArticulo).Value = TSUArticulos.ComputedName
                    If GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                        TSUVariantes.Articulo = CStr(e.NewValue)
                        TSUVariantes.Read(ValorVariante)
                        .Cells(ClSuVariante).DataValue = ValorVariante
                        .Cells(ClSuDescripcionVariante).DataValue = TSUVariantes.Nombre
                    End If
                    ' A unit from the barcode takes precedence over the article's default unit.
                    .Cells(ClSuUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TSUArticulos.UndMedida, UndMedida)
                    .Cells(ClSuUnidades).Value = Unds
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Mirrors ValidateVarianteConsumo for the by-products grid, including the two-character padding.
    ''' </summary>
    Private Sub ValidateVarianteSubProducto(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
      If e.NewValue <> String.Empty Then
        TSUVariantes.Read(e.NewValue.ToString.PadLeft(2, CChar("0")))
        e.Handled = True
        If Not TSUVariantes.Found Then
          DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
          e.Cancel = True
        Else
          If TSUVariantes.Obsoleto = Obsolescencias.Obsoleto Then
            DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
            e.Cancel = True
          Else
            DGVSubProductos.Rows(e.RowIndex).Cells(ClSuDescripcionVariante).Value = TSUVariantes.Nombre
            e.NewValue = TSUVariantes.ID
          End If
        End If
      End If
    End Sub

#End Region

End Class
End Namespace
