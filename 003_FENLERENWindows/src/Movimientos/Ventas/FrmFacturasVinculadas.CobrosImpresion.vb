' Handles the toolbar and grid events of the linked sales-invoice form. These cover
' shipping-address lookup by postcode; printing, preview, PDF export and e-mail of the invoice;
' copying the record; collecting and deleting payments; and validating article and variant codes
' typed into the lines grid. Each print, preview, PDF or e-mail handler first passes through
' AskForSave. Each drop-down variant repeats its button handler but takes the report template from
' the clicked item's Tag through CachePlantillas. Payment collection chains two dialogs into
' CobraFactura, which writes one TEntregas record per payment line inside a single transaction
' after checking the invoice's row version, and the caller then re-reads DB and reloads the form.
' The validators work on the shared table objects TArticulos and TVariantes, so each call leaves
' them on the record just checked.
Imports System.Data.Common
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.Movimientos.Ventas.Dialogos
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Windows.Forms.Maestros.Clientes
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.ProcessWindows
Imports FENLEREN.Windows.Movimientos.Almacen
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Movimientos.TPV
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Tools
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Validations.Validations
Imports Pribeza.Data
Imports Pribeza.Math
Imports Pribeza.IO
Imports Pribeza.IO.MAPI
Imports Pribeza.WinForms
Imports Pribeza.Injection
Imports FENLEREN.Windows.BaseControls.RawPrinter
Imports FENLEREN.Windows.Cache.Impresoras

Namespace Movimientos.Ventas

Partial Public Class FrmFacturasVinculadas
    Inherits BaseWindow

    Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
        ' Only text typed by the user starts a lookup: changes made while the record loads, or
        ' while the box has no focus, are ignored so filling the form does not trigger
        ' GetPoblacion.
        If IsLoading OrElse Not TxtCodPostalEnvio.Focused Then Return
        TPoblaciones.GetPoblacion(TxtCodPostalEnvio.Text, CmbPoblacionEnvio.Text, CmbProvinciaEnvio.Text, CmbPaisEnvio.IdValue)
    End Sub

    ''' <summary>
    ''' Reloads the town list from whatever postcode is in the box each time the combo is entered,
    ''' so the choices follow the current postcode.
    ''' </summary>
    Private Sub CmbPoblacionEnvio_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
        TPoblaciones.LoadPoblaciones(TxtCodPostalEnvio.Text, CmbPoblacionEnvio)
    End Sub

    ''' <summary>
    ''' The success message appears only when ExportToDisk returns True; a refused save or a False
    ''' result shows nothing here.
    ''' </summary>
    Private Sub CmdExportPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExportPDF.ButtonClick
        If (Not Me.AskForSave(SaveReasons.ExportPDF)) Then Return
        If (PrintHelper.ExportToDisk(TFactVenta.ID, ExportFormatType.PortableDocFormat)) Then MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        ' The drop-down is closed first so it is not left open behind any dialog that AskForSave
        ' shows.
        Me.CmdExportPDF.DropDown.Close()

        If Not AskForSave(SaveReasons.ExportPDF) Then Return

        ' The clicked item's Tag identifies the template, resolved by GetPlantilla, while the
        ' plain button lets PrintHelper use its default.
        If (PrintHelper.ExportToDisk(TFactVenta.ID, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))) Then MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.ButtonClick
        If (Not AskForSave(SaveReasons.Print)) Then Return
        ' Both questions default to No (Button2), so pressing Enter keeps printing; Yes hands off
        ' to the Facturae or e-mail button and nothing is printed. The checks run in order, so a
        ' client with both flags may be asked twice. CmdPrint_DropDownItemClicked repeats this
        ' sequence and must be kept in step.
        If TClientes.FacturaElectronica Then
            If MessageBox.Show("Recuerde que el cliente requiere el envío de la factura electrónica." & vbCr & "¿Desea Generar la factura electrónica en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                TsFacturae.PerformClick()
                Return
            End If
        End If

        If TClientes.FacturaEmail Then
            If MessageBox.Show("El cliente tiene seleccionada la opción de envío por mail de las facturas." & vbCr & "¿Desea enviar el mail en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                CmdSendMail.PerformClick()
                Return
            End If
        End If

        PrintHelper.Print(TFactVenta.ID)
    End Sub

    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        Me.CmdPrint.DropDown.Close()

        If (Not AskForSave(SaveReasons.Print)) Then Return

        ' Same questions as CmdPrint_Click; only the final call differs, passing the template
        ' chosen in the drop-down.
        If TClientes.FacturaElectronica Then
            If MessageBox.Show("Recuerde que el cliente requiere el envío de la factura electrónica." & vbCr & "¿Desea Generar la factura electrónica en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                TsFacturae.PerformClick()
                Return
            End If
        End If

        If TClientes.FacturaEmail Then
            If MessageBox.Show("El cliente tiene seleccionada la opción de envío por mail de las facturas." & vbCr & "¿Desea enviar el mail en vez de imprimir?", "Imprimir Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                CmdSendMail.PerformClick()
                Return
            End If
        End If

        PrintHelper.Print(TFactVenta.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    Private Sub CmdPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrintPreview.ButtonClick
        If Not AskForSave(SaveReasons.PrintPreview) Then Return
        PrintHelper.PrintPreview(TFactVenta.ID)
    End Sub

    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        Me.CmdPrintPreview.DropDown.Close()

        If Not AskForSave(SaveReasons.PrintPreview) Then Return
        PrintHelper.PrintPreview(TFactVenta.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub

    Private Sub CmdSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSendMail.ButtonClick
        If Not AskForSave(SaveReasons.SendEmail) Then Return

        ' ShowClientes gets the client's and branch's addresses as candidates; a Nothing result
        ' means the user cancelled, and the Using disposes the dialog on that early return too.
        Using dlg As DlgSelectEMail = New DlgSelectEMail()
            Dim destinatarios As Recipient() = dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, TDelegaciones.email, TClientes.EmailFacturas, TClientes.Email)
            If destinatarios Is Nothing Then Return

            PrintHelper.SendByEmail(TFactVenta.ID, ExportFormatType.PortableDocFormat, destinatarios)
        End Using
    End Sub

    Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        Me.CmdSendMail.DropDown.Close()

        If Not AskForSave(SaveReasons.SendEmail) Then Return

        Using dlg As DlgSelectEMail = New DlgSelectEMail()
            Dim destinatarios As Recipient() = dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, TDelegaciones.email, TClientes.EmailFacturas, TClientes.Email)
            If destinatarios Is Nothing Then Return

            PrintHelper.SendByEmail(TFactVenta.ID, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), destinatarios)
        End Using
    End Sub

    Private Sub TsClonaAlbaran_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsClonaAlbaran.Click
        Dim NewID As String = String.Empty
        ' Unsaved changes must be saved before copying: answering No abandons the copy, and Save
        ' runs even when nothing is modified, so a failed save also stops it.
        If Me.Modified AndAlso MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Albarán de Venta. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
        If Not Me.Save() Then Exit Sub

        If Not DB.Found Then
            MessageBox.Show("Debe seleccionar el Albarán de Venta que desea copiar.", "Seleccione un Albarán de Venta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If InputBox.ShowDialog("Copiar Albarán de Venta", "Indique el Código o Serie que desea para el nuevo Albarán de Venta.", NewID, 10) = DialogResult.Cancel Then Exit Sub

        ' Normalises the new code: blank becomes ".", and anything not ending in "." is
        ' zero-padded to 10 characters, e.g. "123" becomes "0000000123" while "A." and "." are
        ' kept as typed.
        NewID = NewID.ToUpper.Trim
        If NewID = String.Empty Then NewID = "."
        If Not NewID.EndsWith(".") Then NewID = NewID.PadLeft(10, "0"c)

        ' When CopyTo returns False no message is shown here.
        If CopyTo(NewID) Then MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CmdCobrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
        ' Nothing is collected without an id and a found invoice; pending edits must be saved
        ' first, and answering No or a failed Save aborts.
        If IdTxt.Text = String.Empty Then Exit Sub
        If Not TFactVenta.Found Then Exit Sub
        If Me.Modified AndAlso MessageBox.Show("La Factura que pretende cobrar ha sido modificada. Debe guardar los cambios antes de continuar. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
        If Not Me.Save Then Exit Sub

        ' When RelativeBiggerOrEqual holds for Liquido against Pagado, collection is refused and
        ' the user is pointed to deleting an existing payment instead.
        If FENLEREN.Data.Math.Math.RelativeBiggerOrEqual(TFactVenta.Liquido, TFactVenta.Pagado) Then
            MessageBox.Show("Esta Factura ya se ha cobrado por completo." & vbCrLf & "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Factura cobrada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            ' CobraFactura returns False on any cancel or failed check; only after success is the
            ' record re-read and the form reloaded so the new entries appear. Exceptions, such as
            ' the read error CobraFactura throws, end in the message below.
            If Not CobraFactura(True) Then Exit Sub

            Me.DB.Read(Me.DB.ID)
            Me.LoadDBRow()
        Catch ex As Exception
            MessageBox.Show("Error al efectuar el proceso:" & vbCrLf & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmdBorrarPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
        If LstPagos.SelectedIndices.Count = 0 Then Exit Sub   'Nada que borrar.
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
        ' Only the first selected item is used, even when several are selected.
        Dim Pago As ItemEntrega = DirectCast(LstPagos.SelectedItems(0), ItemEntrega)

        ' Only items of type Cobro can be deleted; other types, and a No answer (the default
        ' button), leave silently.
        If Pago.Tipo <> ItemEntrega.TiposDePago.Cobro OrElse MessageBox.Show("¿Está seguro de querer borrar el cobro seleccionado?", "¿Borar cobro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ' Delete works by the payment's ID; on failure the connection's last error text is
        ' appended to the message.
        If Not TEntregas.Delete(Pago.ID) Then
            MessageBox.Show("ERROR: No se ha podido borrar el anticipo seleccionado." & vbCrLf & Preferences.CurrentConection.LastErrorMsg.Message, "ERROR Borrando el anticipo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The invoice is re-read and the form reloaded so it reflects the stored record after the
        ' delete.
        Me.DB.Read(Me.DB.ID)
        Me.LoadDBRow()

        MessageBox.Show("Pago borrado con éxito", "Pago borrado", MessageBoxButtons.OK)
    End Sub

    Private Sub CmdOpenCashDrawer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOpenCashDrawer.Click
        ' Opens the drawer directly, with no save prompt or invoice check.
        FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()
    End Sub

    Private Sub CmdPrintMany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrintMany.Click
        PrintHelper.PrintMany()
    End Sub

    Private Sub TsFacturae_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsFacturae.Click
        ' Facturae export needs a loaded invoice and saved changes; the export itself is done by
        ' the shared ExportFacturae of FrmFacturasVenta.
        If Not TFactVenta.Found Then
            MessageBox.Show("Debe seleccionar una factura a exportar", "Imposible exportar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

        FrmFacturasVenta.ExportFacturae(TFactVenta.ID)
    End Sub

    Private Sub TsImportFromPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsImportFromPedido.Click
        ' Each import item only starts Search on its table object; no line data is copied in these
        ' handlers.
        TPedidos.Search()
    End Sub

    Private Sub TSImportFromPresupuesto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSImportFromPresupuesto.Click
        TPresupuestos.Search()
    End Sub

    Private Sub TsImportFromAlbaran_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsImportFromAlbaran.Click
        TAlbaranes.Search()
    End Sub

#Region " Funciones Privadas"

    Protected Friend Overridable Sub ColoreaPreciosVenta()
        ' Coloring runs only when the company preference ColoreaPreciosManuales is set.
        If Not Preferences.CurrentEmpresa.ColoreaPreciosManuales Then Exit Sub

        'Coloreamos:
        Dim Lista As New LinesOnScreen
        ' Article codes from every non-new row go into a LinesOnScreen list, with empty extra
        ' fields and 0 as amount, so base prices come back in one call.
        For Each row As DGVRow In DgvArticulos.Rows
            If Not row.IsNewRow Then Lista.AddRow(CStr(row.Cells(ClArticulo).DataValue), String.Empty, String.Empty, 0D)
        Next

        Dim PreciosBase As Dictionary(Of String, Decimal) = TArticulos.GetPreciosBase(Lista)
        ' Nothing from GetPreciosBase is treated as a database error, shown by ShowDbErrorMessage,
        ' and no cell is recolored.
        If PreciosBase Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If

        'Buscamos los precios distintos:
        For Each row As DGVRow In DgvArticulos.Rows
            If row.IsNewRow Then Continue For
            Dim Art As String = CStr(row.Cells(ClArticulo).DataValue)
            ' A price equal to the article's base price keeps its current color; a different
            ' price, or an article missing from the dictionary, turns red, e.g. base 10.00 with
            ' line price 9.50.
            If PreciosBase.ContainsKey(Art) AndAlso PreciosBase(Art) = row.Cells(ClPrecio).DataValue Then Continue For
            row.Cells(ClPrecio).Style.ForeColor = Color.Red
        Next
    End Sub

    ''' <summary>
    ''' Returns True only after all payments are committed; every cancel or failed check returns
    ''' False. AskForPrint controls the receipt question after commit.
    ''' </summary>
    Private Function CobraFactura(ByVal AskForPrint As Boolean)
        ' The first dialog collects header data shared by all payments (comment, date, cash box,
        ' seller); the second, given the invoice id, its Pendiente amount and client, collects one
        ' or more payment lines.
        Using Dlg As DlgCobroAlbaran = Injection.Resolve(Of DlgCobroAlbaran)()
            Dlg.Text = "Cobrar factura"
            If Dlg.ShowDialog <> DialogResult.OK Then Return False

            Using dlgEntrega As DlgCobroTicket = Injection.Resolve(Of DlgCobroTicket)(TFactVenta.ID, True, TFactVenta.Pendiente, TFactVenta.Cliente)
                If dlgEntrega.ShowDialog <> DialogResult.OK Then Return False

                'Insertamos.
                Using DbT As DbTransaction = Preferences.CurrentConection.NewTransaction
                    'Leemos la factura para asegurarnos que no ha sido modificada.
                    Using Factura As New FacturasVenta
                        ' The invoice is read again inside the transaction; a failed read throws
                        ' the connection's last error to the caller. A missing invoice or a
                        ' changed RowVersion rolls back and returns False, so payments are only
                        ' written when the row still matches what the form loaded.
                        If Not Factura.Read(TFactVenta.ID, DbT) Then Throw Factura.ICONN.LastErrorMsg

                        'Comprobaciones.
                        If Not Factura.Found Then
                            DbT.Rollback()
                            MessageBox.Show("No se ha podido leer la factura solicitada", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                        If Not Factura.VersionEqual(TFactVenta.RowVersion) Then
                            DbT.Rollback()
                            MessageBox.Show("La Factura ha sido modificada mientras rellenaba los datos del cobro." & vbCrLf & "Vuelva a cargar la factura e intente la operación de nuevo.", "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If

                        'Insertamos las entregas
                        Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                        ' Enumerating dlgEntrega yields one InformacionPago per payment line, and
                        ' each becomes a separate TEntregas record sharing the header fields. For
                        ' example, 30 in cash plus 20 by card gives two entries with the same date
                        ' and cash box.
                        For Each Item As DlgCobroTicket.InformacionPago In dlgEntrega

                            ' Clear resets TEntregas so no value from the previous iteration
                            ' carries over.
                            TEntregas.Clear()

                            '--- Datos entrega ---
                            TEntregas.Comentario = Dlg.TxtComentario.Text
                            TEntregas.Fecha = Dlg.TxtFecha.DateValue.Value
                            TEntregas.Caja = Dlg.TxtCaja.Text
                            TEntregas.Vendedor = Dlg.TxtVendedor.Text
                            ' The client comes from the freshly read Factura rather than from the
                            ' form.
                            TEntregas.Cliente = Factura.Cliente

                            '--- Datos pago ---
                            TEntregas.Importe = Item.Importe
                            TEntregas.TipoPago = Item.TipoPago

                            'Actualizamos:
                            If Not TEntregas.UpdateWithFactura(Factura.ID, Factura.Tipo, DbT) Then
                                Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                                Return False
                            End If
                            ' The ID read after each update is kept so the receipt can list the
                            ' payment.
                            EntregaIDs.Add(TEntregas.ID)
                        Next

                        DbT.Commit()

                        ' The cash drawer opens only after a successful commit.
                        FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()

                        If AskForPrint AndAlso MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            ' The receipt uses the printer configured for the sales-invoice
                            ' template for this invoice; when GetPrinter gives Nothing, no receipt
                            ' is printed and no message says so.
                            Dim DefPrinter As PrinterSettings = CachePlantillas.GetPrinter(TFactVenta.ID, FENLEREN.Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta)
                            ' The receipt covers every payment written in the loop.
                            If DefPrinter IsNot Nothing Then FrmEntregas.PrintPayReceipt(DefPrinter, EntregaIDs.ToArray())
                        End If

                        'Avisamos al usuario.
                        MessageBox.Show("Pago de Factura insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return True
                    End Using
                End Using
            End Using
        End Using
    End Function

    Private Sub UpdateCostesLinea(ByVal RowIndex As Integer)
        ' Net comes from ClImporte and cost is units times unit cost, e.g. 3 × 2.50 = 7.50.
        ' GetCostesLinea then receives these, the profit and margin boxes, and TxtDtoGral,
        ' TxtDtoPp and TxtRappel. The .Value.Value reads require the cost and those three boxes to
        ' hold values.
        Dim Fila As DGVRow = DgvArticulos.Rows(RowIndex)

        TxtNetoLinea.Value = CType(Fila.Cells(ClImporte).Value, Decimal?)
        TxtCosteLinea.Value = CType(Fila.Cells(ClUds).Value * Fila.Cells(ClCoste).Value, Decimal?)

        FENLEREN.Data.Math.Math.GetCostesLinea(TxtCosteLinea.Value.Value, TxtNetoLinea.Value, TxtBenefLinea.Value, TxtMargenLineaCoste.Value, TxtMargenLineaPvp.Value, TxtDtoGral.Value.Value, TxtDtoPp.Value.Value, TxtRappel.Value.Value)
    End Sub

    Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        ' An empty entry is left alone; otherwise a fixed-length company code is zero-padded, e.g.
        ' with CdArChars 6, "42" becomes "000042".
        If e.NewValue = String.Empty Then Exit Sub

        Dim Art As String = CType(e.NewValue, String)
        If Preferences.CurrentEmpresa.CdArFixed Then Art = Art.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)

        'Lectura de código de barras:
        Dim Cant As Decimal = 0
        Dim UndMed As String = String.Empty
        Dim Variante As String = Nothing
        Dim Lote As String = String.Empty
        Dim Caducidad As DateTime? = Nothing
        ' UnPackEan128 receives the raw typed or scanned text, not the padded code, together with
        ' the lot and expiry variables.
        Call UnPackEan128(e.NewValue, Lote, Caducidad)

        'Buscamos el artículo:
        If Not TArticulos.ReadByBarcode(e.NewValue, UndMed, Variante, Cant) AndAlso Not TArticulos.Read(Art) Then Exit Sub

        If Not TArticulos.Found Then
            'Si el nuevo valor es Nothing, nos ha entrado un valor que no es ni el Código ni el código de barras del artículo. Entonces informamos del error y cancelamos.
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
            e.Cancel = True                                     'No continuamos.
            e.Handled = True
        Else
            'Si hemos encontrado el Artículo, chequeamos en qué estado se encuentra:
            e.NewValue = TArticulos.ID                          'Convertimos el código de barras en el Código Real del Artículo

            'Cambiamos los valores del Articulo:
            e.Handled = True
            ' Obsolete articles are rejected after NewValue already holds the real ID, with the
            ' error shown on the article column.
            If TArticulos.Obsoleto = Obsolescencias.Si Then
                DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                e.Cancel = True                             'No continuamos.
                Exit Sub
            End If

            'Notificamos al usuario si es necesario.
            Dim Row As DGVRow = DgvArticulos.Rows(e.RowIndex)
            ' Line data is rewritten only when the article differs from the cell's current value
            ' or the barcode gave a different variant, so re-validating the same code keeps the
            ' line's quantity, unit and tax.
            If Row.Cells(ClArticulo).Value <> e.NewValue OrElse (Variante IsNot Nothing AndAlso Row.Cells(ClVariante).DataValue <> Variante) Then
                Row.Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                ' Variant columns are filled only when the company manages variants; TVariantes is
                ' read for the variant obtained from the barcode lookup, which starts as Nothing.
                If Preferences.CurrentEmpresa.GestionaVariantes Then
                    TVariantes.Articulo = CStr(e.NewValue)
                    TVariantes.Read(Variante)

                    Row.Cells(ClVariante).DataValue = Variante
                    Row.Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                End If

                ' A unit from the barcode wins over the article's sale unit; quantity takes
                ' whatever Cant holds after the reads, 0 unless ReadByBarcode changed it.
                Row.Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMed), TArticulos.UndMedidaVenta, UndMed)
                Row.Cells(ClUds).Value = Cant
                Row.Cells(ClIVA).Value = TArticulos.IVA
                If TArticulos.Aviso <> String.Empty Then MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Articles with variable text open the line text editor straight away.
                If TArticulos.TextoVariable Then Call EditaTextoLinea()
            End If
        End If
    End Sub

    Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        ' Empty input is accepted; the variant is looked up for the article already in the row,
        ' first by name.
        If e.NewValue = String.Empty Then Exit Sub

        Dim art As String = CStr(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue)
        ' A False from ReadByName is shown as a database error on the cell and cancels the edit.
        If Not TVariantes.ReadByName(art, CStr(e.NewValue)) Then
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = TVariantes.ICONN.LastErrorMsg.Message
            e.Cancel = True                                     'No continuamos.
            Exit Sub
        End If

        ' When the name is not found, the text is treated as a code, dropping its first four
        ' characters if it is longer than four, e.g. "1234AZ" becomes "AZ", while "AZ" is read as
        ' is.
        If Not TVariantes.Found Then
            Dim Id As String = CStr(e.NewValue)
            If Id.Length > 4 Then Id = Id.Substring(4)
            TVariantes.Read(Id)
            e.Handled = True

            If Not TVariantes.Found Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                e.Cancel = True                                     'No continuamos.
                Exit Sub
            End If
        End If

        'Cambiamos los datos según el estado del Artículo:
        If TVariantes.Obsoleto = Obsolescencias.Si Then
            ' Obsolete variants are rejected whichever way they were found.
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
            e.Cancel = True                                     'No continuamos.
            Exit Sub
        End If

        ' On success the name column is filled and the cell stores the variant ID, not the typed
        ' name.
        DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
        e.NewValue = TVariantes.ID
        e.Handled = True
    End Sub
#End Region

End Class
End Namespace
