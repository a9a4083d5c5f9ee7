' Edits a remittance of collection receipts: a header with bank, date and accounting entry, and a
' grid of receipt lines whose amounts are bounded by what each receipt still has pending. The
' Memory dictionary links loading and editing: OnDBLoadFields records the amount each receipt
' already has on this remittance, and grid validation adds it back, so a receipt can be re-edited
' up to its original total. Actions that work on stored data (reports, grouping, ungrouping,
' posting, clearing the file mark, SEPA export) first call AskForSave, and the ones that change
' the record reload the form with LoadDBRow afterwards. While CmbFichero shows any entry past the
' first, saving is refused and deleting needs confirmation; the stored file mark makes grouping,
' ungrouping and re-exporting ask too.
Imports FENLEREN
Imports FENLEREN.Windows.Tools.Tools
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports FENLEREN.Data.Movimientos.Tesoreria

Namespace Movimientos.Tesoreria
<FENLEREN.Windows.Components.BlockableForm("Tesorería de Cobros", "Gestión de Remesas")>
Public Class FrmRemesas

    ''' <summary>
    ''' Receipt ID mapped to the amount that receipt had on this remittance when the record was
    ''' loaded, filled only in OnDBLoadFields. CellValidating adds it to the receipt's pending
    ''' amount, so a receipt whose pending balance reached zero because of this very remittance is
    ''' still accepted and can keep its amount.
    ''' </summary>
    Private Memory As New Dictionary(Of String, Decimal)
    ''' <summary>
    ''' Report helper bound to the remittance template type; the print, preview, PDF and mail
    ''' actions pass it the current TRemesas.ID and the template picked from the clicked menu item.
    ''' </summary>
    Private PrintHelper As Components.PrintHelper = New Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.Remesa)

#Region " INICALIZAR EL FORMULARIO "
    ''' <summary>
    ''' Merges the secondary toolbar into the main one and fills the print, preview, PDF and mail
    ''' drop-downs with the remittance templates. ProcessCmdKey later clicks the first item of these
    ''' same drop-downs, so with no templates the shortcut keys do nothing.
    ''' </summary>
    Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        '   Obtener las plantillas disponibles
        Cache.Plantillas.CachePlantillas.TemplateToToolStrip(FENLEREN.Data.Maestros.Otros.TipoPlantillas.Remesa,
                                                               Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail)

    End Sub
#End Region

#Region " FUNCIONES AUXILIARES "
    ''' <summary>
    ''' Shared Validated handler for the bank and date boxes: removes whatever error the
    ''' ValidationFails handlers left on the control that has now passed validation.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As System.EventArgs) _
        Handles TxtBanco.Validated, TxtFecha.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub
#End Region

#Region "OnDBMessages desencadenados por los componentes"
    ''' <summary>
    ''' Maps the two failure reasons of the bank box to messages; any other reason leaves the error
    ''' provider unchanged.
    ''' </summary>
    Private Sub TxtBanco_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) _
           Handles TxtBanco.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            ErrorProvider.SetError(sender, "Debe indicar un Banco")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(sender, "El código de Banco indicado no existe en la base de datos")
        End If
    End Sub

    ''' <summary>
    ''' Only a missing date is reported; other failure reasons set no message.
    ''' </summary>
    Private Sub TxtFecha_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtFecha.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            ErrorProvider.SetError(TxtFecha, "Debe indicar la Fecha de la Remesa")
        End If
    End Sub


    ''' <summary>
    ''' The search button only triggers the entry box's edit action, which
    ''' TxtAsiento_PreviewEditValue intercepts.
    ''' </summary>
    Private Sub CmdSearchAsiento_Click(sender As Object, e As EventArgs) _
        Handles CmdSearchAsiento.Click
        TxtAsiento.EditValue()
    End Sub

    ''' <summary>
    ''' Handled is set before anything else, so the box's default edit behaviour is suppressed even
    ''' when the entry number is empty and nothing else happens. Otherwise the accounting-entry form
    ''' is opened for the exercise in TxtEjercicio and the entry is loaded by typing its number into
    ''' that form's ID box and validating it.
    ''' </summary>
    Private Sub TxtAsiento_PreviewEditValue(sender As Object, e As HandledEventArgs) _
        Handles TxtAsiento.PreviewEditValue
        e.Handled = True

        If TxtAsiento.Text = String.Empty Then Exit Sub

        Dim Frm As Movimientos.Contabilidad.FrmAsientos

        Frm = ShowForm(GetType(Movimientos.Contabilidad.FrmAsientos), CShort(TxtEjercicio.Value.Value))
        ' ShowForm can give back Nothing, and then no entry is loaded.
        If Not Frm Is Nothing Then
            Frm.IDTextBox.Text = TxtAsiento.Text
            Frm.IDTextBox.Validar()
        End If

    End Sub

#End Region

#Region " GESTION DE LAS LINEAS DE LA REMESA"
    ''' <summary>
    ''' Only the receipt column reports failures here: Required means the row has no receipt number,
    ''' NotFound means the number matches no stored receipt. The message stays on the cell until
    ''' CellValidated clears it.
    ''' </summary>
    Private Sub DgvLineasRemesa_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) _
        Handles DgvLineasRemesa.CellValidationFails
        If e.ColumnIndex = ClRecibo.ColumnIndex Then
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
                DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar el número del recibo de cobro, o borrar la fila."
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
                DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de recibo que ha indicado no existe."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the error text of any cell once it validates, including the messages set by
    ''' CellValidating and CellValidationFails.
    ''' </summary>
    Private Sub DgvLineasRemesa_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) _
        Handles DgvLineasRemesa.CellValidated
        DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' Checks the receipt and amount columns and, for a receipt, sets the allowed range of its
    ''' amount. Setting e.Cancel keeps the edit in the cell, and the ErrorText tells the user why.
    ''' </summary>
    Private Sub DgvLineasRemesa_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) _
        Handles DgvLineasRemesa.CellValidating

        Select Case e.ColumnIndex
            Case ClRecibo.ColumnIndex
                ' TRecibosCobro is a shared record: after this Read its ID and Pendiente describe
                ' the typed receipt and drive every check below. If the read fails or finds
                ' nothing, none of the receipt checks run.
                If TRecibosCobro.Read(e.NewValue) AndAlso TRecibosCobro.Found Then
                    '   Comprobar que el recibo no ha sido ya introducido en la presente remesa
                    For Each Row As Pribeza.WinForms.DGVRow In DgvLineasRemesa.Rows
                        ' Skips the new row and the row being edited, so re-validating a row's own
                        ' receipt is not taken as a duplicate; the comparison uses the ID of the
                        ' record just read.
                        If Not Row.IsNewRow _
                            AndAlso Not Row Is DgvLineasRemesa.Rows(e.RowIndex) _
                            AndAlso Row.Cells(ClRecibo).Value = TRecibosCobro.ID Then
                            DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de recibo introducido ya se encuentra en la lista."
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next

                    '   Se ha comprobado que no está ya en la remesa. ahora verificamos que no se encuentre ya cobrado
                    If Not Memory.ContainsKey(TRecibosCobro.ID) AndAlso TRecibosCobro.Pendiente = 0 Then
                        ' Reached when the receipt has nothing pending and was not on this
                        ' remittance when it was loaded. A receipt in Memory skips this rejection
                        ' because its amount here still counts as collectible.
                        DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El recibo seleccionado ya se encuentra pagado."
                        e.Cancel = True
                        Exit Sub
                    End If


                    '   El recibo no se ha cobrado todavía. Establecer los valores de importe
                    '   El importe exigible será lo que le quede pendiente de cobrar al recibo,
                    '   mas lo que esté puesto en esta remesa actualmente
                    Dim ImporteExigible As Decimal = TRecibosCobro.Pendiente + If(Memory.ContainsKey(TRecibosCobro.ID), Memory(TRecibosCobro.ID), 0D)

                    ' ImporteExigible is the pending balance plus the amount this remittance
                    ' already held. Example: pending 0 with 150 in Memory gives 150, so the amount
                    ' may range from 0 to 150; pending -20 with nothing in Memory gives -20, so
                    ' the range becomes -20 to 0 and a negative receipt keeps its sign.
                    If ImporteExigible >= 0 Then
                        DirectCast(DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MaxValue = ImporteExigible
                        DirectCast(DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MinValue = 0
                    Else
                        DirectCast(DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MaxValue = 0
                        DirectCast(DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MinValue = ImporteExigible
                    End If

                    ' A zero amount, as on a fresh line, is filled with the full collectible
                    ' amount; an amount already typed is kept. ClImporteMaximo gets the same bound
                    ' that OnDBLoadFields computes for loaded rows.
                    If DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte).Value = 0 Then DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporte).Value = ImporteExigible
                    DgvLineasRemesa.Rows(e.RowIndex).Cells(ClImporteMaximo).Value = ImporteExigible

                End If
            Case ClImporte.ColumnIndex
                ' A line that has a receipt may not carry a zero amount; a row without a receipt
                ' number is not checked here.
                If DgvLineasRemesa.Rows(e.RowIndex).Cells(ClRecibo).Value <> "" AndAlso e.NewValue = 0 Then
                    DgvLineasRemesa.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El importe a pagar del recibo no puede ser 0."
                    e.Cancel = True
                    Exit Sub
                End If

        End Select
    End Sub
#End Region

#Region "OnDBMessages desencadenados por los componentes"
    ''' <summary>
    ''' Refuses to save once a bank file has been generated (any entry past the first in CmbFichero)
    ''' or when the grid holds no entered line. A count of one or fewer is treated as having no
    ''' entered line, because the remaining row is taken to be the grid's blank new row. The base
    ''' save runs only when both checks pass.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)

        '   Si en la remesa ya se ha generado el fichero a banco, no se puede modificar
        If CmbFichero.SelectedIndex > 0 Then
            MessageBox.Show("La remesa no puede ser modificada puesto que se ha generado el fichero a banco", "Imposible modificar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub

        ElseIf DgvLineasRemesa.Rows.Count <= 1 Then
            MessageBox.Show("Debe de Introducir al menos una Línea de Remesa", "Información Obligatoria", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub

        Else
            MyBase.OnDBBeforeSave(e)

        End If
    End Sub

    ''' <summary>
    ''' The stored remittance total is taken from the summary value of the amount column, so it
    ''' follows the lines being saved.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        '   Guardar el importe de la remesa
        TRemesas.Importe = ClImporte.SummaryCell.Value

        '   LLamar a la implementación base
        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' Clears Memory, which drops amounts left from a previously shown record, then rebuilds it and
    ''' the amount bounds from the grid rows before the base load runs. For each row the bound is
    ''' pending plus the amount on this remittance: pending 30 and amount 70 give a maximum of 100
    ''' and a range of 0 to 100. A total below zero flips the range so that it runs from that total
    ''' up to 0.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
        '   Antes de cargar los datos de la remesa debemos de verificar
        '   que no hayamos manipulado previamente ésta y marcado para guardar
        '   Si este es el caso, borramos el memory, pues es el estado anterior al guardado

        Memory.Clear()

        '	Cargar en la memoria los importes iniciales del recibo tal y como consten en la BBDD
        For Each Row As Pribeza.WinForms.DGVRow In DgvLineasRemesa.Rows
            If Not Row.IsNewRow Then
                ' Keyed by receipt number; if a receipt appears on two rows, the later row's
                ' amount is kept.
                Memory(Row.Cells(ClRecibo).Value) = Row.Cells(ClImporte).Value

                '   Deducimos cuál es el máximo importe al que se puede liquidar el recibo
                Row.Cells(ClImporteMaximo).Value = Row.Cells(ClImportePendiente).Value + Row.Cells(ClImporte).Value
                If Row.Cells(ClImporteMaximo).Value >= 0 Then
                    DirectCast(Row.Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MaxValue = Row.Cells(ClImporteMaximo).Value
                    DirectCast(Row.Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MinValue = 0
                Else
                    DirectCast(Row.Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MaxValue = 0
                    DirectCast(Row.Cells(ClImporte), Pribeza.WinForms.DgvNumericCell).MinValue = Row.Cells(ClImporteMaximo).Value
                End If
            End If
        Next

        '   Llamar a la implementación base
        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Deleting is still allowed after a bank file was generated, but only after an explicit Yes;
    ''' the default button is No.
    ''' </summary>
    Protected Overrides Sub OnDBDeleting(e As System.ComponentModel.CancelEventArgs)
        '   Si ya se ha exportado un fichero para esta remesa, 
        If CmbFichero.SelectedIndex > 0 Then
            If MessageBox.Show("En esta remesa ya se ha generado el fichero a banco. Si la borra no podrá trazarse esta información en el futuro. ¿Está seguro de querer borrar esta remesa de todos modos?", "¿Borrar Remesa?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        MyBase.OnDBDeleting(e)
    End Sub

    ''' <summary>
    ''' Shortcuts run the first template of each drop-down: F7 preview, F8 print, Ctrl+F9 mail, and
    ''' F9 without Ctrl PDF export. KeyCode drops modifiers, so F7 and F8 fire with any modifier
    ''' held. A handled key returns True and is not passed on, even when its drop-down is empty;
    ''' other keys go to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim e As New KeyEventArgs(keyData)

        Select Case e.KeyCode
            Case Keys.F7
                e.Handled = True
                e.SuppressKeyPress = True

                If Me.CmdPrintPreview.DropDownItems.Count > 0 Then
                    Me.CmdPrintPreview.DropDownItems(0).PerformClick()
                End If

            Case Keys.F8
                e.Handled = True
                e.SuppressKeyPress = True

                If Me.CmdPrint.DropDownItems.Count > 0 Then
                    Me.CmdPrint.DropDownItems(0).PerformClick()
                End If

            Case Keys.F9
                If e.Control Then
                    e.Handled = True
                    e.SuppressKeyPress = True

                    If Me.CmdSendMail.DropDownItems.Count > 0 Then
                        Me.CmdSendMail.DropDownItems(0).PerformClick()
                    End If

                Else
                    e.Handled = True
                    e.SuppressKeyPress = True

                    If Me.CmdExportPDF.DropDownItems.Count > 0 Then
                        Me.CmdExportPDF.DropDownItems(0).PerformClick()
                    End If
                End If
        End Select

        If e.Handled Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
#End Region

#Region " CODIGO DEL MODULO"

    ''' <summary>
    ''' The four SEPA menu items differ only in the file type passed to ExportSepa, which is also
    ''' the type stored on the remittance after a successful export.
    ''' </summary>
    Private Sub TsSepaCoreNormal_Click(sender As Object, e As EventArgs) Handles TsSepaCoreNormal.Click
        ExportSepa(TipoFichero.SEPACore)
    End Sub
    Private Sub TsSepaCoreAnticipos_Click(sender As Object, e As EventArgs) Handles TsSepaCoreAnticipos.Click
        ExportSepa(TipoFichero.SEPAAnticipos)
    End Sub
    Private Sub TsSepaB2BNormal_Click(sender As Object, e As EventArgs) Handles TsSepaB2BNormal.Click
        ExportSepa(TipoFichero.B2BNormal)
    End Sub
    Private Sub TsSepaB2BVista_Click(sender As Object, e As EventArgs) Handles TsSepaB2BVista.Click
        ExportSepa(TipoFichero.B2BAnticipos)
    End Sub

    ''' <summary>
    ''' Closes the menu first so it does not stay open over the save prompt or the message box.
    ''' AskForSave must succeed because the report reads the stored record, not the unsaved form;
    ''' the template is looked up from the clicked item's Tag, and the success message appears only
    ''' when the helper reports success.
    ''' </summary>
    Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles CmdExportPDF.DropDownItemClicked
        CmdExportPDF.DropDown.Close()

        '   Guardar previamente el documento, ya que se va a imprimir lo que hay actualmente almacenado en la BBDD
        If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub

        '   Sólo imprimiré la PRIMERA remesa, pues es la única que en teoría estoy tratando
        If PrintHelper.ExportToDisk(TRemesas.ID, ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
            MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Same save-then-report sequence as the PDF export, sending the chosen template straight to
    ''' the printer.
    ''' </summary>
    Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles CmdPrint.DropDownItemClicked
        CmdPrint.DropDown.Close()

        '   Guardar previamente el documento, ya que se va a imprimir lo que hay actualmente almacenado en la BBDD
        If Not AskForSave(SaveReasons.Print) Then Exit Sub

        '   Sólo imprimiré la PRIMERA remesa, pues es la única que en teoría estoy tratando
        PrintHelper.Print(TRemesas.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    ''' <summary>
    ''' Same sequence, showing the report in a preview instead.
    ''' </summary>
    Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles CmdPrintPreview.DropDownItemClicked
        CmdPrintPreview.DropDown.Close()

        '   Guardar previamente el documento, ya que se va a imprimir lo que hay actualmente almacenado en la BBDD
        If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub

        PrintHelper.PrintPreview(TRemesas.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    ''' <summary>
    ''' Same sequence; the report is exported as PDF and passed to the mail helper with an empty
    ''' recipient array.
    ''' </summary>
    Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles CmdSendMail.DropDownItemClicked

        CmdSendMail.DropDown.Close()

        '   Guardar previamente el documento, ya que se va a imprimir lo que hay actualmente almacenado en la BBDD
        If Not AskForSave(SaveReasons.SendEmail) Then Exit Sub

        PrintHelper.SendByEmail(TRemesas.ID, ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag), New Pribeza.IO.MAPI.Recipient() {})

    End Sub
    ''' <summary>
    ''' Delegates to the helper without saving first or passing the current ID.
    ''' </summary>
    Private Sub CmdPrintMany_Click(sender As Object, e As EventArgs) Handles CmdPrintMany.Click
        PrintHelper.PrintMany()
    End Sub

    ''' <summary>
    ''' Groups receipts that share client, account and due date, using TipoAgrupacionVcto.Ultimo.
    ''' The record is saved and re-read first so the file mark checked below is the stored one; an
    ''' already exported remittance asks a stronger confirmation instead of the normal one.
    ''' </summary>
    Private Sub TsAgruparClienteVcto_Click(sender As Object, e As EventArgs) Handles TsAgruparClienteVcto.Click
        If Not AskForSave(SaveReasons.SubDialog) OrElse Not TRemesas.Found Then Exit Sub

        '   Tomar la versión actualizada del registro
        TRemesas.Read(TRemesas.ID)

        '   Si ya se ha tomado un fichero,advertir al usuario
        If TRemesas.Fichero <> TipoFichero.Ninguno Then
            If MessageBox.Show("Ya ha exportado un fichero para esta remesa. ¿Desea continuar de todos modos?", "¿Agrupar de todos modos?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ElseIf MessageBox.Show("Se procederá a agrupar los recibos contenidos en la remesa. ¿Desea continuar?", "¿Agrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        '   Recopilar los recibos que hayan sido asignados
        '   Grupos > objectKey:= Cliente + Cuenta + FechaVcto;  valor > Lista de recibos que coinciden en estos tres aspectos
        Dim Grupos As Dictionary(Of Tuple(Of String, String, Date), List(Of System.Tuple(Of String, Decimal)))
        Grupos = New Dictionary(Of Tuple(Of String, String, Date), List(Of System.Tuple(Of String, Decimal)))
        For Each Row As Pribeza.WinForms.DGVRow In DgvLineasRemesa.Rows
            If Not Row.IsNewRow Then
                ' Tuple equality compares values, so rows with the same client, account and due
                ' date land in one list. Example: R1 and R2 for client C, account K on the same
                ' date, plus R3 for C, K on a later date, give one list of two and one list of
                ' one.
                Dim objectKey As New Tuple(Of String, String, Date)(Row.Cells(ClCliente).Value, Row.Cells(ClCuenta).Value, Row.Cells(ClFechaVcto).Value)
                If Not Grupos.ContainsKey(objectKey) Then Grupos(objectKey) = New List(Of System.Tuple(Of String, Decimal))
                Grupos(objectKey).Add(New System.Tuple(Of String, Decimal)(Row.Cells(ClRecibo).Value, Row.Cells(ClImporte).Value))
            End If
        Next

        '   GruposAgrupables > Cada una de las listas de recibos a agrupar
        '   GruposAgrupables contendrá aquellas cuentas que tienen más de 1 recibo asociado
        Dim GruposAgrupables As New List(Of List(Of System.Tuple(Of String, Decimal)))
        For Each objKey As Tuple(Of String, String, Date) In Grupos.Keys
            ' Only lists with more than one receipt can be grouped; in the example only the R1 and
            ' R2 list remains.
            If Grupos(objKey).Count > 1 Then
                GruposAgrupables.Add(Grupos(objKey))
            End If
        Next

        If GruposAgrupables.Count = 0 Then
            MessageBox.Show("No existen recibos que puedan ser agrupados en la remesa actual.", "No agrupable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        '   Realizar la agrupación de recibos
        Using t As System.Data.SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            ' All groups share one transaction. If any Agrupar call throws, the sub leaves without
            ' Commit, and disposing the uncommitted transaction rolls back what was done through
            ' it, including groups that had already succeeded.
            For Each Grupo As List(Of System.Tuple(Of String, Decimal)) In GruposAgrupables
                Try
                    RecibosCobro.Agrupar(t, Grupo, TipoAgrupacionVcto.Ultimo, TRemesas.ID)

                Catch ex As Exception
                    MessageBox.Show("Se ha producido un problema al tratar de agrupar los recibos:" & vbCrLf & ex.Message, "Error al agrupar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            Next
            ' Commit happens only after every group succeeded; LoadDBRow then shows the changed
            ' lines.
            t.Commit()

            '   Recargar la remesa con los cambios
            LoadDBRow()
        End Using
    End Sub

    ''' <summary>
    ''' Splits grouped receipts apart again. Each row's receipt is read into the shared
    ''' TRecibosCobro to test its grouped status, and DesAgrupar receives the row's GetID value.
    ''' </summary>
    Private Sub MnuDesagrupar_Click(sender As Object, e As EventArgs) Handles MnuDesagrupar.Click
        If Not AskForSave(SaveReasons.SubDialog) OrElse Not TRemesas.Found Then Exit Sub

        '   Tomar la versión actualizada del registro
        TRemesas.Read(TRemesas.ID)

        '   Si ya se ha tomado un fichero,advertir al usuario
        If TRemesas.Fichero <> TipoFichero.Ninguno Then
            If MessageBox.Show("Ya ha exportado un fichero para esta remesa. ¿Desea continuar de todos modos?", "¿Desagrupar de todos modos?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ElseIf MessageBox.Show("Se procederá a desagrupar los recibos contenidos en la remesa. ¿Desea continuar?", "¿Desagrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        '   Recopilar los recibos que hayan sido asignados
        Dim RecibosAgrupados As New List(Of String)
        For Each Row As Pribeza.WinForms.DGVRow In DgvLineasRemesa.Rows
            If Not Row.IsNewRow Then
                TRecibosCobro.Read(Row.Cells(ClRecibo).Value)
                If TRecibosCobro.StatusAgrupado Then
                    RecibosAgrupados.Add(Row.GetID)
                End If
            End If
        Next
        If RecibosAgrupados.Count = 0 Then
            MessageBox.Show("No existen recibos agrupados en la remesa actual.", "No desagrupable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '   Realizar la desagrupación de recibos
        Using t As System.Data.SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            ' As with grouping, one transaction covers all receipts. A failure exits without
            ' Commit, so the disposed transaction discards the work done through it.
            For Each ReciboDesagrupar As String In RecibosAgrupados
                Try
                    RecibosCobro.DesAgrupar(t, ReciboDesagrupar)

                Catch ex As Exception
                    MessageBox.Show("Se ha producido un problema al tratar de desagrupar los recibos:" & vbCrLf & ex.Message, "Error al desagrupar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            Next
            t.Commit()

            '   Recargar la remesa con los cambios
            LoadDBRow()
        End Using

    End Sub

    ''' <summary>
    ''' Clears the exported-file mark stored on the remittance. The update runs without an explicit
    ''' transaction; if it fails, the connection's last error is shown and the form is not reloaded.
    ''' </summary>
    Private Sub TsBorrarFichero_Click(sender As Object, e As EventArgs) Handles TsBorrarFichero.Click
        If Not AskForSave(SaveReasons.SubDialog) OrElse Not TRemesas.Found Then Exit Sub

        '   Tomar la versión actualizada del registro
        TRemesas.Read(TRemesas.ID)

        If TRemesas.Fichero = FENLEREN.Data.Movimientos.Tesoreria.TipoFichero.Ninguno Then
            MessageBox.Show("No se ha exportado un fichero para esta remesa", "Fichero no exportado?", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            Exit Sub

        ElseIf MessageBox.Show("¿Seguro que desea borrar la marca de fichero exportado?", "¿Borrar marca?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        TRemesas.Fichero = FENLEREN.Data.Movimientos.Tesoreria.TipoFichero.Ninguno
        If Not TRemesas.Update Then
            ShowDbErrorMessage(TRemesas.ICONN.LastErrorMsg)
            Exit Sub
        End If

        '   Recargar la remesa con los cambios
        LoadDBRow()

    End Sub

    ''' <summary>
    ''' Groups receipts by client and account only, ignoring the due date. The clicked item decides
    ''' how the grouped due date is chosen: TsAgruparFechaLarga uses Ultimo and TsAgruparFechaCorta
    ''' uses Menor. Otherwise the flow matches TsAgruparClienteVcto, including the single
    ''' transaction.
    ''' </summary>
    Private Sub TsAgruparCliente(sender As Object, e As EventArgs) _
        Handles TsAgruparFechaCorta.Click, TsAgruparFechaLarga.Click
        Dim tipoAgrupacion As TipoAgrupacionVcto = If(sender Is TsAgruparFechaLarga, TipoAgrupacionVcto.Ultimo, TipoAgrupacionVcto.Menor)

        If Not AskForSave(SaveReasons.SubDialog) OrElse Not TRemesas.Found Then Exit Sub

        '   Tomar la versión actualizada del registro
        TRemesas.Read(TRemesas.ID)

        '   Si ya se ha tomado un fichero,advertir al usuario
        If TRemesas.Fichero <> TipoFichero.Ninguno Then
            If MessageBox.Show("Ya ha exportado un fichero para esta remesa. ¿Desea continuar de todos modos?", "¿Agrupar de todos modos?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ElseIf MessageBox.Show("Se procederá a agrupar los recibos contenidos en la remesa. ¿Desea continuar?", "¿Agrupar recibos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        '   Recopilar los recibos que hayan sido asignados
        '   Grupos > objectKey:= Cliente + Cuenta; 	valor > Lista de recibos que coinciden en estos tres aspectos
        Dim Grupos As Dictionary(Of Tuple(Of String, String), List(Of System.Tuple(Of String, Decimal)))
        Grupos = New Dictionary(Of Tuple(Of String, String), List(Of System.Tuple(Of String, Decimal)))
        For Each Row As Pribeza.WinForms.DGVRow In DgvLineasRemesa.Rows
            If Not Row.IsNewRow Then
                ' Without the date in the key, R1, R2 and R3 from the earlier example all fall
                ' into one list of three.
                Dim objectKey As New Tuple(Of String, String)(Row.Cells(ClCliente).Value, Row.Cells(ClCuenta).Value)
                If Not Grupos.ContainsKey(objectKey) Then Grupos(objectKey) = New List(Of System.Tuple(Of String, Decimal))
                Grupos(objectKey).Add(New System.Tuple(Of String, Decimal)(Row.Cells(ClRecibo).Value, Row.Cells(ClImporte).Value))
            End If
        Next

        '   GruposAgrupables > Cada una de las listas de recibos a agrupar
        Dim GruposAgrupables As New List(Of List(Of System.Tuple(Of String, Decimal)))
        For Each objKey As Tuple(Of String, String) In Grupos.Keys
            If Grupos(objKey).Count > 1 Then
                GruposAgrupables.Add(Grupos(objKey))
            End If
        Next

        If GruposAgrupables.Count = 0 Then
            MessageBox.Show("No existen recibos que puedan ser agrupados en la remesa actual.", "No agrupable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        '   Realizar la agrupación de recibos
        Using t As System.Data.SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            For Each Grupo As List(Of System.Tuple(Of String, Decimal)) In GruposAgrupables
                Try
                    RecibosCobro.Agrupar(t, Grupo, tipoAgrupacion, TRemesas.ID)

                Catch ex As Exception
                    MessageBox.Show("Se ha producido un problema al tratar de agrupar los recibos:" & vbCrLf & ex.Message, "Error al agrupar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            Next
            t.Commit()

            '   Recargar la remesa con los cambios
            LoadDBRow()
        End Using

    End Sub

    ''' <summary>
    ''' An existing entry number opens that entry instead of posting again. Otherwise the record is
    ''' saved and the posting dialog is built from the ID, RowVersion and date. Only a result other
    ''' than Cancel re-reads the record, reloads the form and opens the new entry.
    ''' </summary>
    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click
        If TxtAsiento.Text <> String.Empty Then
            TxtAsiento.EditValue()
            Exit Sub
        ElseIf Not AskForSave(SaveReasons.SubDialog) Then
            Exit Sub
        End If

        ' Resolve can give back Nothing, and then the sub does nothing.
        Using Frm = Pribeza.Injection.Injection.Resolve(Of DlgContaRemesa)(TRemesas.ID, TRemesas.RowVersion, TRemesas.Fecha)
            If Frm Is Nothing Then Exit Sub

            '   Si no se ha contabilizado, salir
            If Frm.ShowDialog = DialogResult.Cancel Then Exit Sub

            '   Recargar los datos del registro actualizado
            TRemesas.Read(TRemesas.ID)
            LoadDBRow()

            TxtAsiento.EditValue()
        End Using
    End Sub

    ''' <summary>
    ''' Builds the SEPA XML for the stored remittance, writes it where the user chooses and records
    ''' FileType on the remittance. A Nothing document means TRemesas.ExportSepa declined, and the
    ''' message and title it filled through the ByRef arguments explain why.
    ''' </summary>
    Private Sub ExportSepa(FileType As FENLEREN.Data.Movimientos.Tesoreria.TipoFichero)
        If Not AskForSave(SaveReasons.SubDialog) OrElse Not TRemesas.Found Then Exit Sub

        '   Tomar la versión actualizada del registro
        TRemesas.Read(TRemesas.ID)

        If TRemesas.Fichero <> FENLEREN.Data.Movimientos.Tesoreria.TipoFichero.Ninguno _
            AndAlso MessageBox.Show("Ya ha exportado un fichero para esta remesa. ¿Desea continuar de todos modos?", "¿Exportar de nuevo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        '   Construir el documento XML
        Dim Mensaje As String = String.Empty
        Dim TituloMensaje As String = String.Empty
        Dim Documento As System.Xml.XmlDocument = TRemesas.ExportSepa(FileType, Mensaje, TituloMensaje)
        If Documento Is Nothing Then
            MessageBox.Show(Mensaje, TituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '   Guardar el documento en disco
        Using DlgSave As New SaveFileDialog
            DlgSave.Title = "Guardar archivo SEPA"
            DlgSave.CheckPathExists = True
            DlgSave.FileName = "Remesa " & TRemesas.ID
            DlgSave.Filter = "Archivos XML|*.xml|Todos los archivos|*.*"
            ' The dialog opens in the last export folder, which is replaced and saved to the
            ' configuration only after the file is written.
            DlgSave.InitialDirectory = Config.Config.PathExportacionRemesas
            DlgSave.OverwritePrompt = True
            DlgSave.ValidateNames = True
            If DlgSave.ShowDialog <> DialogResult.OK Then
                Exit Sub
            End If

            Try
                ' Any write error is shown and the export stops before the configuration or the
                ' file mark change.
                Documento.Save(DlgSave.FileName)

            Catch ex As Exception
                MessageBox.Show("No ha sido posible guardar el archivo en la ubicación seleccionada:" & vbCrLf & ex.Message, "No es posible guardar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End Try

            '   Guardar la ruta de exportación de esta remesa
            Config.Config.PathExportacionRemesas = System.IO.Path.GetDirectoryName(DlgSave.FileName)
            Config.Config.Save()

            '   Indicar en la remesa actual qué tipo de fichero se ha exportado
            Dim Marcado As Boolean = False
            ' Marks the file type in its own transaction, after re-reading the record within it.
            ' Marcado becomes True only after Commit; leaving the Using block without Commit
            ' discards the change.
            Using Transaction As System.Data.SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
                If TRemesas.Read(TRemesas.ID, Transaction) Then
                    TRemesas.Fichero = FileType
                    If TRemesas.Update(Transaction) Then
                        Transaction.Commit()
                        Marcado = True
                    End If
                End If
            End Using
            ' When marking fails, the XML file is already on disk. The error is shown, the form is
            ' still reloaded, and the success message is skipped.
            If Not Marcado Then ShowDbErrorMessage(TRemesas.ICONN.LastErrorMsg)

            '   Recargar la remesa con los cambios
            LoadDBRow()
            If Not Marcado Then Exit Sub

            '   Mensaje de información al usuario
            MessageBox.Show("Archivo exportado con éxito", "Generar SEPA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

#End Region

End Class
End Namespace
