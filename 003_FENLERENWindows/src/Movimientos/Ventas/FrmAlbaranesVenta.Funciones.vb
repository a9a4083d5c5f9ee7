Imports FENLEREN.Data
Imports FENLEREN.Windows.Movimientos.CommonDialogs

Namespace Movimientos.Ventas
Partial Public Class FrmAlbaranesVenta

#Region " Data Members "

    ''' <summary>
    ''' As in FrmPedidosClientes: the advances of this note are listed only while their tab shows.
    ''' </summary>
    Protected Overridable Sub LoadDocuments()
        ' Both payment buttons are disabled before the list is refilled, so neither stays enabled
        ' for a row from the note shown before.
        Me.CmdBorrarPago.Enabled = False
        Me.CmdPrintPayReceipt.Enabled = False
        If Me.MoreDataTabControl.SelectedTab Is Me.TbpAnticipos Then
            ' The advances are looked up by the kind "Albaran" and the text in IDTextBox. When
            ' another tab is selected, LstAnticipos is not cleared and keeps what it already held.
            TEntregas.LoadEntregas("Albaran", Me.IDTextBox.Text, Me.LstAnticipos)
        End If
    End Sub

    ''' <summary>
    ''' An invoiced note is read-only: its header, lines and totals can no longer change.
    ''' </summary>
    Protected Overridable Sub EnableForm(ByVal RO As Boolean)
        ' When RO is True, each text box set here becomes read-only and its search button or combo
        ' is disabled. A locked field therefore cannot be changed through its lookup either.
        Me.TxtFecha.ReadOnly = RO
        Me.TxtRef.ReadOnly = RO

        Me.TxtCliente.ReadOnly = RO
        Me.CmdBuscaCliente.Enabled = Not RO
        Me.TxtDelegacion.ReadOnly = RO
        Me.CmdBuscaDelegacion.Enabled = Not RO
        Me.TxtVendedor.ReadOnly = RO
        Me.CmdBuscaVendedor.Enabled = Not RO
        Me.TxtAlmacen.ReadOnly = RO
        Me.CmdBuscaAlmacen.Enabled = Not RO
        ' CmdCentimo.Value feeds Bases.RequiredValues.Centimo in CalculaTotales, so it is locked
        ' together with the other inputs to the totals.
        Me.CmdCentimo.Enabled = Not RO

        Me.DgvArticulos.ReadOnly = RO

        ' CalculaTotales passes these payment, rate and discount values into Bases. Locking them
        ' keeps the stored totals from being recomputed with new inputs.
        Me.TxtFPago.ReadOnly = RO
        Me.CmdBuscaFPago.Enabled = Not RO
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
        Me.CmbRegimenIva.Enabled = Not RO
        Me.CmbIvaPortes.Enabled = Not RO
        Me.CmbTipoPortes.Enabled = Not RO
        Me.TxtPortes.ReadOnly = RO

        Me.TxtCodPostalEnvio.ReadOnly = RO
        Me.CmdSearchPoblacionEnvio.Enabled = Not RO
        Me.CmbPoblacionEnvio.Enabled = Not RO
        Me.CmbProvinciaEnvio.Enabled = Not RO

        ' Deletion follows the same flag, which EnableForm() sets to True when
        ' TAlbaranesVenta.Factura is not empty.
        Me.CmdDelete.Enabled = Not RO
    End Sub

#End Region

#Region "Funciones varias"

    Protected Friend Overridable Sub CalculaMargenes()
        ' When the company does not show margins, the cells are not recalculated, and the
        ' constructor hides ClMrgNeto and ClMrgPmp.
        If GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not lRow.IsNewRow Then
                    ' Unit price from amount / units, so line discounts count; zero units give 0.
                    Dim lPrice As Object = If(lRow.Cells(ClUds).Value = 0, 0, lRow.Cells(ClImporte).Value / lRow.Cells(ClUds).Value)
                    ' This is the margin on the sale price. For example, price 10 and cost 8 give
                    ' (10 - 8) * 100 / 10 = 20.00, rounded to two decimals with halves away from
                    ' zero. A zero price gives 0 instead of dividing by zero.
                    lRow.Cells(ClMrgNeto).Value = If(lPrice = 0, 0, System.Math.Round(((lPrice - lRow.Cells(ClCoste).Value) * 100) / (lPrice), 2, MidpointRounding.AwayFromZero))
                    ' This is the markup on cost. With the same numbers it gives (10 - 8) * 100 /
                    ' 8 = 25.00. A zero cost gives 0.
                    lRow.Cells(ClMrgPmp).Value = If(lRow.Cells(ClCoste).Value = 0, 0, System.Math.Round(((lPrice - lRow.Cells(ClCoste).Value) * 100) / (lRow.Cells(ClCoste).Value), 2, MidpointRounding.AwayFromZero))
                End If
            Next
        End If
    End Sub

    Protected Friend Overridable Sub ColoreaPreciosVenta()
        ' This only ever sets red. Rows whose price matches the base price keep whatever colour
        ' they already had.
        If GlobalCompoments.Preferences.CurrentEmpresa.ColoreaPreciosManuales Then
            Dim lLines As New SqlDataTypes.LinesOnScreen()
            For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                If Not lRow.IsNewRow Then
                    ' All articles go in one request. Each line carries only the article ID, with
                    ' empty strings and zero for the other values.
                    lLines.AddRow(lRow.Cells(ClArticulo).DataValue, String.Empty, String.Empty, 0@)
                End If
            Next
            Dim lPreciosBase As Dictionary(Of String, Decimal) = TArticulos.GetPreciosBase(lLines)
            ' A Nothing result is treated as a database error: the message is shown and no cell is
            ' coloured.
            If lPreciosBase Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
            Else
                For Each lRow As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    If Not lRow.IsNewRow Then
                        Dim lArt As String = lRow.Cells(ClArticulo).DataValue
                        ' Red: the article has no base price or the line price differs from it.
                        If Not lPreciosBase.ContainsKey(lArt) OrElse lPreciosBase.Item(lArt) <> lRow.Cells(ClPrecio).DataValue Then
                            lRow.Cells(ClPrecio).Style.ForeColor = Drawing.Color.Red
                        End If
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#Region " Menus & ContextMenus "

    Protected Overridable Sub EditaTextoLinea()
        ' The dialog works on the current row and opens preloaded with that row's description and
        ' VAT code.
        Dim DlgLinea As New DlgLineaVenta
        DlgLinea.TxtTexto.Text = CStr(Me.DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
        DlgLinea.CmbIva.IdValue = CStr(Me.DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value)
        ' The dialog is owned by this form's Owner. Any result other than OK leaves the row, the
        ' totals and the Modified flag unchanged.
        If DlgLinea.ShowDialog(Me.Owner) = DialogResult.OK Then
            Me.DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = DlgLinea.TxtTexto.Text
            Me.DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = DlgLinea.CmbIva.IdValue
            ' A new VAT code changes the line's tax, so the totals are recomputed before the form
            ' is flagged as modified.
            CalculaTotales()
            Me.Modified = True
        End If
        DlgLinea.Dispose()
    End Sub

#End Region

#Region "CP-Población e IBAN"

    Private Sub CmdSearchPobla_Click(sender As Object, e As EventArgs) Handles CmdSearchPobla.Click
        ' If validation of the focused control fails, the search is not opened.
        If Validate() = False Then Exit Sub
        ' SearchPoblacion reads this Tag to know which address to fill.
        CmdSearchPobla.Tag = "Normal"
        TxtCodPostal.Select()
        TPoblaciones.Search()
    End Sub

    Private Sub CmdSearchPoblacionEnvio_Click(sender As Object, e As EventArgs) Handles CmdSearchPoblacionEnvio.Click
        If Validate() = False Then Exit Sub
        ' Both addresses share this one Tag on CmdSearchPobla. Any value other than "Normal" sends
        ' the result to the shipping fields.
        CmdSearchPobla.Tag = "Envío"
        TxtCodPostalEnvio.Select()
        TPoblaciones.Search()
    End Sub

    Private Sub SearchPoblacion(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' Handled is set before the empty check, so a search that returns no item is still marked
        ' as handled.
        e.Handled = True
        ' No item picked means neither address is changed.
        If e.Item Is Nothing Then Exit Sub
        ' SubItems 1 to 3 hold postal code, town and province.
        If CmdSearchPobla.Tag = "Normal" Then
            TxtCodPostal.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        Else
            TxtCodPostalEnvio.Text = e.Item.SubItems(1).Text
            CmbPoblacionEnvio.Text = e.Item.SubItems(2).Text
            CmbProvinciaEnvio.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Private Sub CmdEditaIBAN_Click(sender As Object, e As EventArgs) Handles CmdEditaIBAN.Click
        ' The dialog starts from the current IBAN text, and only OK writes its result back. Using
        ' disposes the dialog on every path, including the early Exit Sub.
        Using vDlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(CmbIBAN.Text())
            If vDlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            CmbIBAN.Text = vDlg.IbanResultado
        End Using
    End Sub

#End Region

End Class
End Namespace
