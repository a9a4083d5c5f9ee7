' Supports the production-formula editing form: it validates article codes typed into the
' sub-products grid, sets which variant cells can be edited after a record loads, and duplicates
' the current formula under a new code. The sub-product rows are resolved through
' TArticulosSubProducto and TVariantesSubProducto. TVariantesFabricar is kept pointed at the
' article in TxtArticulo, both on load and on every text change. Cloning needs a saved, found
' record before CopyTo runs.
Imports System.ComponentModel
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Articulos

Namespace Maestros.Produccion
Partial Public Class FrmFormulasEscandallo
    Inherits Components.BaseWindow

#Region "Eventos DGVSubProductos"

    ''' <summary>
    ''' e is passed ByRef, so the NewValue swap and the Cancel and Handled flags reach the caller.
    ''' An empty value is accepted without any lookup.
    ''' </summary>
    Private Sub ValidateArticuloSP(ByRef e As DGVCellValidatingEventArgs)

        If e.NewValue = String.Empty Then Exit Sub

        Dim CdAr As String = CStr(e.NewValue)
        ' When codes are fixed-width, the code is zero-padded on the left. With CdArChars = 6,
        ' "45" becomes "000045". This padded code only feeds Read, and the barcode lookup uses the
        ' raw value.
        If GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then
            CdAr = CdAr.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
        End If

        Dim Unds As Decimal = 0
        Dim UndMedida As String = String.Empty
        Dim ValorVariante As String = Nothing
        Dim Lote As String = String.Empty
        Dim FcCd As Date? = Nothing

        Validations.Validations.UnPackEan128(e.NewValue, Lote, FcCd)

        ' OrElse means Read(CdAr) runs only when the barcode lookup returns False. Only the
        ' barcode path can fill UndMedida, ValorVariante and Unds.
        If TArticulosSubProducto.ReadByBarcode(e.NewValue, UndMedida, ValorVariante, Unds) OrElse _
           TArticulosSubProducto.Read(CdAr) Then
            If Not TArticulosSubProducto.Found Then
                DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                e.Cancel = True
                e.Handled = True
                Exit Sub
            End If
            ' The cell stores the article ID in place of the typed text or barcode.
            e.NewValue = TArticulosSubProducto.ID
            e.Handled = True
            ' An obsolete article cancels validation, and the error is shown on the article
            ' column.
            If TArticulosSubProducto.Obsoleto = Data.Maestros.Articulos.Obsolescencias.SiArticuloEstaObsoleto Then
                DGVSubProductos.Rows(e.RowIndex).Cells(ClSPArticulo).ErrorText = "El artículo indicado está marcado como obsoleto."
                e.Cancel = True
                Exit Sub
            End If
            With DGVSubProductos.Rows(e.RowIndex)
                ' Dependent cells are refilled only when the article changed, or when a barcode
                ' brought a different variant. Re-validating the same article keeps the user's
                ' description, unit and quantity.
                If .Cells(ClSPArticulo).Value <> e.NewValue OrElse _
                    (Not ValorVariante Is Nothing AndAlso .Cells(ClSPVariante).DataValue <> ValorVariante) Then
                    .Cells(ClSPDescripcionArticulo).Value = TArticulosSubProducto.ComputedName
                    If GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                        TVariantesSubProducto.Articulo = CStr(e.NewValue)
                        TVariantesSubProducto.Read(ValorVariante)
                        .Cells(ClSPVariante).DataValue = ValorVariante
                        .Cells(ClSPDescripcionVariante).DataValue = TVariantesSubProducto.Nombre
                    End If
                    ' A unit from the barcode takes precedence over the article's default unit. A
                    ' match by code leaves Unds at 0.
                    .Cells(ClSPUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TArticulosSubProducto.UndMedida, UndMedida)
                    .Cells(ClSPUnidades).Value = Unds
                End If
            End With
        End If

    End Sub

#End Region


#Region "Comportamiento Variantes Materias Primas variables"

    Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)
        'Ajustamos el estado de lectura de las variantes en funcion de si son variables o no 
        For Each Row As DGVRow In DGVMateriasPrimas.Rows
            ' A variant cell is read-only when its row's VarianteVariable flag is True. This is
            ' set before the base load logic runs.
            Row.Cells(ClMPVariante.ColumnIndex).ReadOnly = CBool(Row.Cells(ClMPVarianteVariable).Value)
        Next
        For Each Row As DGVRow In DGVSubProductos.Rows
            Row.Cells(ClSPVariante.ColumnIndex).ReadOnly = CBool(Row.Cells(ClSPVarianteVariable).Value)
        Next
        TVariantesFabricar.Articulo = Me.TxtArticulo.Text
        MyBase.OnDBLoadFields(e)
    End Sub

    Private Sub TxtArticulo_TextChanged(sender As Object, e As EventArgs) Handles TxtArticulo.TextChanged
        TVariantesFabricar.Articulo = Me.TxtArticulo.Text
    End Sub

#End Region


    Private Sub TsClonaFormula_Click(sender As Object, e As EventArgs) Handles TsClonaFormula.Click
        Dim NewID As String = String.Empty

        ' Pending changes must be saved first. Answering No, or a failed Save, abandons the copy.
        If Modified Then
            If MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar la fórmula. ¿Desea guardarlos ahora?",
                               "¿Guardar cambios?",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            If Not Me.Save Then Exit Sub
        End If

        If Not DB.Found Then
            MessageBox.Show("Debe seleccionar la fórmula que desea copiar.", "Seleccione una Fórmula", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Pribeza.WinForms.InputBox.ShowDialog("Copiar Fórmula", "Indique el Código o Serie que desea para la nueva fórmula.", NewID, 6) = DialogResult.Cancel Then Exit Sub

        ' The new code is upper-cased and trimmed. An empty entry becomes ".", "12" becomes
        ' "000012", and "AB." is kept unpadded.
        NewID = NewID.ToUpper.Trim
        If NewID = String.Empty Then NewID = "."
        If Not NewID.EndsWith(".") Then
            NewID = NewID.PadLeft(6, "0"c)
        End If

        If CopyTo(NewID) Then
            MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the label shows the connection's last error message.
    ''' </summary>
    Private Sub LblCodigo_Click(sender As Object, e As EventArgs) Handles LblCodigo.DoubleClick
        MessageBox.Show(Me.DB.ICONN.LastErrorMsg.Message)

    End Sub

End Class
End Namespace
