' Lets the user build a list of article labels in a grid, then either print them on a chosen
' printer or show them in a preview window. As codes are typed, each row is resolved through
' TArticulos and TVariantes. Its barcode is looked up with a query that prefers a code tied to the
' customer typed in TxtCliente. Print and preview both turn the grid's non-new rows into a
' ListaEtiquetas, add any leading blank labels, get a data set from TArticulos.GetEtiquetas and
' bind it to a report built from the chosen template. Printing runs on a thread-pool thread that
' disposes the report, and both paths then save the chosen template, tariff and printer in Config.
Imports System.Drawing.Printing
Imports FENLEREN.Data

Namespace Maestros.Articulos.Dialogos
Public Class DlgImprimirEtiquetasArt
    Inherits Components.BaseDialog

    ''' <summary>
    ''' Sets up the article code limits and shows only the unit, variant, expiry and batch columns
    ''' the current company manages, before any lookup data is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        Me.TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        Me.TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed

        Me.ClUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        Me.ClVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClNombreVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
        Me.ClLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes

        ' Setting the template value makes every new grid row start with one copy.
        Me.ClCopias.CellTemplate.Value = 1

        Me.DgvArticulos.Rows.Clear()

        ' The unit column becomes a lookup over the UnidMedidas table, showing its Nombre field.
        Me.ClUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        ' Only templates whose Tipo equals EtiquetaArticulo are listed, so label templates of
        ' other kinds cannot be chosen here.
        Me.CmbPlantilla.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", New Pribeza.Data.SearchField() {New Pribeza.Data.SearchNumericField("", Pribeza.Data.SearchCondition.Igual, "Tipo", Data.Maestros.Otros.TipoPlantillas.EtiquetaArticulo)})

        ' An empty filter array lists every tariff.
        Me.CmbTarifa.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Tarifas", "Nombre", New Pribeza.Data.SearchField() {})

        Dim Printer As String
        ' The printer list is filled before the saved printer name is restored, so that name can
        ' match one of these entries.
        For Each Printer In PrinterSettings.InstalledPrinters
            Me.CmbImpresora.Items.Add(Printer)
        Next

        ' Restores the choices saved by the last print or preview; setting the printer text can
        ' select a printer, which fills the paper size list through
        ' CmbImpresora_SelectedIndexChanged.
        Me.CmbPlantilla.IdValue = Config.Config.PlantillaEtiquetaArticulos
        Me.CmbTarifa.IdValue = Config.Config.TarifaEtiquetaArticulos
        Me.CmbImpresora.Text = Config.Config.ImpresoraEtiquetaArticulos

    End Sub
    'Evento al pulsar salir
    Private Sub cmdSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    'Evento al pulsar imprimir
    Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        ' ValidateChildren runs the validating events of every child control, including the
        ' TxtCliente check, and nothing is printed unless all of them pass.
        If Me.ValidateChildren() Then

            ' A count of 1 means the grid holds only its empty new-entry row, so no article has
            ' been typed yet.
            If Me.DgvArticulos.Rows.Count = 1 Then
                MessageBox.Show("Debe indicar algún artículo para poder imprimir las etiquetas", "Faltan Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If Me.CmbPlantilla.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar una plantilla para imprimir las etiquetas.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' A paper size is required for printing only; the preview path does not check it.
            If Me.CmbTamañoPapel.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar el tamaño de papel para imprimir las etiquetas.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The Using block disposes the label list on every exit, including the early Exit Sub
            ' calls below.
            Using Etiquetas As New Data.SqlDataTypes.ListaEtiquetas

                For Each Row As Pribeza.WinForms.DgvRow In Me.DgvArticulos.Rows
                    ' The new-entry row is skipped; each other row adds article, variant, unit,
                    ' batch, expiry and copy count, in the order AddRow expects them.
                    If Not Row.IsNewRow Then
                        Etiquetas.AddRow(CStr(Row.Cells(Me.ClArticulo).DataValue),
                                         CStr(Row.Cells(Me.ClVariante).DataValue),
                                         CStr(Row.Cells(Me.ClUndMedida).DataValue),
                                         CStr(Row.Cells(Me.ClLote).DataValue),
                                         CDate(Row.Cells(Me.ClCaducidad).DataValue),
                                         CInt(Row.Cells(Me.ClCopias).DataValue))
                    End If
                Next
                ' Second guard in case every counted row turned out to be the new-entry row.
                If Etiquetas.Rows.Count = 0 Then
                    MessageBox.Show("Debe indicar algún artículo para poder imprimir las etiquetas", "Faltan Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Only a positive blank count is passed to InsertBlank; zero skips the call
                ' entirely.
                If Me.TxtBlancas.Value > 0 Then
                    Etiquetas.InsertBlank(Me.TxtBlancas.Value)
                End If

                Dim Printer As PrinterSettings = Nothing

                ' A printer picked in the combo is used only if the system reports it valid;
                ' otherwise, or when none is picked, CachePlantillas.SelectPrinter is asked for
                ' one.
                If Me.CmbImpresora.SelectedIndex >= 0 Then
                    Printer = New PrinterSettings
                    Printer.PrinterName = Me.CmbImpresora.Text
                    If Not Printer.IsValid Then
                        Printer = Nothing
                    End If
                End If

                If Printer Is Nothing Then
                    Printer = Cache.Plantillas.CachePlantillas.SelectPrinter()
                End If

                ' If no printer is obtained either way, the print stops here and nothing is queued
                ' or saved.
                If Printer Is Nothing Then
                    Exit Sub
                End If

                'Cargamos la Query y rellenamos los parámetros
                Dim Ds As DataSet = TArticulos.GetEtiquetas(Etiquetas, Me.CmbTarifa.IdValue, Me.TxtCliente.Text)

                ' GetEtiquetas receives the label list, the tariff id and the raw customer text; a
                ' Nothing result is treated as a database error.
                If Ds Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                ' The report exists before the template is read, so each early exit below disposes
                ' it by hand.
                Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                Using Plantilla As New Data.Maestros.Otros.Plantillas
                    ' Read returning False means the query failed; Found being False means the
                    ' template was deleted after the combo was loaded.
                    If Not Plantilla.Read(Me.CmbPlantilla.IdValue) Then
                        Tools.Tools.ShowDbErrorMessage()
                        Report.Dispose()
                        Exit Sub
                    ElseIf Not Plantilla.Found Then
                        MessageBox.Show("La plantilla seleccionada ya no exite. Por favor, reinicie la aplicación!", "Error de lectura de la Base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Report.Dispose()
                        Exit Sub
                    End If
                    ' The stored template bytes go to a temporary file because the report is
                    ' loaded from a path; the Finally deletes that file whether loading worked or
                    ' not, and ignores an IOException so a locked file does not hide the real
                    ' outcome.
                    Dim FTemp As String = Pribeza.IO.Path.Path.GetTempFileName()
                    Try
                        IO.File.WriteAllBytes(FTemp, Plantilla.Content)
                        Report.Load(FTemp)
                    Catch ex As Exception
                        MessageBox.Show("Error de lectura/escritura en disco: " & vbCrLf & ex.Message, "Error de acceso a disco", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Report.Dispose()
                        Exit Sub
                    Finally
                        Try
                            IO.File.Delete(FTemp)
                        Catch ex As IO.IOException
                        End Try
                    End Try
                End Using

                ' The default page settings are cloned so that changing the paper size below does
                ' not alter the printer object's own defaults.
                Dim PageSettings As PageSettings = Printer.DefaultPageSettings.Clone()
                ' The paper size is taken from the Tag of the chosen paper item, which
                ' CmbImpresora_SelectedIndexChanged filled with a PaperSize object.
                If Me.CmbImpresora.SelectedIndex >= 0 Then
                    'En caso de no seleccionar una impresora, probablemente se lanza el selector 
                    'y el tamaño de papel ya será, posiblemente, el correcto
                    PageSettings.PaperSize = DirectCast(Me.CmbTamañoPapel.SelectedItem, Pribeza.WinForms.ExtendedComboItem).Tag
                End If

                ' The data set is bound before the report is handed to the worker thread.
                Tools.Tools.SetDataSourceHelper(Report, Ds)

                ' The three objects are packed in the order PrintCallBack reads them (report,
                ' printer, page settings); the callback disposes the report, so this method must
                ' not use it after queuing.
                System.Threading.ThreadPool.QueueUserWorkItem(AddressOf PrintCallBack, New Object() {Report, Printer, PageSettings})

                ' The choices are saved right after queuing, so they are kept even if the print
                ' later fails on the worker thread.
                Config.Config.PlantillaEtiquetaArticulos = Me.CmbPlantilla.IdValue
                Config.Config.TarifaEtiquetaArticulos = Me.CmbTarifa.IdValue
                Config.Config.ImpresoraEtiquetaArticulos = Me.CmbImpresora.Text
                Config.Config.Save()
            End Using
        End If
    End Sub
    'Evento al pulsar vista previa
    Private Sub CmdPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPreview.Click
        ' Runs the same checks as printing, except that neither a printer nor a paper size is
        ' needed for a preview.
        If Me.ValidateChildren() Then

            If Me.DgvArticulos.Rows.Count = 1 Then
                MessageBox.Show("Debe indicar algún artículo para poder imprimir las etiquetas", "Faltan Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If Me.CmbPlantilla.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar una plantilla para imprimir las etiquetas.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The label list is built exactly as for printing, so the preview shows the same rows
            ' and blanks a print would.
            Using Etiquetas As New Data.SqlDataTypes.ListaEtiquetas

                For Each Row As Pribeza.WinForms.DgvRow In Me.DgvArticulos.Rows
                    If Not Row.IsNewRow Then
                        Etiquetas.AddRow(CStr(Row.Cells(Me.ClArticulo).DataValue),
                                         CStr(Row.Cells(Me.ClVariante).DataValue),
                                         CStr(Row.Cells(Me.ClUndMedida).DataValue),
                                         CStr(Row.Cells(Me.ClLote).DataValue),
                                         CDate(Row.Cells(Me.ClCaducidad).DataValue),
                                         CInt(Row.Cells(Me.ClCopias).DataValue))
                    End If
                Next
                If Etiquetas.Rows.Count = 0 Then
                    MessageBox.Show("Debe indicar algún artículo para poder imprimir las etiquetas", "Faltan Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If Me.TxtBlancas.Value > 0 Then
                    Etiquetas.InsertBlank(Me.TxtBlancas.Value)
                End If

                'Cargamos la Query y rellenamos los parámetros
                Dim Ds As DataSet = TArticulos.GetEtiquetas(Etiquetas, Me.CmbTarifa.IdValue, Me.TxtCliente.Text)

                If Ds Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If

                ' The report comes from CachePlantillas.GetPlantilla here, rather than from a
                ' temporary file as in the print path.
                Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = Cache.Plantillas.CachePlantillas.GetPlantilla(Me.CmbPlantilla.IdValue)
                Dim Viewer As New CommonDialogs.FrmReportWindow With {.WindowState = FormWindowState.Maximized, .StartPosition = FormStartPosition.CenterParent}
                ' The Try makes sure the viewer is disposed even when binding or showing the
                ' report throws, and any error is shown to the user.
                Try
                    Viewer.LocalReport = Report
                    Tools.Tools.SetDataSourceHelper(Report, Ds)
                    Viewer.Text = "Impresión de etiquetas"
                    Viewer.ShowReportModal()
                    Viewer.BringToFront()
                Catch ex As Exception
                    MessageBox.Show("Error de impresión: " & ex.Message, "Error de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Viewer.Dispose()
                End Try


                ' The printer name is saved here too, even though the preview itself does not use
                ' it.
                Config.Config.PlantillaEtiquetaArticulos = Me.CmbPlantilla.IdValue
                Config.Config.TarifaEtiquetaArticulos = Me.CmbTarifa.IdValue
                Config.Config.ImpresoraEtiquetaArticulos = Me.CmbImpresora.Text
                Config.Config.Save()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole grid and puts focus back on it, ready for the next code.
    ''' </summary>
    Private Sub CmdClearScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClearScreen.Click
        DgvArticulos.Rows.Clear()
        DgvArticulos.Select()
    End Sub

    ''' <summary>
    ''' keyData is wrapped in PreviewKeyDownEventArgs to split it into KeyCode and Modifiers: F5
    ''' prints with any modifiers (Shift+F5 also prints), while F4 clears only with no modifiers, so
    ''' Ctrl+F4 or Alt+F4 go to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F5 Then
            CmdPrint.PerformClick()
            Return True
        ElseIf e.Modifiers = Keys.None AndAlso e.KeyCode = Keys.F4 Then
            CmdClearScreen.PerformClick()
            Return True
        Else

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub TxtCliente_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
        ' A padding of -20 pulls the error icon 20 pixels onto the text box instead of next to it.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        Me.ErrorProvider.SetError(CType(sender, Control), "El código de cliente indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtCliente_Validated(sender As Object, e As System.EventArgs) Handles TxtCliente.Validated
        ' Clears the customer error once the value passes validation.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub CmbImpresora_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbImpresora.SelectedIndexChanged
        ' The paper list is rebuilt for each printer change and stays empty when no printer is
        ' selected or the printer is not valid, which then blocks printing until a size is chosen.
        Me.CmbTamañoPapel.Items.Clear()
        If Me.CmbImpresora.SelectedIndex >= 0 Then
            Dim Printer As New PrinterSettings
            Printer.PrinterName = Me.CmbImpresora.Text
            If Printer.IsValid Then
                Dim PaperSize As PaperSize
                ' Each item keeps its PaperSize object in Tag, and the size whose name matches the
                ' saved one is selected; selecting it also raises
                ' CmbTamañoPapel_SelectedIndexChanged, which saves that name again.
                For Each PaperSize In Printer.PaperSizes
                    Dim Item As New Pribeza.WinForms.ExtendedComboItem(PaperSize.PaperName)
                    Item.Tag = PaperSize
                    Me.CmbTamañoPapel.Items.Add(Item)
                    If PaperSize.PaperName = Config.Config.PaperSizeEtiquetaArticulos Then
                        Me.CmbTamañoPapel.SelectedItem = Item
                    End If
                Next
                ' If no saved size matched, the printer's default paper name is put in the box
                ' instead.
                If Me.CmbTamañoPapel.SelectedIndex < 0 Then
                    Me.CmbTamañoPapel.Text = Printer.DefaultPageSettings.PaperSize.PaperName
                End If
            End If
        End If
    End Sub

    Private Sub CmbTamañoPapel_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbTamañoPapel.SelectedIndexChanged
        ' The paper size is saved as soon as it is picked, unlike the template, tariff and
        ' printer, which are only saved on print or preview.
        If Me.CmbTamañoPapel.SelectedIndex >= 0 Then
            Config.Config.PaperSizeEtiquetaArticulos = Me.CmbTamañoPapel.Text
            Config.Config.Save()
        End If
    End Sub

    Private Sub TxtCliente_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
        ' Barcodes depend on the customer through the @Cliente parameter, so a changed customer
        ' recomputes the barcode of every grid row.
        If Me.TxtCliente.LastValue <> Me.TxtCliente.Text Then
            For Each Row As Pribeza.WinForms.DgvRow In Me.DgvArticulos.Rows
                Row.Cells(Me.ClCodBarras).Value = GetCodigoBarras(CStr(Row.Cells(Me.ClArticulo).DataValue), CStr(Row.Cells(Me.ClUndMedida).DataValue), CStr(Row.Cells(Me.ClVariante).DataValue))
            Next
        End If
    End Sub

    'PRIVATES SUBS
    Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvCellValidatingEventArgs) Handles DgvArticulos.CellValidating
        ' Batch, expiry and copy checks only set warning texts and never cancel, so the user can
        ' still leave the cell; article and variant checks can cancel the edit.
        Select Case e.ColumnIndex
            'Validamos el artículo
            Case Me.ClArticulo.ColumnIndex
                Me.ValidateArticulo(e)
                'Validamos la variante
            Case Me.ClVariante.ColumnIndex
                Me.ValidateVariante(e)
            Case Me.ClLote.ColumnIndex
                ' The batch is trimmed first, so a batch made only of spaces counts as empty.
                e.NewValue = CType(e.NewValue, String).Trim
                Dim Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value)
                If e.NewValue <> String.Empty Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                Else
                    ' With an empty batch, Caducidad and Partida articles warn only when
                    ' LoteAutomatico is 0, NumSerie articles always warn, and any other type
                    ' clears the warning.
                    Select Case Data.Cache.Cache.Articulos.TipoLote(Articulo)
                        Case Data.Maestros.Articulos.TiposPartida.Caducidad, Data.Maestros.Articulos.TiposPartida.Partida
                            If GlobalCompoments.Preferences.CurrentEmpresa.LoteAutomatico = 0 Then
                                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El artículo seleccionado debería contener un número de lote"
                                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Warning
                            Else
                                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                            End If
                        Case Data.Maestros.Articulos.TiposPartida.NumSerie
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El artículo seleccionado debería contener un número de serie"
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Warning
                        Case Else
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                    End Select
                End If
            Case Me.ClCaducidad.ColumnIndex
                Dim Cells As Pribeza.WinForms.DGVCellCollection = Me.DgvArticulos.Rows(e.RowIndex).Cells
                ' An empty batch forces the expiry to Nothing with no warning; with a batch but no
                ' date, only Caducidad articles are warned.
                If Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClLote).Value = String.Empty Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                    e.NewValue = Nothing
                ElseIf e.NewValue Is Nothing Then
                    If Data.Cache.Cache.Articulos.TipoLote(CStr(Cells(Me.ClArticulo).Value)) = Data.Maestros.Articulos.TiposPartida.Caducidad Then
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El artículo seleccionado debería contener una fecha de caducidad"
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Warning
                    Else
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                    End If
                Else
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                End If
            Case Me.ClCopias.ColumnIndex
                Dim Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)
                ' Abs is used so a negative count also counts as more than one; for example, 2 or
                ' -2 copies of a NumSerie article raise the warning, while 1 does not.
                If System.Math.Abs(e.NewValue) > 1 AndAlso (Data.Cache.Cache.Articulos.TipoLote(Articulo) = Data.Maestros.Articulos.TiposPartida.NumSerie) Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de copias para un artículo marcado como ""Número de serie"" no debería exceder de 1"
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Warning
                Else
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                End If
        End Select
    End Sub
    Private Sub DgvArticulos_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
        ' Every failure reported by the grid is marked as an Error, but only the article, variant
        ' and unit columns get a message written here.
        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Error
        Select Case e.ColumnIndex
            Case Me.ClArticulo.ColumnIndex
                ' The article column tells a missing code apart from an unknown one by the failure
                ' reason; any other reason leaves the text unchanged.
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.MandatoryFail Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.InvalidData Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                End If
            Case Me.ClVariante.ColumnIndex
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
            Case ClUndMedida.ColumnIndex
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select
    End Sub

    Private Sub DgvArticulos_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvCellEventArgs) Handles DgvArticulos.CellValidated
        ' Only Error texts are cleared after validation succeeds, so Warning texts from
        ' CellValidating stay visible on valid cells.
        If Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.Error Then
            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        End If
    End Sub

    Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvCellEventArgs) Handles DgvArticulos.CellValueChanged
        ' A new batch reloads the expiry for that article and batch through GetCaducidad; a new
        ' unit or variant recomputes the barcode, because both are part of its lookup.
        If e.ColumnIndex = Me.ClLote.ColumnIndex Then
            With Me.DgvArticulos.Rows(e.RowIndex).Cells
                .Item(Me.ClCaducidad).Value = Data.Cache.Cache.Articulos.GetCaducidad(CStr(.Item(Me.ClArticulo).Value), CStr(.Item(Me.ClLote).Value), True)
            End With
        ElseIf e.ColumnIndex = Me.ClUndMedida.ColumnIndex OrElse e.ColumnIndex = Me.ClVariante.ColumnIndex Then
            Dim Row As Pribeza.WinForms.DgvRow = Me.DgvArticulos.Rows(e.RowIndex)
            Row.Cells(Me.ClCodBarras).Value = GetCodigoBarras(CStr(Row.Cells(Me.ClArticulo).DataValue), CStr(Row.Cells(Me.ClUndMedida).DataValue), CStr(Row.Cells(Me.ClVariante).DataValue))
        End If
    End Sub
    Private Sub DgvArticulos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgvArticulos.Enter
        ' Keeps TVariantes.Articulo set to the article of the current row, so variant reads work
        ' against that article.
        Me.TVariantes.Articulo = CType(Me.DgvArticulos.Rows(Me.DgvArticulos.Row).Cells(ClArticulo).Value, String)
    End Sub
    Private Sub DgvArticulos_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter
        ' Same as on Enter, but for the row just entered, so moving between rows switches the
        ' article used for variant lookups.
        Me.TVariantes.Articulo = CType(Me.DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value, String)
    End Sub
    Private Sub DgvArticulos_CellButtonClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
        Select Case e.ColumnIndex
            Case Me.ClLote.ColumnIndex
        End Select
    End Sub

    'STATIC SUBS

    'Funcion Callback para usar en un Thread y no bloquear la aplicación durante la impresión
    Private Shared Sub PrintCallBack(ByVal Data() As Object)
        ' Unpacks the array in the order CmdPrint_Click built it; a different order would make
        ' these casts fail.
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = DirectCast(Data(0), CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim Printer As PrinterSettings = DirectCast(Data(1), PrinterSettings)
        Dim PageSettings As PageSettings = DirectCast(Data(2), PageSettings)

        ' The Finally disposes the report whether printing works or throws, since this callback is
        ' the report's last user.
        Try
            Report.PrintToPrinter(Printer, PageSettings, False)
        Catch ex As Exception
            MessageBox.Show("Error de impresión: " & ex.Message, "Error de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Report.Dispose()
        End Try
    End Sub

    'END OF STATIC SUBS

    'PRIVATE FUNCTIONS

    'Valida el artículo
    Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DgvCellValidatingEventArgs)
        ' An empty code is left to the grid's own mandatory check, which reports it through
        ' CellValidationFails.
        If e.NewValue <> String.Empty Then

            'Aseguramos un valor válido de cod de articulo
            Dim Articulo As String = CStr(e.NewValue)
            ' With fixed-length codes the typed code is zero-padded on the left; for example, 6
            ' characters turns "42" into "000042".
            If GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then
                Articulo = Articulo.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0")
            End If

            Dim Cantidad As Decimal = 0
            Dim UndMedida As String = String.Empty
            Dim Variante As String = Nothing
            Dim Caducidad As Date? = Nothing
            Dim lote As String = String.Empty
            ' Batch and expiry start empty and are filled from the raw input when UnPackEan128
            ' finds them there.
            Data.Validations.Validations.UnPackEan128(e.NewValue, lote, Caducidad)
            ' The barcode lookup uses the raw input and can return a unit (UndMedida), a variant and
            ' a quantity. The padded code is tried only if that lookup fails.
            If TArticulos.ReadByBarcode(e.NewValue, UndMedida, Variante, Cantidad) OrElse TArticulos.Read(Articulo) Then

                ' A read that worked but found nothing cancels the edit and keeps focus in the
                ' cell.
                If Not TArticulos.Found Then
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                    e.Cancel = True
                    e.Handled = True
                    Exit Sub
                End If

                ' The cell stores the article ID, so a scanned barcode ends up as the article's
                ' own code.
                e.NewValue = TArticulos.ID
                e.Handled = True

                'Actualizamos la descripción
                Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClDescripcion).DataValue = TArticulos.Nombre

                ' The description is already written when an obsolete article cancels the edit.
                If TArticulos.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Si Then 'Comprobamos la obsolescencia
                    Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                    e.Cancel = True
                    Exit Sub
                End If

                With Me.DgvArticulos.Rows(e.RowIndex)
                    ' Batch and expiry are replaced only when the article changes or the barcode
                    ' carried a batch, so re-typing the same plain code keeps what the user
                    ' entered.
                    If .Cells(Me.ClArticulo).Value <> e.NewValue OrElse lote <> String.Empty Then
                        .Cells(Me.ClLote).Value = lote
                        .Cells(Me.ClCaducidad).Value = Caducidad
                    End If

                    ' AndAlso binds tighter than OrElse: this runs when the article changed, or
                    ' when the barcode gave a variant that differs from the cell's; the unit then
                    ' comes from the barcode if it had one, else from the article.
                    If .Cells(Me.ClArticulo).Value <> e.NewValue OrElse Not Variante Is Nothing AndAlso .Cells(Me.ClVariante).DataValue <> Variante Then
                        If GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                            TVariantes.Articulo = CStr(e.NewValue)
                            TVariantes.Read(Variante)
                            .Cells(Me.ClVariante).DataValue = Variante
                            .Cells(Me.ClNombreVariante).DataValue = TVariantes.Nombre
                        End If
                        .Cells(Me.ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TArticulos.UndMedida, UndMedida)
                        .Cells(ClCodBarras).Value = GetCodigoBarras(CStr(e.NewValue), CStr(.Cells(ClUndMedida).DataValue), CStr(.Cells(ClVariante).DataValue))
                    End If
                End With

            End If
        End If
    End Sub
    'Valida la variante
    Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DgvCellValidatingEventArgs)
        ' The variant code is zero-padded to two characters before the read; for example, "7" is
        ' looked up as "07".
        If e.NewValue <> String.Empty Then

            'Aseguramos un valor válido de cod de variante
            TVariantes.Read(CType(e.NewValue, String).PadLeft(2, "0"c))
            ' Handled is set before the checks, so both the not-found and the obsolete cases
            ' cancel with their own message.
            e.Handled = True
            If Not TVariantes.Found Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                e.Cancel = True
                Exit Sub
            End If

            'Comprobamos la obsolescencia
            If TVariantes.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Si Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                e.Cancel = True
                Exit Sub
            End If

            'Actualizamos el nombre de la variante
            Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClNombreVariante).Value = TVariantes.Nombre
            ' The cell stores the variant ID, and the variant name is filled in beside it.
            e.NewValue = TVariantes.ID
        End If
    End Sub
    'Devuelve el código de barras para cierta variante de un artículo dado
    Private Function GetCodigoBarras(ByVal Articulo As String, ByVal UdMedida As String, ByVal Variante As String) As String
        ' A Nothing variant is sent as an empty string, which matches ISNULL(A.Variante, '') for
        ' articles without variants.
        Dim ParamArticulo As New SqlClient.SqlParameter("@Articulo", Articulo)
        Dim ParamUdMedida As New SqlClient.SqlParameter("@UdMedida", UdMedida)
        Dim ParamVariante As New SqlClient.SqlParameter("@Variante", If(Variante, String.Empty))
        Dim ParamCliente As New SqlClient.SqlParameter("@Cliente", Me.TxtCliente.Text)
        ' The schema is inserted with String.Format in both places. The customer label table is
        ' joined on article and customer, and NULLIF/ISNULL use the customer's code unless it is
        ' missing or empty, in which case the article's code is used. TOP(1) with SortIndex
        ' ascending picks the lowest-sorted barcode.
        Dim Query As String = String.Format("SELECT TOP(1) ISNULL(NULLIF(B.CodBarras, ''), A.CodBarras) AS CodBarras FROM {0}.CodBarras A
                                    FULL JOIN {1}.EtiquetasCliente B ON B.Articulo = @Articulo AND B.Cliente = @Cliente
	                                WHERE A.Articulo = @Articulo AND A.UdMedida = @UdMedida AND ISNULL(A.Variante, '') = @Variante
	                                ORDER BY A.SortIndex ASC", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)

        Dim Result As Object = GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Query, ParamArticulo, ParamUdMedida, ParamVariante, ParamCliente)
        ' No matching row or a database null both give an empty barcode.
        If IsDBNull(Result) OrElse Result Is Nothing Then
            Return String.Empty
        Else
            Return CStr(Result)
        End If
    End Function

    ''' <summary>
    ''' Fills a new grid row from outside the dialog; the barcode is computed with the current
    ''' TxtCliente text, so a customer should be set before rows are added.
    ''' </summary>
    Public Sub AddRow(ByVal Articulo As String, ByVal Descripcion As String, ByVal Variante As String, ByVal Nombre As String, ByVal UndMedida As String, ByVal Lote As String, ByVal Caducidad As Date?, ByVal Copias As Integer)
        With Me.DgvArticulos.Rows.Add()
            .Cells(Me.ClArticulo).DataValue = Articulo
            .Cells(Me.ClDescripcion).DataValue = Descripcion
            .Cells(Me.ClVariante).DataValue = Variante
            .Cells(Me.ClNombreVariante).DataValue = Nombre
            .Cells(Me.ClUndMedida).DataValue = UndMedida
            .Cells(Me.ClCodBarras).DataValue = GetCodigoBarras(Articulo, UndMedida, Variante)
            .Cells(Me.ClLote).DataValue = Lote
            .Cells(Me.ClCaducidad).DataValue = Caducidad
            .Cells(Me.ClCopias).DataValue = Copias
        End With
    End Sub

    'END OF PRIVATE FUNCTIONS
End Class
End Namespace
