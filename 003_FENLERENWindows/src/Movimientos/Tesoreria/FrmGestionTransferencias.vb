' Windows form for editing a bank-transfer remittance: header fields plus a beneficiary grid (NIF,
' IBAN, amount, account). Before each save, the grid's amount summary is copied into
' TTransferencias.Importe. Saving and deleting are blocked once an accounting entry number is
' present, and saving is also blocked once the bank file has been generated. The SEPA export and
' posting actions first need a stored record (non-empty ID) and call AskForSave so pending edits
' are persisted. They then work inside a SQL transaction and finish with LoadDBRow so the form
' shows the database state. Printing, preview, PDF and mail all go through one PrintHelper and the
' template chosen from the clicked dropdown item.
Imports System.IO
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Tesoreria
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Common


Namespace Movimientos.Tesoreria
<BlockableForm("Tesorería de Cobros", "Gestión de Transferencias")>
Public Class FrmGestionTransferencias
    Inherits BaseWindow
    ''' <summary>
    ''' Shared by the print, preview, PDF, mail and print-many handlers, and bound to the transfer
    ''' template type so reports use the transfer layouts.
    ''' </summary>
    Dim PrintHelper As PrintHelper = New PrintHelper(TipoPlantillas.Transferencia)

    ''' <summary>
    ''' The template dropdowns filled here carry each template key in the item Tag, which the
    ''' DropDownItemClicked handlers later pass to CachePlantillas.GetPlantilla.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Merge ToolStrips
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' The account column's length is capped at the current company's chart-of-accounts
        ' character count, so grid accounts cannot be longer than the company's account format.
        ClCuentaContable.MaxLenght = Preferences.CurrentEmpresa.PgcChars

        '*** Establece las plantillas
        FENLEREN.Windows.Cache.Plantillas.CachePlantillas.TemplateToToolStrip(TipoPlantillas.Transferencia, _
                                                                         CmdPrint, _
                                                                         CmdPrintPreview, _
                                                                         CmdExportPDF, _
                                                                         CmdSendMail)
    End Sub

    ''' <summary>
    ''' Checks run in order: posted entry, then bank file generated, then enough lines. The first
    ''' failure sets e.Cancel and returns before MyBase.OnDBSaveFields, so the base save never runs.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        'Si ya se ha asentado no permitir la modificación
        If TxtAsiento.Text <> String.Empty Then
            MessageBox.Show("En esta remesa ya se ha generado el traspaso a contabilidad, y por tanto no es editable.", "Imposible borrar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If

        ' Any combo index above 0 counts as the file already generated; index 0, or -1 with
        ' nothing selected, lets the save continue.
        If CmbFichero.SelectedIndex > 0 Then
            MessageBox.Show("La remesa no puede ser modificada puesto que se ha generado el fichero a banco", "Imposible modificar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If

        'Se deben introducir minimo una línea de Remesa
        If DGVBenef.Rows.Count <= 1 Then
            ' Row counts of 0 and 1 both cancel here, so at least two rows must be present in the
            ' grid's Rows collection to save.
            MessageBox.Show("Debe de Introducir al menos una Línea de Remesa de transferencias", "Información Obligatoria", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Return
        End If

        MyBase.OnDBSaveFields(e)
    End Sub

    Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)
        ' The stored header total is taken from the amount column's summary cell at save time. For
        ' example, lines of 100 and 50.25 store 150.25, keeping the header in step with the lines.
        TTransferencias.Importe = ClImporte.SummaryCell.Value
        MyBase.OnDBBeforeSave(e)
    End Sub

    Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' On this event e.Cancel reports a failed write, and the text shown is the connection's
        ' last error. The base handler is called in both cases.
        If e.Cancel Then
            MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbCrLf & Preferences.CurrentConection.LastErrorMsg.Message, "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

        MyBase.OnDBAfterSave(e)
    End Sub

    ''' <summary>
    ''' A posted remittance cannot be deleted at all. One with a generated bank file needs explicit
    ''' confirmation, and the default button is No (Button2), so pressing Enter keeps the record.
    ''' </summary>
    Protected Overrides Sub OnDBDeleting(e As System.ComponentModel.CancelEventArgs)

        'Si ya se ha asentado no permitir la modificación
        If TxtAsiento.Text <> String.Empty Then
            MessageBox.Show("En esta remesa ya se ha generado el traspaso a contabilidad, y por tanto no es editable.", "Imposible borrar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If

        If CmbFichero.SelectedIndex > 0 Then
            If MessageBox.Show("En esta transferencia ya se ha generado el fichero a banco. Si la borra no podrá trazarse esta información en el futuro. ¿Está seguro de querer borrar esta remesa de todos modos?", "¿Borrar Transferencia?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        MyBase.OnDBDeleting(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' keyData is wrapped in KeyEventArgs only to split it into KeyCode and the Control flag.
        ' Handled then serves as the "key consumed" result below.
        Dim e As KeyEventArgs = New KeyEventArgs(keyData)

        If e.KeyCode = Keys.F7 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdPrintPreview.PerformClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdPrint.PerformClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSendMail.PerformClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdExportPDF.PerformClick()
        End If

        If e.Handled Then
            ' Returning True stops further processing of F7/F8/F9; every other key goes to the
            ' base implementation.
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated, TxtFecha.Validated, TxtBanco.Validated, CmbTipo.Validated, CmbConcepto.Validated, CmbGastos.Validated
        ' Removes the error icon from a header control as soon as it validates successfully.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TCampos_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtBanco.ValidationFails, TxtDescripcion.ValidationFails, TxtFecha.ValidationFails
        ' A negative padding of icon width plus 2 places the icon inside the control's edge. For
        ' example, a 16-pixel icon gives -18.
        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.EmptyMandatory Then
            ErrorProvider.SetError(sender, "Este campo es obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.KeyNotFound Then
            ErrorProvider.SetError(sender, "No se ha encontrado el código especificado.")
        End If
    End Sub

    Private Sub TxtAsiento_PreviewEditValue(sender As Object, e As System.ComponentModel.HandledEventArgs) Handles TxtAsiento.PreviewEditValue
        ' Marking the event handled replaces the field's default edit behaviour with opening the
        ' linked entry. An empty entry number does nothing.
        e.Handled = True

        If TxtAsiento.Text <> String.Empty Then
            ' The accounting form is opened for the fiscal year held in TxtEjercicio. Setting its
            ' ID box and validating it loads that entry number.
            Dim frmAsiento As FrmAsientos = CType(Tools.Tools.ShowForm(GetType(FrmAsientos), CShort(TxtEjercicio.Value.Value)), FrmAsientos)
            If Not frmAsiento Is Nothing Then
                frmAsiento.IDTextBox.Text = TxtAsiento.Text
                frmAsiento.IDTextBox.Validar()
            End If
        End If
    End Sub

    Private Sub DgvBenef_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVBenef.CellValidated
        ' Non-ErrMsg cell errors are cleared once a cell validates. ErrMsg errors, like the
        ' non-positive amount warning set in CellValidating, stay visible.
        If DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind <> Pribeza.WinForms.MessageKind.ErrMsg Then
            DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        End If
    End Sub

    Private Sub DGVBenef_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DGVBenef.CellValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyMandatory Then
            DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Este campo es obligatorio."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.KeyNotFound Then
            ' This text is used for any KeyNotFound failure in the grid, whichever column raised
            ' it.
            DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El banco que ha indicado no existe."
        End If
    End Sub

    Private Sub DGVBenef_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVBenef.CellValidating
        If e.ColumnIndex = ClNif.ColumnIndex Then
            ' The typed NIF is replaced by whatever CalculaNIF returns before it is stored in the
            ' cell.
            e.NewValue = Validations.CalculaNIF(CStr(e.NewValue))
        ElseIf e.ColumnIndex = ClImporte.ColumnIndex Then
            ' Non-positive amounts are flagged but not rejected. For example, 0 or -5 are kept
            ' with an ErrMsg warning, while 12.50 clears the error text.
            If e.NewValue <= 0 Then
                DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No podrá emitir el fichero si contiene pagos negativos o con valor 0."
                DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorKind = Pribeza.WinForms.MessageKind.ErrMsg
            Else
                DGVBenef.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
            End If
        End If
    End Sub

    Private Sub DGVBenef_CellButtonClick(sender As Object, e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DGVBenef.CellButtonClick
        If e.ColumnIndex = ClIban.ColumnIndex Then
            e.Handled = False

            ' The IBAN dialog is seeded with the cell's current value. The cell changes only when
            ' the dialog returns OK, and then it takes IbanResultado.
            Using dlg As FENLEREN.Windows.CommonDialogs.DlgCuentaBanco = New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(CStr(DGVBenef.Rows(e.RowIndex).Cells(ClIban).Value))
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

                DGVBenef.Rows(e.RowIndex).Cells(ClIban).Value = dlg.IbanResultado
            End Using
        End If
    End Sub

    Private Sub TsSepaCoreNormal_Click(sender As System.Object, e As System.EventArgs) Handles TsSEPA.Click
        Dim sTextoSEPA As String = String.Empty
        'Comprobar la remesa no es nueva
        If TTransferencias.ID <> String.Empty Then

            'Pedir si desea guardar si está pendiente
            If AskForSave(BaseWindow.SaveReasons.SubDialog) Then
                ' The record is re-read after the possible save, so Found and Fichero reflect what
                ' is actually stored.
                TTransferencias.Read(TTransferencias.ID)

                'Comprobaciones previas
                If TTransferencias.Found() Then

                    'Si ya se ha generado un fichero con anterioridad advertir.
                    If TTransferencias.Fichero Then
                        ' A previous export only triggers a warning that defaults to No;
                        ' re-exporting is still allowed.
                        If MessageBox.Show("Ya ha exportado un fichero para esta transferencia. ¿Desea continuar de todos modos?", "¿Exportar de nuevo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
                    End If

                    Try
                        ' ExportSEPA can throw. Its message is shown, and nothing is written or
                        ' marked.
                        sTextoSEPA = TTransferencias.ExportSEPA()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error al generar el archivo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try

                    Using sfdGuardar As New SaveFileDialog()
                        sfdGuardar.Title = "Guardar archivo SEPA"
                        sfdGuardar.CheckPathExists = True
                        ' The suggested name is "Transferencias " followed by the remittance ID,
                        ' saved in the last folder used for remittance exports.
                        sfdGuardar.FileName = "Transferencias " & TTransferencias.ID
                        sfdGuardar.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
                        sfdGuardar.InitialDirectory = Windows.Config.Config.PathExportacionRemesas
                        sfdGuardar.OverwritePrompt = True
                        sfdGuardar.ValidateNames = True
                        If sfdGuardar.ShowDialog() <> DialogResult.OK Then Exit Sub

                        Try
                            ' A write failure exits before the folder is remembered and before the
                            ' record is marked as exported.
                            File.WriteAllText(sfdGuardar.FileName, sTextoSEPA)
                        Catch ex As Exception
                            MessageBox.Show("No ha sido posible guardar el archivo en la ubicación seleccionada:" & vbCrLf & ex.Message, "No es posible guardar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End Try

                        'Guarda dónde lo ha exportado
                        Windows.Config.Config.PathExportacionRemesas = IO.Path.GetDirectoryName(sfdGuardar.FileName)
                        ' The folder of a successful export is persisted, so the next export
                        ' dialog opens there.
                        Windows.Config.Config.Save()
                    End Using

                    Dim Marcado As Boolean = False
                    ' The record is read again inside the transaction before Fichero is set, and
                    ' the transaction commits only if both read and update succeed. Otherwise
                    ' disposal ends it uncommitted and Marcado stays False. The file on disk
                    ' remains either way.
                    Using tra As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction()
                        If TTransferencias.Read(TTransferencias.ID, tra) Then
                            TTransferencias.Fichero = True
                            If TTransferencias.Update(tra) Then
                                tra.Commit()
                                Marcado = True
                            End If
                        End If
                    End Using
                    If Not Marcado Then Tools.Tools.ShowDbErrorMessage(TTransferencias.ICONN.LastErrorMsg)
                    ' The form is reloaded whether or not marking succeeded, so the file combo and
                    ' fields match the database. The success message is shown only after a commit.
                    LoadDBRow()
                    If Not Marcado Then Exit Sub
                    MessageBox.Show("Fichero exportado con éxito", "Exportar fichero SEPA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' If an entry number already exists, the existing entry is opened. Otherwise the remittance is
    ''' posted: it must be stored and saved, the user confirms a date and number in DlgNuevoAsiento,
    ''' and posting runs in one transaction.
    ''' </summary>
    Private Sub TsContabilizar_Click(sender As Object, e As System.EventArgs) Handles TsContabilizar.Click
        If TxtAsiento.Text <> String.Empty Then
            'Si el asiento está verificado, lo editamos
            TxtAsiento.EditValue()
        Else
            'Sino, al contabilizar se verificará
            If TTransferencias.ID <> String.Empty Then
                'Pedir si desea guardar si está pendiente
                If AskForSave(BaseWindow.SaveReasons.SubDialog) Then
                    Dim sNumAsiento As String = String.Empty

                    'Espera el resultado del diálogo de asiento para llevarlo a la base de datos
                    Using frmAsiento As DlgNuevoAsiento = New DlgNuevoAsiento()
                        ' The new-entry dialog starts with the transfer date. The date finally
                        ' chosen there, not the form's date, is used for posting.
                        frmAsiento.TxtFecha.DateValue = TxtFecha.DateValue
                        If frmAsiento.ShowDialog() = DialogResult.Cancel Then Exit Sub
                        sNumAsiento = frmAsiento.TxtAsiento.Text

                        'Si el usuario no cancela, contabiliza
                        Using Trans As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction()
                            ' The audit ID is ensured inside the same transaction before posting,
                            ' so the audit record commits or is discarded together with the entry.
                            AuditTrail.AuditTrail.EnsureAuditID(Trans, "Contabilización de transferencias")
                            ' The row version loaded with the record is passed along with the
                            ' chosen date and entry number. Any result other than
                            ' ContabilizacionCorrecta shows the error and leaves the transaction
                            ' uncommitted.
                            If Contabilizador.Contabilizador.ContabilizarTransferencia(Trans, TTransferencias.ID, String.Empty, String.Empty, TTransferencias.RowVersion, frmAsiento.TxtFecha.DateValue.Value, sNumAsiento) <> ResultadoContabilizacion.ContabilizacionCorrecta Then
                                Tools.Tools.ShowDbErrorMessage()
                                Exit Sub
                            Else
                                Trans.Commit()
                            End If
                        End Using
                    End Using

                    ' The record is re-read so TxtAsiento receives the new entry number. Without
                    ' that, EditValue would find the field empty and open nothing.
                    TTransferencias.Read(TTransferencias.ID)
                    LoadDBRow()
                    TxtAsiento.EditValue()
                End If
            End If
        End If
    End Sub

    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        ' The dropdown is closed first so it does not stay open over the dialogs that follow. The
        ' next three handlers and the mail handler repeat this step.
        CmdExportPDF.DropDown.Close()

        If TTransferencias.ID <> String.Empty Then
            ' Export needs a stored ID and a completed AskForSave. The success message appears
            ' only when ExportToDisk returns True.
            If AskForSave(BaseWindow.SaveReasons.ExportPDF) Then
                If PrintHelper.ExportToDisk(TTransferencias.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))) Then
                    MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        CmdPrint.DropDown.Close()

        If TTransferencias.ID <> String.Empty Then
            If AskForSave(BaseWindow.SaveReasons.Print) Then
                PrintHelper.Print(TTransferencias.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
            End If
        End If
    End Sub

    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        CmdPrintPreview.DropDown.Close()

        If TTransferencias.ID <> String.Empty Then
            If AskForSave(BaseWindow.SaveReasons.PrintPreview) Then
                PrintHelper.PrintPreview(TTransferencias.ID, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
            End If
        End If
    End Sub

    Private Sub CmdPrintMany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintMany.Click
        ' Unlike the other print actions, this one does not check the ID or ask to save, since it
        ' is not tied to the current record.
        PrintHelper.PrintMany()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on DropDownItemClicked, so the chosen template comes
    ''' from the clicked item's Tag, as in the print handlers.
    ''' </summary>
    Private Sub CmdSendMail_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()

        If TTransferencias.ID <> String.Empty Then
            If AskForSave(BaseWindow.SaveReasons.SendEmail) Then
                PrintHelper.SendByEmail(TTransferencias.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
            End If
        End If
    End Sub

    Private Sub CmdSearchAsiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchAsiento.Click
        ' Opens the linked entry through the same path as posting an already-posted remittance; an
        ' empty entry number does nothing.
        If TxtAsiento.Text <> String.Empty Then
            TxtAsiento.EditValue()
        End If
    End Sub

End Class
End Namespace
