' Validation and command handlers for the article maintenance form. Single-field validators report
' unknown codes through the shared ErrorProvider. The grid handlers follow one pattern:
' CellValidating runs extra checks such as duplicates and sets e.Cancel, while CellValidationFails
' writes the per-cell ErrorText when the grid's own required or lookup check fails. The command
' handlers (clone, change code, move movements, label printing and stock recalculation) first call
' AskForSave. The database-changing ones then re-read the source article and compare its row
' version with TArticulos, the record loaded on screen, before writing. OnDBCopyRow copies an
' article's variants from the source ID to the destination ID inside the transaction it is given.
Imports Pribeza.Data
Imports Pribeza.Injection
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.StoreProcedures

Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Validaciones"
    Private Sub TxtFamilia_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFamilia.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ' A negative padding of the icon width plus 2 pixels draws the icon over the control's
            ' right edge; with a 16-pixel icon the padding is -18. Only CodeNotFound gets a
            ' message; any other fail reason leaves the ErrorProvider as it was.
            ErrorProvider.SetIconPadding(TxtFamilia, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtFamilia, "El Código de Familia que ha indicado no existe en la base de datos.")
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as TxtFamilia, applied to the subfamily code.
    ''' </summary>
    Private Sub TxtCodSubFamilia_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCodSubFamilia.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ErrorProvider.SetIconPadding(TxtCodSubFamilia, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtCodSubFamilia, "El Código de SubFamilia que ha indicado no existe en la base de datos.")
        End If
    End Sub
    ''' <summary>
    ''' Uses a fixed -20 padding and passes sender, which is TxtTipo because this handler is wired
    ''' only to that control; the message tells the user a blank type is accepted.
    ''' </summary>
    Private Sub TxtTipo_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTipo.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El Tipo de Artículo que ha especificado no existe. Seleccione un tipo diferente o deje el campo en blanco.")
        End If
    End Sub
    ''' <summary>
    ''' Same fixed padding and sender-based pattern as TxtTipo, for the model field.
    ''' </summary>
    Private Sub TxtModelo_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtModelo.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El Modelo que ha especificado no existe. Seleccione un modelo diferente o deje el campo en blanco.")
        End If
    End Sub
    ''' <summary>
    ''' Same icon-width padding pattern as TxtFamilia, for the brand code.
    ''' </summary>
    Private Sub TxtTxtMarca_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtMarca.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ErrorProvider.SetIconPadding(TxtMarca, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtMarca, "El Código de Marca que ha indicado no existe en la base de datos.")
        End If
    End Sub
    ''' <summary>
    ''' Same icon-width padding pattern as TxtFamilia, for the supplier code.
    ''' </summary>
    Private Sub TxtCodProveedor_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCodProveedor.ValidationFails
        If e.FailReason = ValidationFailsReason.CodeNotFound Then
            ErrorProvider.SetIconPadding(TxtCodProveedor, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtCodProveedor, "El Código de Proveedor que ha indicado no existe en la base de datos.")
        End If
    End Sub
    ''' <summary>
    ''' Setting e.Cancel from ValidateUrl keeps focus in TxtWeb until the address passes, and the
    ''' ErrorProvider shows the reason while it is held.
    ''' </summary>
    Private Sub TxtWeb_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtWeb.Validating
        e.Cancel = Not Validations.ValidateUrl(TxtWeb.Text)
        If (e.Cancel) Then
            ErrorProvider.SetIconPadding(TxtWeb, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtWeb, "El Formato de la dirección Web no parece correcto. Revíselo antes de continuar.")
        End If
    End Sub
#End Region


#Region " Validaciones DGV"

    ''' <summary>
    ''' Rejects two cases in the unit column: picking the article's base unit (CmbUdMedida) and
    ''' picking a unit already present in another row. e.NewValue arrives as an ExtendedComboItem,
    ''' and its Codigo is what gets compared with the stored DataValues.
    ''' </summary>
    Private Sub DgvUdMedida_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvUdMedida.CellValidating
        If e.ColumnIndex = ClUdMedida.ColumnIndex AndAlso Not e.NewValue Is Nothing Then
            Dim strNewValue As String = CType(e.NewValue, ExtendedComboItem).Codigo

            'Comprobamos que es distinta de la unidad de medida de la ficha
            If strNewValue = CmbUdMedida.IdValue Then
                ' Example: the base unit on the card is KG and the user picks KG in the grid. The
                ' cell gets this error and the edit is cancelled before the duplicate scan runs.
                DgvUdMedida.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No puede elegir la unidad de medida base del artículo."
                e.Cancel = True
                Return
            End If

            'Comprobamos si ya existe en la grid
            For Each row As DGVRow In DgvUdMedida.Rows
                ' These two checks come before the new-row and current-row skips. Any row holding
                ' the purchase or sale unit therefore clears the warning on that combo, including
                ' the row being edited.
                If row.Cells(ClUdMedida).DataValue = CmbUdMedidaCompra.DataBaseValue Then
                    WarningProvider.SetError(CmbUdMedidaCompra, Nothing)
                End If

                If row.Cells(ClUdMedida).DataValue = CmbUdMedidaVenta.DataBaseValue Then
                    WarningProvider.SetError(CmbUdMedidaVenta, Nothing)
                End If

                'si es una fila nueva, cancelamos
                If row.IsNewRow Then Continue For

                'Si es la propia fila que estamos editando, cancelamos
                If row Is DgvUdMedida.Rows(e.RowIndex) Then Continue For

                ' Only committed rows other than the edited one reach this comparison. The first
                ' match cancels the edit and returns, which ends the scan.
                If row.Cells(ClUdMedida).DataValue = strNewValue Then
                    DgvUdMedida.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida que ha elegido ya existe en la lista. Elija otra unidad o elimine la fila."
                    e.Cancel = True
                    Return
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Runs for any failure of the grid's own check on this grid, so a single message covers every
    ''' fail reason.
    ''' </summary>
    Private Sub DgvUdMedida_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvUdMedida.CellValidationFails
        DgvUdMedida.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe selecccionar una unidad de medida del desplegable, o borrar la fila."
    End Sub

    ''' <summary>
    ''' Three stages. The code must be unique within the grid. It must then be unique in the
    ''' database, unless it already belonged to this article when it was loaded. Finally, an empty
    ''' unit cell defaults to the sale unit.
    ''' </summary>
    Private Sub DgvCodBarras_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvCodBarras.CellValidating
        'Si la columna que cambiamos es la del códigod e barra y el nuevo valor es distinto de ""
        If e.ColumnIndex = ClCodBarras.ColumnIndex AndAlso e.NewValue <> String.Empty Then
            'Comprobamos si ya existe el código en la grid
            For Each Row As Pribeza.WinForms.DGVRow In DgvCodBarras.Rows
                'si es una fila nueva, cancelamos
                If (Row.IsNewRow) Then Continue For

                'Si es la popia fila que estamos editando, cancelamos
                If (Row Is DgvCodBarras.Rows(e.RowIndex)) Then Continue For

                'Si tienen el mismo código de barras, error!!!
                If (Row.Cells(ClCodBarras).DataValue = e.NewValue) Then
                    DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de barras que ha insertado ya existe en la base de datos. Elija otro código o borre la fila."
                    e.Cancel = True
                    Return
                End If
            Next

            'comprobamos si existe en la BD
            Dim boExcluir As Boolean = False
            ' GetOldData holds the rows as last loaded, so a code found there is the article's own
            ' and CheckDuplicate would report it against itself. Example: the article loaded with
            ' code X, and the user deletes X and types it again. boExcluir becomes True and the
            ' database check is skipped.
            For Each oldRow As DataRow In DgvCodBarras.GetOldData.Rows
                'Si es el código actual, no considerarlo duplicado
                If (e.NewValue = oldRow("CodBarras")) Then
                    boExcluir = True
                    Exit For
                End If
            Next

            ' CheckDuplicate is reached only for codes new to this article. A True result cancels
            ' with the same message used for a duplicate inside the grid.
            If Not boExcluir AndAlso TArticulos.CheckDuplicate(e.NewValue) Then
                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de barras que ha insertado ya existe en la base de datos. Elija otro código o borre la fila."
                e.Cancel = True
                Return
            End If

            'Ponemos la UDMEdida de ventas
            Dim cell As DGVComboBoxCell = DgvCodBarras.Rows(e.RowIndex).Cells(ClCodBarrasUdMedida)
            'Si no hay ningún valor, pondremos el de ventas por defecto
            If cell.Value Is Nothing AndAlso cell.Items.Count > 0 Then
                ' Fills only an empty unit cell whose combo has items, so a unit the user already
                ' chose is kept.
                cell.DataValue = CmbUdMedidaVenta.DataBaseValue
            End If
        End If
    End Sub



    ''' <summary>
    ''' Offers to compute the EAN-13 check digit for the code being typed in ClCodBarras. The dialog
    ''' defaults to No, and only a Yes answer continues.
    ''' </summary>
    Private Sub DgvCodBarras_CellButtonClick(sender As Object, e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DgvCodBarras.CellButtonClick
        'Nos aseguramos de que es el botón de la única columna que tiene de la plantilla
        If (e.ColumnIndex = ClCodBarras.ColumnIndex) AndAlso (MessageBox.Show("Se va a proceder a calcular el dígito de control del código de barras seleccionado." & vbCrLf & "¿Desea continuar?", "¿Dígito de control?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No) Then

            'obtenemos el código de barras de la celda
            Dim strBarCode As String = DgvCodBarras.EditorValue

            ' The digit check runs before the length check, so an entry like 12A reports the
            ' non-numeric error and not the length one.
            If Not strBarCode.AreDigits Then
                MessageBox.Show("El código de barras debe ser solo númerico para poder calcular el dígito de control.", "Error en el cálculo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Exactly 12 digits are required, which is the code without its check digit; a
            ' 13-digit code is rejected here.
            If (strBarCode.Length <> 12) Then
                MessageBox.Show("El código de barras debe tener una longitud de 12 dígitos.", "Error en el cálculo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The value returned for the 12 digits replaces the text in the active editor, not the
            ' stored cell value.
            DgvCodBarras.EditorValue = Validations.GetDCBarCodEAN13(strBarCode)
        End If
    End Sub


    ''' <summary>
    ''' Picks the message by column, either the barcode column or the unit column. Failures in any
    ''' other column leave ErrorText unchanged.
    ''' </summary>
    Private Sub DgvCodBarras_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvCodBarras.CellValidationFails
        Select Case e.ColumnIndex
            Case ClCodBarras.ColumnIndex
                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de barras válido, o borrar la fila."
            Case ClCodBarrasUdMedida.ColumnIndex
                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe selecccionar una unidad de medida del desplegable."
        End Select
    End Sub

    ''' <summary>
    ''' Picks the message by fail reason; any reason other than these two sets no text.
    ''' </summary>
    Private Sub DgvImpEsp_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvImpEsp.CellValidationFails
        Select Case e.FailReason
            Case ValidationFailsReason.IsRequired
                DgvImpEsp.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de impuesto especial o borrar la fila."
            Case ValidationFailsReason.CodeNotFound
                DgvImpEsp.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El impuesto especial que ha seleccionado no existe."
        End Select
    End Sub

    ''' <summary>
    ''' Every failure in this grid is reported as a missing start date, whatever the column or
    ''' reason.
    ''' </summary>
    Private Sub DgvFidelizacion_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvFidelizacion.CellValidationFails
        DgvFidelizacion.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha de inicio para la oferta de fidelización."
    End Sub

    ''' <summary>
    ''' Picks the message by fail reason, as in the special-tax grid; other reasons set no text.
    ''' </summary>
    Private Sub DgvProvArt_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvProvArt.CellValidationFails
        Select Case e.FailReason
            Case ValidationFailsReason.IsRequired
                DgvProvArt.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de proveedor o eliminar la fila."
            Case ValidationFailsReason.CodeNotFound
                DgvProvArt.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de proveedor que ha indicado no existe en la base de datos."
        End Select
    End Sub

    ''' <summary>
    ''' Any reason other than IsRequired is reported as a client that does not exist.
    ''' </summary>
    Private Sub DgvEtiquetasCliente_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvEtiquetasCliente.CellValidationFails
        If e.FailReason = ValidationFailsReason.IsRequired Then
            DgvEtiquetasCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de cliente o borrar la fila (F11)"
        Else
            DgvEtiquetasCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de cliente proporcionado no existe"
        End If
    End Sub

    ''' <summary>
    ''' Clears the cell's error once validation succeeds, so text left by CellValidating or
    ''' CellValidationFails does not linger.
    ''' </summary>
    Private Sub DgvEtiquetasCliente_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvEtiquetasCliente.CellValidated
        DgvEtiquetasCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' The duplicate scan runs only when the code reads without a database error and matches a
    ''' client; otherwise the handler falls through without cancelling. Rows are compared against
    ''' TClientes.ID, the ID as read, and not against the raw typed value.
    ''' </summary>
    Private Sub DgvEtiquetasCliente_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvEtiquetasCliente.CellValidating
        'Si la columna que cambiamos es la del código de cliente 
        If e.ColumnIndex = ClEtqCliente.ColumnIndex AndAlso TClientes.Read(e.NewValue) AndAlso TClientes.Found Then
            'Comprobamos si el código de cliente está repetido en la grid
            For Each Row As Pribeza.WinForms.DGVRow In DgvEtiquetasCliente.Rows
                'si es una fila nueva, cancelamos
                If (Row.IsNewRow) Then Continue For

                'Si es la popia fila que estamos editando, cancelamos
                If (Row Is DgvEtiquetasCliente.Rows(e.RowIndex)) Then Continue For

                'Si tienen la misma fila, error!!!
                If (Row.Cells(e.ColumnIndex).Value = TClientes.ID) Then
                    ' Example: client C1 is in row 0 and the user types C1 in row 2. Row 0
                    ' matches, so row 2 gets this error and its edit is cancelled.
                    DgvEtiquetasCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de cliente está repetido en la lista!"
                    e.Cancel = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub DgvAtributos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvAtributos.CellValidationFails
        DgvAtributos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de atributo seleccionado en la base de datos no existe"
    End Sub

    ''' <summary>
    ''' Mirrors the client-label check. It reads the attribute into TAtributos and, only when it is
    ''' found, looks for the same ID in the other committed rows.
    ''' </summary>
    Private Sub DgvAtributos_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvAtributos.CellValidating
        'Si la columna que cambiamos es la del atributo
        If e.ColumnIndex = ClAtributo.ColumnIndex AndAlso TAtributos.Read(e.NewValue) AndAlso TAtributos.Found Then
            'Comprobamos si el atributo está repetido en la grid
            For Each Row As Pribeza.WinForms.DGVRow In DgvAtributos.Rows
                'si es una fila nueva, cancelamos
                If (Row.IsNewRow) Then Continue For

                'Si es la popia fila que estamos editando, cancelamos
                If (Row Is DgvAtributos.Rows(e.RowIndex)) Then Continue For

                'Si tienen la misma fila, error!!!
                If (TAtributos.ID = Row.Cells(ClAtributo).Value) Then
                    ' The error goes on the ClAtributo cell, which is the edited cell because the
                    ' outer condition requires that column.
                    DgvAtributos.Rows(e.RowIndex).Cells(ClAtributo).ErrorText = "El atributo selccionado se encuentra repetido en la lista"
                    e.Cancel = True
                    Exit Sub
                End If
            Next
        End If
    End Sub
#End Region


    ''' <summary>
    ''' LoadDocuments runs only when RecalculaStock returns True; a False result leaves the loaded
    ''' documents as they were.
    ''' </summary>
    Private Sub CmdRecalStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRecalStock.Click
        'Mostramos la ventana de progreso mientras se va recalculando el stock
        If (RecalculaStock(True)) Then LoadDocuments()
    End Sub

    Private Sub cmdImpEtiquetas_Click(sender As Object, e As EventArgs) Handles TsImpEtiquetas.Click
        ' When AskForSave returns False, the label dialog is not opened at all.
        If Not AskForSave(SaveReasons.PrintPreview) Then Return
        ' The dialog comes from the injection container and is disposed by Using. It is given one
        ' row for the current article, with its ID, name, unit and a final argument of 1, only
        ' when TArticulos holds a found record; otherwise it opens with no rows.
        Using dlg As Dialogos.DlgImprimirEtiquetasArt = Injection.Resolve(Of Dialogos.DlgImprimirEtiquetasArt)()
            If TArticulos.Found Then dlg.AddRow(TArticulos.ID, TArticulos.Nombre, String.Empty, String.Empty, TArticulos.UndMedida, String.Empty, Nothing, 1)
            dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Clones the on-screen article under a new code entered by the user. It first checks that the
    ''' target code is free and that the source has not changed since it was loaded.
    ''' </summary>
    Private Sub TsClonaArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsClonaArticulo.Click
        Dim strCodArt As String = String.Empty
        Dim dlgIb As InputBox

        ' There is nothing to clone while IdText is blank, and pending changes must first get past
        ' AskForSave.
        If (IdText.Text = String.Empty) OrElse Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

        dlgIb = New InputBox("Código de artículo", "Introduzca el código del nuevo artículo")
        ' Input is limited to the company's article code length.
        dlgIb.MaxLenght = Preferences.CurrentEmpresa.CdArChars
        dlgIb.IsRequired = True
        dlgIb.FailText = "Debe indicar explícitamente el código del nuevo artículo para copiar el actual!"

        If dlgIb.ShowDialog(strCodArt) = DialogResult.Cancel Then
            Exit Sub
        ElseIf Preferences.CurrentEmpresa.CdArFixed And strCodArt.IndexOf(".") = -1 Then
            strCodArt = strCodArt.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
        End If

        'Creamos una tabla de artículos para comprobar si ya existe un código
        Using TmpArticulos As New Data.Maestros.Articulos.Articulos

            'Colocamos en la tabla el Código introducido por el usuario
            If Not TmpArticulos.Read(strCodArt) Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If

            If TmpArticulos.Found Then
                MessageBox.Show("El código de artículo de destino ya existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Leemos de nuevo el artículo origen
            If Not TmpArticulos.Read(TArticulos.ID) Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If

            If Not TmpArticulos.Found Then
                MessageBox.Show("El código de artículo de origen ya no existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' VersionEqual compares the row version loaded on screen with the fresh read. A
            ' difference means the article changed after it was loaded, and the clone stops.
            If Not TArticulos.VersionEqual(TmpArticulos.RowVersion) Then
                MessageBox.Show("Los datos del artículo de origen han sido alterados. Por favor, revise.", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Si el art origen tenía Referencia, la quitamos en el destino
            If TmpArticulos.Referencia <> String.Empty Then
                MessageBox.Show("La referencia del artículo no se duplicará, Revise en el nuevo artículo.", "Aviso Importante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            'Terminada la copia, queda cargar el nuevo registro
            If Not CopyTo(strCodArt, DgvCodBarras) Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If
        End Using

        MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Copies every variant of e.SourceID to e.DestinationID, keeping each variant ID with its
    ''' name, commission and NoControlStock. The writes go through e.Transaction, so they share the
    ''' outcome of the rest of that transaction.
    ''' </summary>
    Protected Overrides Sub OnDBCopyRow(ByVal e As Pribeza.WinForms.DBCopyEventArgs)
        Using tmpVariantes As New Variantes
            tmpVariantes.Articulo = e.DestinationID
            ' TVariantes is the form's own variant table; pointing it at the source changes what
            ' it refers to after this method returns.
            TVariantes.Articulo = e.SourceID

            'Para cada Variante, copiamos los datos
            TVariantes.Clear()
            While (TVariantes.MoveNext)
                ' tmpVariantes is cleared for each variant before its fields are set, so values
                ' from the previous variant do not carry over.
                tmpVariantes.Clear()
                tmpVariantes.ID = TVariantes.ID

                tmpVariantes.Nombre = TVariantes.Nombre
                tmpVariantes.Comision = TVariantes.Comision
                tmpVariantes.NoControlStock = TVariantes.NoControlStock

                ' A failed update exits without calling MyBase.OnDBCopyRow, so the base handling
                ' runs only after all variants are written.
                If Not tmpVariantes.Update(e.Transaction) Then
                    Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
            End While
        End Using
        MyBase.OnDBCopyRow(e)
    End Sub
    ''' <summary>
    ''' Changes the current article's code. The loop asks again until the code has only allowed
    ''' characters or the user cancels.
    ''' </summary>
    Private Sub CmdCambiaCodigo_Click(sender As System.Object, e As System.EventArgs) Handles CmdCambiaCodigo.Click
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
        Dim strCodArt As String = String.Empty

        While True
            Dim dlgIb As New InputBox("Código de artículo", "Introduzca el nuevo código de artículo")
            dlgIb.MaxLenght = Preferences.CurrentEmpresa.CdArChars
            dlgIb.AutoFill = Preferences.CurrentEmpresa.CdArFixed
            dlgIb.IsRequired = True
            dlgIb.FailText = "Debe indicar explícitamente el nuevo código de artículo para cambiar el actual!"

            If dlgIb.ShowDialog(strCodArt) = DialogResult.Cancel Then Exit Sub

            strCodArt = strCodArt.Trim.ToUpper()
            ' The regex deletes every run of allowed characters (A to Z, Ñ, digits and + . _ / -),
            ' and whatever remains is the invalid part. Example: ab#1 2 becomes AB#1 2 after Trim
            ' and ToUpper, and leaves "# ", which is shown to the user.
            Dim invalidChar As String = System.Text.RegularExpressions.Regex.Replace(strCodArt, "([A-ZÑ0-9+._/-]+)", String.Empty)

            If String.IsNullOrEmpty(invalidChar) Then Exit While

            MessageBox.Show(String.Format("El nuevo código contiene los siguientes caracteres inválidos:""{0}""", invalidChar), "Caracteres No válidos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End While

        ' All reads and the rename share this transaction. The exists, not-found and version
        ' checks roll it back, and it commits only after CambioIDArticulo succeeds.
        Using Transaction As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            Using Articulo As New Data.Maestros.Articulos.Articulos
                ' EnsureAuditID is called on the transaction before any read, with a description
                ' naming the old and new codes.
                AuditTrail.EnsureAuditID(Transaction, $"Cambiar el código de artículo ""{TArticulos.ID}"" por ""{strCodArt}""")
                'Colocamos en la tabla el Código introducido por el usuario
                If Not Articulo.Read(strCodArt, Transaction) Then
                    Tools.ShowDbErrorMessage()
                    Exit Sub
                End If

                ' A rename requires the target code to be free.
                If Articulo.Found Then
                    Transaction.Rollback()
                    MessageBox.Show("El código de artículo de destino ya existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                'Leemos de nuevo el artículo origen
                If Not Articulo.Read(TArticulos.ID, Transaction) Then
                    Tools.ShowDbErrorMessage()
                    Exit Sub
                End If

                If Not Articulo.Found Then
                    Transaction.Rollback()
                    MessageBox.Show("El código de artículo de origen ya no existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Same row-version check as in cloning: the version loaded on screen must match
                ' the fresh read inside the transaction.
                If Not TArticulos.VersionEqual(Articulo.RowVersion) Then
                    Transaction.Rollback()
                    MessageBox.Show("Los datos del artículo de origen han sido alterados. Por favor, revise.", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Both codes travel as SQL parameters; only the schema name is concatenated into
                ' the command text.
                Dim paramA As New SqlClient.SqlParameter("@NuevoId", strCodArt)
                Dim paramB As New SqlClient.SqlParameter("@ViejoId", TArticulos.ID)

                'Terminada la copia, queda cargar el nuevo registro
                If Not Preferences.CurrentConection.ExecuteNonQuery("EXEC " & Preferences.CurrentSchema & ".CambioIDArticulo @NuevoID, @ViejoID", Transaction, paramA, paramB) Then
                    Tools.ShowDbErrorMessage()
                    Exit Sub
                Else
                    Transaction.Commit()
                End If
            End Using
        End Using

        ' IdText receives the new code and is validated again, so the form points at the renamed
        ' record.
        IdText.Text = strCodArt
        IdText.Validar()
        MessageBox.Show("Se ha cambiado el código de artículo con éxito. El nuevo código se muestra en pantalla.", "Cambio de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Moves the current article's movements to another article chosen in DlgCambioMovArticulo,
    ''' with the same transaction and version checks as the code change.
    ''' </summary>
    Private Sub tsPasarMovArti_Click(sender As System.Object, e As System.EventArgs) Handles tsPasarMovArti.Click
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

        'Abrimos un dlg de selección de artículo
        Using dialogoCambioMov As New Dialogos.DlgCambioMovArticulo(TArticulos.ID)
            If dialogoCambioMov.ShowDialog() = DialogResult.Cancel Then Exit Sub

            ' The destination code is taken straight from the dialog's text box.
            Dim codArtDestino As String = dialogoCambioMov.txtCodArticulo.Text

            Using Transaction As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
                Using TmpArticulos As New Data.Maestros.Articulos.Articulos
                    Using TmpAlmacenes As New Almacenes
                        'Colocamos en la tabla el Código introducido por el usuario
                        If Not TmpArticulos.Read(codArtDestino, Transaction) Then
                            Tools.ShowDbErrorMessage()
                            Exit Sub
                        End If

                        ' Unlike the rename, here the destination must already exist.
                        If Not TmpArticulos.Found Then
                            Transaction.Rollback()
                            MessageBox.Show("El código de artículo de destino no existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        'Leemos de nuevo el artículo origen
                        If Not TmpArticulos.Read(TArticulos.ID, Transaction) Then
                            Tools.ShowDbErrorMessage()
                            Exit Sub
                        End If

                        If Not TmpArticulos.Found Then
                            Transaction.Rollback()
                            MessageBox.Show("El código de artículo de origen ya no existe!!", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        If Not TArticulos.VersionEqual(TmpArticulos.RowVersion) Then
                            Transaction.Rollback()
                            MessageBox.Show("Los datos del artículo de origen han sido alterados. Por favor, revise.", "Código no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The old code is the current article and the new code is the chosen
                        ' destination, passed in that order to CambioMovArticulo.
                        Dim paramA As New SqlClient.SqlParameter("@ViejoID", TArticulos.ID)
                        Dim paramB As New SqlClient.SqlParameter("@NuevoID", codArtDestino)

                        'Terminada la copia, queda cargar el nuevo registro
                        If Not Preferences.CurrentConection.ExecuteNonQuery("EXEC " & Preferences.CurrentSchema & ".CambioMovArticulo @ViejoID,@NuevoID", Transaction, paramA, paramB) Then
                            Tools.ShowDbErrorMessage()
                            Exit Sub
                        Else
                            Transaction.Commit()
                        End If
                    End Using
                End Using
            End Using
        End Using

        ' The message asks the user to recalculate stock and totals later, because this method
        ' does not call RecalculaStock.
        MessageBox.Show("Se han cambiado los movimientos del artículo con éxito. Recuerde que debe recalcular Stock y acumulados en cuanto pueda.", "Cambio de movimientos de un artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
End Namespace
