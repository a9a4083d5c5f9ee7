' Drives the warehouse movement editing window. The constructor sizes and shows grid columns
' according to the current company's preferences, builds a BasesGenerator from the grid columns it
' needs for the location and lot popups, and loads movement templates into the print buttons. The
' save overrides refuse to save a movement with no detail lines, copy the header movement type
' onto each detail row before the base class writes fields, and report the connection's last error
' when saving ends cancelled. The validation handlers put ErrorProvider messages on header fields
' and check lot, serial, expiry and unit values in grid cells. AvoidCallStack is set to True
' around nested or bulk cell changes and reset to False afterward.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports Pribeza.Packaging
Imports Pribeza.WinForms.RowStyle
Imports Pribeza.WinForms.DGVStyle
Imports Pribeza.WinForms.Column.StandardValues
Imports FENLEREN.Data.Maestros.Articulos

Namespace Movimientos.Almacen
Partial Public Class FrmMovimientosAlmacen
    Inherits Components.BaseWindow

    ''' <summary>
    ''' ProcessCmdKey clicks this button when F10 is pressed.
    ''' </summary>
    Protected Friend WithEvents TsPrintLabels As ToolStripButton

    Public Sub New()
        ' The print helper is bound to the warehouse-movement template type, the same type used to
        ' fill the print toolbar buttons further down.
        Me.PrintHelper = New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.MovimientoDeAlmacen)

        AvoidCallStack = False

        Me.InitializeComponent()

        ' Moves the secondary strip's items into the main strip, so both sets of commands appear
        ' on one toolbar.
        ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

        ' Article codes follow the company's fixed-length and maximum-length settings.
        TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        Me.ClUds.Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ' The summary cell gets the same unit decimals as the column, so the units total is shown
        ' with the same precision as the lines.
        DirectCast(Me.ClUds.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        Me.ClPrecio.Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        ' Each optional column is shown only when the company manages that feature. Paired
        ' columns, such as variant and variant name, share one flag.
        Me.ClUndMedida.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        Me.ClVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClNombreVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClAlmacen.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
        Me.ClNombreAlmacen.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
        Me.ClUbicacion.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
        Me.ClLote.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
        Me.ClCaducidad.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad

        ' Hands the generator the grid and the key columns, so its location and lot popups can
        ' read and write the row passed to them by index.
        Dim requeridos As New FENLEREN.Data.Movimientos.Almacen.BasesRequiredValues With {
            .DGV = Me.DgvArticulos,
            .ClArticulo = Me.ClArticulo,
            .ClUnidades = Me.ClUds,
            .ClVariante = Me.ClVariante,
            .ClUdMedida = Me.ClUndMedida,
            .ClAlmacen = Me.ClAlmacen,
            .ClLote = Me.ClLote,
            .ClUbicacion = Me.ClUbicacion
        }

        Me.DialogHelper = New Data.Movimientos.Almacen.BasesGenerator(Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.Almacen, requeridos)
        ' Fills the unit-of-measure column with the "Nombre" values from the "UnidMedidas" table
        ' of the current schema.
        Me.ClUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        FENLEREN.Windows.Cache.Plantillas.CachePlantillas.TemplateToToolStrip(FENLEREN.Data.Maestros.Otros.TipoPlantillas.MovimientoDeAlmacen, New ToolStripSplitButton() {Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail})

        Me.IDTextBox.Select()

    End Sub

#Region " Eventos de guardado "

    ''' <summary>
    ''' The grid's row count includes the placeholder new row. A count of 1 therefore means no real
    ''' lines, while one real line gives 2 and passes. Setting Cancel stops the save before the base
    ''' class runs.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(e As DBSaveEventArgs)

        If Me.DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("El movimiento debe contener alguna línea de detalle antes de ser grabado.", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Return
        End If

        MyBase.OnDBBeforeSave(e)
    End Sub

    ''' <summary>
    ''' Every real line must carry the header movement type before the base class saves fields. The
    ''' new-entry row is skipped so the placeholder is not stamped.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)

        For Each r As DGVRow In Me.DgvArticulos.Rows

            If Not r.IsNewRow Then
                r.Cells(Me.ClTipoMovimiento).DataValue = Me.TxtTipoMov.Text
            End If

        Next

        MyBase.OnDBSaveFields(e)
    End Sub

    Protected Overrides Sub OnDBAfterSave(ByRef e As DBSaveEventArgs)

        ' A cancelled save at this point is taken as a write failure, and the message comes from
        ' the current connection's last error.
        If e.Cancel Then
            MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbNewLine & FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        MyBase.OnDBAfterSave(e)

    End Sub

#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' keyData carries the modifier bits, so e.Control reports Ctrl while KeyCode holds only
        ' the key itself.
        Dim e As KeyEventArgs = New KeyEventArgs(keyData)

        If e.KeyCode = Keys.F7 Then
            e.Handled = True
            e.SuppressKeyPress = True

            Me.CmdPrintPreview.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            e.SuppressKeyPress = True

            Me.CmdPrint.PerformButtonClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True

            Me.CmdSendMail.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True

            ' The print commands are split buttons, so PerformButtonClick fires their main action
            ' rather than opening the drop-down.
            Me.CmdExportPDF.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F10 Then
            e.Handled = True
            e.SuppressKeyPress = True

            Me.TsPrintLabels.PerformClick()
        End If

        If e.Handled Then
            ' Returning True consumes the key, so neither the base form nor the focused control
            ' also handles it.
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function

#Region " Validación "

    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtAlmacen.Validated, TxtVendedor.Validated, TxtTipoMov.Validated
        ' Clears the error icon once the field validates, removing messages left by the
        ' ValidationFails handlers.
        ErrorProvider.SetError(sender, Nothing)
    End Sub


    Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        If e.FailReason = ValidationFailsReason.Blank Then
            ' Only a blank date is reported, and a fixed padding of -20 draws the icon over the
            ' box.
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(Me.TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
        ' A padding of minus the icon width minus 2 pixels draws the icon inside the right end of
        ' the text box instead of beside it.
        ErrorProvider.SetIconPadding(Me.TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Blank Then
            ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotExist Then
            ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtTipoMov_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtTipoMov.ValidationFails
        ErrorProvider.SetIconPadding(Me.TxtTipoMov, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Blank Then
            ErrorProvider.SetError(Me.TxtTipoMov, "El Tipo de movimiento es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotExist Then
            ErrorProvider.SetError(Me.TxtTipoMov, "El Tipo de Movimiento que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
        ErrorProvider.SetIconPadding(Me.TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Blank Then
            ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotExist Then
            ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating

        ' A blank seller is not checked here. A blocked seller cancels validation, which keeps
        ' focus in the box with its text selected.
        If Me.TxtVendedor.Text <> String.Empty Then
            If TVendedores.Bloqueado Then
                ErrorProvider.SetIconPadding(Me.TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
                Me.TxtVendedor.SelectAll()
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub TxtAlmacen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating, TxtTipoMov.Validating
        ' Runs for both the warehouse and movement-type boxes but always compares the warehouse
        ' box. It acts only when the warehouse text differs from its last value and at least one
        ' real line exists.
        If Me.TxtAlmacen.LastValue <> Me.TxtAlmacen.Text Then
            If Me.DgvArticulos.Rows.Count > 1 Then
                ' With per-line warehouses the user may keep the lines as they are. Otherwise the
                ' lines are updated without asking.
                If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea Then
                    If MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Return
                    End If
                End If

                ' Column indexes are read once, before the loop over all rows.
                Dim i_IdAlmacen As Integer = Me.ClAlmacen.ColumnIndex
                Dim i_Almacen As Integer = Me.ClNombreAlmacen.ColumnIndex
                Dim i_Articulo As Integer = Me.ClArticulo.ColumnIndex
                Dim i_Variante As Integer = Me.ClVariante.ColumnIndex
                Dim i_Ubicacion As Integer = Me.ClUbicacion.ColumnIndex
                Dim i_Lote As Integer = Me.ClLote.ColumnIndex
                Dim i_UndMedida As Integer = Me.ClUndMedida.ColumnIndex


                ' AvoidCallStack stays True while cells are rewritten in bulk and is reset
                ' afterwards.
                Me.AvoidCallStack = True
                For i = 0 To Me.DgvArticulos.Rows.Count - 1
                    With Me.DgvArticulos.Rows(i)
                        ' Rows already on the new warehouse are left alone. Each changed row also
                        ' gets its article's location in that warehouse from the article cache.
                        If Not .IsNewRow AndAlso .Cells(i_IdAlmacen).Value <> Me.TAlmacenes.ID Then
                            .Cells(i_IdAlmacen).Value = Me.TAlmacenes.ID
                            .Cells(i_Almacen).Value = Me.TAlmacenes.Nombre

                            .Cells(i_Ubicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(CStr(.Cells(i_Articulo).Value), Me.TAlmacenes.ID)
                        End If
                    End With
                Next
                Me.AvoidCallStack = False

                ' Refreshes the stock information for the current row after the warehouse change.
                UdpateStockInfo(Me.DgvArticulos.Row)
            End If
        End If
    End Sub

#End Region

#Region " Creación de popups "

    Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) _
        Handles DgvArticulos.CellButtonClick
        ' The factor is 0 when no movement type is entered, 1 for an entry type, and -1 for any
        ' other type.
        Dim i_Factor As Integer = 0 ' Utilizado para especificar si el popup mostrará STOCK + 1 o STOCK -1
        If Me.TxtTipoMov.Text <> String.Empty Then
            If Me.TTipos.Tipo = Data.Maestros.Otros.TipoMovimientos.Entrada Then
                i_Factor = 1
            Else
                i_Factor = -1
            End If
        End If

        ' Only the location and lot columns open popups. Both receive the document ID, the clicked
        ' row and the factor.
        Select Case e.ColumnIndex
            Case Me.ClUbicacion.ColumnIndex
                Me.DialogHelper.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, i_Factor, Nothing)
            Case Me.ClLote.ColumnIndex
                Me.DialogHelper.ShowLotes(Me, Me.DB.ID, e.RowIndex, i_Factor, Nothing)
        End Select
    End Sub

#End Region

#Region " Edición de texto de los artículos "

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
        ' Alt+Enter opens the line text editor only on an existing row whose article cell is not
        ' empty. The key is marked handled so the grid does not act on it.
        If e.Alt AndAlso e.KeyCode = Keys.Enter AndAlso Not Me.DgvArticulos.CurrentRow.IsNewRow AndAlso Me.DgvArticulos.CurrentRow.Cells(Me.ClArticulo.ColumnIndex).Value <> String.Empty Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.EditaTextoLinea()
        End If
    End Sub

#End Region

#Region " Gestión del grid "

    ' Resetear el error de la columna validada
    Private Sub DgvArticulos_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears any message set by CellValidating once the cell's value has been accepted.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ' Detectar si el artículo no existe
    Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs _
                                            ) Handles DgvArticulos.CellValidating
        Select Case e.ColumnIndex
            Case Me.ClArticulo.ColumnIndex
                ' La validación debe ocurrir mediante la llamada primero a esta subrutina y su posterior rollback. Si ocurriera al contrario se produciría
                ' lógica errónea entre artículos y variantes, pues al cambiar el artículo no variaría el artículo devuelto.
                Me.AvoidCallStack = True
                ValidateArticulo(e)
                Me.AvoidCallStack = False

            Case Me.ClVariante.ColumnIndex
                ValidateVariante(e)

            Case Me.ClLote.ColumnIndex
                ' The lot is trimmed first, so a lot made only of spaces counts as empty in the
                ' checks below.
                e.NewValue = e.NewValue.ToString().Trim()

                ' Verificando Lote automático
                Dim s_Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)

                If e.NewValue = String.Empty Then
                    Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(s_Articulo)
                        ' Lot-required and serial-only articles accept an empty lot only when the
                        ' company has automatic lot generation.
                        Case TiposPartida.LoteSerieObligatorio, TiposPartida.SoloSerie
                            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.LoteAutomatico = FENLEREN.Data.MainTables.TipoLoteAutomatico.ninguno Then
                                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Lote para el artículo"
                                e.Cancel = True
                                Return
                            End If

                        ' Serial-number articles always need a number, whatever the automatic lot
                        ' setting.
                        Case TiposPartida.NumeroSerie

                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Serie para el artículo"
                            e.Cancel = True
                            Return

                    End Select
                End If

            Case Me.ClCaducidad.ColumnIndex
                Dim r_Fila As DGVCellCollection = Me.DgvArticulos.Rows(e.RowIndex).Cells

                ' Without a lot the expiry date is cleared and accepted. With a lot, a missing
                ' date is rejected only for serial-only articles.
                If Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClLote).Value = String.Empty Then
                    e.NewValue = Nothing
                    Return
                ElseIf e.NewValue Is Nothing Then
                    If FENLEREN.Data.Cache.Cache.Articulos.TipoLote(CStr(r_Fila(Me.ClArticulo).Value)) = TiposPartida.SoloSerie Then
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar una fecha de caducidad para el artículo"
                        e.Cancel = True
                        Return
                    End If
                End If

                ' Looks up the expiry already stored for this article and lot so it can be
                ' compared with the new value.
                Dim dt_Caducidad As DateTime? = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(CStr(r_Fila(Me.ClArticulo).Value), CStr(r_Fila(Me.ClLote).Value), True)

                ' Sólo preguntar si ya estaba introducido en el sistema
                If dt_Caducidad.HasValue AndAlso Not (dt_Caducidad.Equals(e.NewValue)) Then
                    If MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & vbNewLine &
                                       "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & vbNewLine &
                                       "¿Está seguro de que desea reempazar la fecha de caducidad?", "¿Reemplazar caducidad?", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                        ' Answering No cancels the edit, keeping the cell in edit mode with the
                        ' new date not committed.
                        e.Cancel = True
                        Return
                    End If
                End If

            Case Me.ClUds.ColumnIndex
                ' Verificación de los ítems generados en las líneas
                Dim s_Articulo As String = CType(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value, String)

                ' Math.Abs makes the limit apply to both signs. For a serial-number article, 1 or
                ' -1 passes, while 2 or -2 is rejected with an error on the cell.
                If Math.Abs(e.NewValue) > 1 Then
                    If FENLEREN.Data.Cache.Cache.Articulos.TipoLote(s_Articulo) = TiposPartida.NumeroSerie Then
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                        e.Cancel = True
                        Return
                    End If
                End If

        End Select

    End Sub

#End Region

End Class
End Namespace
