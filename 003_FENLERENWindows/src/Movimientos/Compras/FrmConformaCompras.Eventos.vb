' Drives a purchase-invoice dialog in which items from LstAlbaranes are checked against the
' amounts typed for them in DgvParciales, and the invoice lines in DgvDetalle carry base, tax and
' total amounts. Typing a partial amount checks or unchecks the selected list item, ties every
' checked item to the VAT regime shown in CmbRegimenIva, and then calls RecalculaBases. A change
' to the amount or to a newly valid payment method calls RecalculaVencimientos. The IgnoreValue
' and IgnoreCheck flags let grid updates and programmatic check changes tell themselves apart, and
' toolbar buttons are reachable from function keys.
Imports Pribeza
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Docui
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Maestros.Conta
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Movimientos.Compras
Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Compras
Partial Public Class FrmConformaCompras
    Inherits BaseDialog

    ''' <summary>
    ''' Only edits to the ClDocConforma column count, and only while IgnoreValue is off; every
    ''' partial row is summed, so the sum is the amount being conformed for the selected item.
    ''' </summary>
    Private Sub DgvParciales_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvParciales.CellValueChanged
        If (Not IgnoreValue AndAlso e.ColumnIndex = ClDocConforma.ColumnIndex) Then
            ' The partial rows belong to the first selected list item, so an item must be selected
            ' when this runs.
            Dim intIndex As Integer = LstAlbaranes.SelectedIndices(0)
            Dim decConformando As Decimal = 0
            For Each row As DGVRow In DgvParciales.Rows
                decConformando += row.Cells(ClDocConforma).Value
            Next
            ' Once any item is checked, the selected item must share CmbRegimenIva's regime;
            ' otherwise the cell is flagged and nothing below runs.
            If (LstAlbaranes.VirtualCheckedIndices.Count > 0 AndAlso CmbRegimenIva.SelectedIndex <> LstAlbaranes.GetVirtualValue(intIndex, "RegimenIva")) Then
                DgvParciales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se pueden combinar elementos con un régimen de IVA distinto."
                Exit Sub
            Else
                DgvParciales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                ' When the check passes, the item's regime is copied into the combo, so the first
                ' item conformed sets the regime the others must match.
                CmbRegimenIva.SelectedIndex = LstAlbaranes.GetVirtualValue(intIndex, "RegimenIva")
            End If
            ' IgnoreCheck is raised only around the programmatic check, so code that tests it can
            ' tell this change is not the user's.
            IgnoreCheck = True
            Dim ItemDocumento As ListViewItem = LstAlbaranes.GetVirtualItem(LstAlbaranes.SelectedIndices(0))
            ' The item is checked exactly when its conformed sum is non-zero.
            LstAlbaranes.SetVirtualItemCheck(LstAlbaranes.SelectedIndices(0), (decConformando <> 0D))
            IgnoreCheck = False
            ' Example: with 100 pending in the summary cell, conforming 40 colours the item salmon
            ' as partial, while 100 or 0 clears the colour.
            If (decConformando <> ClDocPdte.SummaryCell.Value) AndAlso decConformando <> 0 Then
                ItemDocumento.BackColor = Color.LightSalmon
            Else
                ItemDocumento.BackColor = Color.Empty
            End If
            RecalculaBases()
        End If
    End Sub

    Private Sub DgvParciales_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvParciales.CellValidating
        ' Zero is never rejected, so an amount can always be cleared; any non-zero value in any
        ' column gets the same regime check as above.
        If (e.NewValue <> 0) Then
            Dim intIndex As Integer = LstAlbaranes.SelectedIndices(0)
            If (LstAlbaranes.VirtualCheckedIndices.Count > 0 AndAlso CmbRegimenIva.SelectedIndex <> LstAlbaranes.GetVirtualValue(intIndex, "RegimenIva")) Then
                DgvParciales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se pueden combinar elementos con un régimen de IVA distinto."
                ' Cancelling keeps the cell in edit until the value is changed.
                e.Cancel = True
                GoTo DoNothing
            End If
        End If
DoNothing:
    End Sub

    Private Sub CmbTipoFactura_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbTipoFactura.Validating
        If CmbRegimenIva.SelectedIndex >= 0 AndAlso CmbTipoFactura.SelectedIndex >= 0 Then
            ' The combos' indexes are read as the regime and invoice-type values.
            Dim rgm As Byte = CByte(CmbRegimenIva.SelectedIndex)
            Dim fct As TiposFacturasRecibidas = CType(CByte(CmbTipoFactura.SelectedIndex), TiposFacturasRecibidas)
            ' Under the DUA regime only invoice-type indexes 0 and 1 are allowed; index 2, for
            ' example, cancels leaving the combo.
            If (rgm = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.DUA AndAlso fct > 1) Then
                ' The negative padding draws the error icon over the combo instead of beside it.
                ErrorProvider.SetIconPadding(sender, -40)
                e.Cancel = True
                ErrorProvider.SetError(sender, "No es posible combinar el tipo de Factura seleccionado con una auto-factura del DUA")
                GoTo DoNothing
            End If
        End If
DoNothing:
    End Sub

    Private Sub DgvParciales_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvParciales.CellValidated
        ' Any error text, including the regime message set while validating, is cleared once the
        ' cell passes validation.
        DgvParciales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvDetalle_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvDetalle.CellValueChanged
        Dim cells As DGVCellCollection = DgvDetalle.Rows(e.RowIndex).Cells
        If e.ColumnIndex = ClBase.ColumnIndex Then
            ' Each amount is base times percentage over 100, rounded to cents away from zero: base
            ' 10.50 at 21% gives 2.205, stored as 2.21.
            cells(ClImpIVA).Value = System.Math.Round((cells(ClBase).Value * cells(ClPrcIVA).Value) / 100, 2, MidpointRounding.AwayFromZero)
            cells(ClImpReq).Value = System.Math.Round((cells(ClBase).Value * cells(ClPrcReq).Value) / 100, 2, MidpointRounding.AwayFromZero)
            cells(ClImpIRPF).Value = System.Math.Round((cells(ClBase).Value * cells(ClPrcIRPF).Value) / 100, 2, MidpointRounding.AwayFromZero)
        End If
        ' With non-deductible VAT, the non-deductible amount follows the VAT plus surcharge
        ' whenever either changes.
        If Not ChkDeducible.Checked AndAlso e.ColumnIndex.IsOneOf(ClImpIVA.ColumnIndex, ClImpReq.ColumnIndex) Then
            cells(ClNoDeducible).Value = cells(ClImpIVA).Value + cells(ClImpReq).Value
        End If
        If e.ColumnIndex.IsOneOf(ClBase.ColumnIndex, ClImpIVA.ColumnIndex, ClImpReq.ColumnIndex, ClRetencion.ColumnIndex, ClImpIRPF.ColumnIndex) Then
            ' Total is base plus retention plus IRPF, with VAT and surcharge added only for regime
            ' indexes 0 and 1.
            cells(ClImpTotal).Value = cells(ClBase).Value +
                If(CmbRegimenIva.SelectedIndex < 2, cells(ClImpIVA).Value + cells(ClImpReq).Value, 0) +
                cells(ClRetencion).Value +
                cells(ClImpIRPF).Value
            If Not ChkDeducible.Checked AndAlso CmbRegimenIva.SelectedIndex < 2 Then
                cells(ClNoDeducible).Value = cells(ClImpIVA).Value + cells(ClImpReq).Value
            End If
        End If
    End Sub

    Private Sub ChkDeducible_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkDeducible.CheckedChanged
        For Each row As DGVRow In DgvDetalle.Rows
            ' The blank new row is there from the start, before the grid has its columns (the designer checks the box first): no line to recompute.
            If row.IsNewRow Then Continue For
            If (ChkDeducible.Checked) Then
                ' Checking the box zeroes the non-deductible amount on every line; clearing it
                ' sets it back to VAT plus surcharge.
                row.Cells(ClNoDeducible).Value = 0D
            Else
                row.Cells(ClNoDeducible).Value = row.Cells(ClImpIVA).Value + row.Cells(ClImpReq).Value
            End If
        Next
    End Sub

    Private Sub DgvDetalle_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvDetalle.CellValidationFails
        If e.ColumnIndex = ClCCoste.ColumnIndex Then
            ' Only the cost-centre column gets a message here; other failed cells get no error
            ' text.
            DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El centro de coste indicado no existe"
        End If
    End Sub

    Private Sub DgvDetalle_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvDetalle.CellValidated
        DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub TxtImporte_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtImporte.ValueChanged
        RecalculaVencimientos()
    End Sub

    Private Sub TxtFormaPago_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFormaPago.Validating
        ' AndAlso keeps the payment-method lookup from running unless the text differs from its
        ' last value, and due dates are rebuilt only when the lookup finds the method.
        If (TxtFormaPago.LastValue <> TxtFormaPago.Text AndAlso TFPagos.Read(TxtFormaPago.Text) AndAlso TFPagos.Found()) Then
            RecalculaVencimientos()
        End If
    End Sub

    Private Sub TsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsClear.Click
        TxtProveedor.Clear()
        TxtFormaPago.Clear()
        TxtComentario.Clear()
        TxtDocumento.Clear()
        TxtFactura.Clear()
        ' All three dates go back to today rather than to blank.
        TxtFechaFra.DateValue = Today
        TxtFechaOperacion.DateValue = Today
        TxtFechaContable.DateValue = Today
        TxtImporte.Value = 0D
        DgvDetalle.Rows.Clear()
        DgvParciales.Rows.Clear()
        DgvVencimientos.Rows.Clear()
        ' Passing Nothing empties the virtual list, which also drops every checked item.
        LstAlbaranes.SetVirtualData(Nothing)
        TxtProveedor.Select()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New KeyEventArgs(keyData)
        ' Shift+F3 is tested first; KeyCode ignores modifiers, so F4 and F5 act with or without
        ' Shift, Ctrl or Alt.
        If e.Shift AndAlso e.KeyCode = Keys.F3 Then
            TsSearch.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F2 AndAlso ActiveControl Is LstAlbaranes Then
            TsEdit.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F4 Then
            TsClear.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F5 Then
            TsExecute.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub TsEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEdit.Click
        If LstAlbaranes.SelectedIndices.Count = 0 Then Exit Sub
        Dim root As ListViewItem = LstAlbaranes.GetVirtualItem(LstAlbaranes.SelectedIndices(0))
        ' The first column tells a delivery note ("Alb") from any other item, which is opened in
        ' the returns form.
        If root.Text = "Alb" Then
            Dim frmAlbCom As FrmAlbaranesCompra = CType(Tools.ShowForm(GetType(FrmAlbaranesCompra)), FrmAlbaranesCompra)
            If Not frmAlbCom Is Nothing Then
                frmAlbCom.IDTextBox.Text = root.SubItems(ClNumDocumento.Index).Text
                ' Validating the ID box after filling in the number makes the opened form load
                ' that document.
                frmAlbCom.IDTextBox.Validar()
                ' SaveDocumentDialog is attached to each form shown, so this dialog runs it when
                ' the edited document is saved.
                AddHandler frmAlbCom.DBSaveCompleted, AddressOf Me.SaveDocumentDialog
            End If
        Else
            Dim frmDevCom As FrmDevolucionesCompra = CType(Tools.ShowForm(GetType(FrmDevolucionesCompra)), FrmDevolucionesCompra)
            If Not frmDevCom Is Nothing Then
                frmDevCom.IDTextBox.Text = root.SubItems(ClNumDocumento.Index).Text
                frmDevCom.IDTextBox.Validar()
                AddHandler frmDevCom.DBSaveCompleted, AddressOf Me.SaveDocumentDialog
            End If
        End If
    End Sub

End Class
End Namespace
