' Windows form for entering and browsing the journal entries of one exercise. Each entry is a
' header held in TAsientos plus a line grid DgvDetalle whose lines use TDetAsientos, and the side
' list LstApuntes is rebuilt after every save, delete, database error or predefined-entry dialog.
' Grid events keep the running Debe minus Haber difference and the current account balance on
' screen, and comment cells expand numeric concept codes into concept templates. Save rejects
' empty entries and asks before storing unbalanced ones; the save hooks then stamp every line with
' the value date and the entry type. Toolbar actions run year-end regularization, closing and
' opening, and renumbering, each inside its own SQL transaction, and can also set the company's
' accounting lock date.
Imports FENLEREN.Data.Extensions

Namespace Movimientos.Contabilidad
Partial Public Class FrmAsientos

#Region "Constructor"
    ''' <summary>
    ''' Opens the form on the exercise currently selected in the global preferences.
    ''' </summary>
    Public Sub New()
        MyClass.New(Data.GlobalCompoments.Preferences.CurrentEjercicio)
    End Sub

    ''' <summary>
    ''' Builds the form for one exercise. The exercise is pushed into the header text box and into
    ''' both data objects before anything is loaded, so new records and lookups belong to that year.
    ''' </summary>
    Public Sub New(ByVal Ejercicio As Short)
        MyBase.New()

        'Esta llamada es exigida por el Diseñador.
        InitializeComponent()

        ' Paired with UnlockDateChange in OnFormClosed, so the lock is held for the whole life of
        ' this form.
        FrmInicio.LockDateChange()

        'Al nuevo registro le asigno el ejercicio del calendario contable
        Me.TxtEjercicio.Value = Ejercicio
        Me.TAsientos.Ejercicio = Ejercicio
        Me.TDetAsientos.Ejercicio = Ejercicio

        ' Account codes must have exactly the company's chart-of-accounts length. The year-end
        ' queries below also filter on LEN = PgcChars, so the grid column and the account lookup
        ' use the same limit.
        ClCuenta.MaxLenght = Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
        TCuentas.MaxIdLenght = Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars


        ' Account lookups receive the exercise as their search key, so balances and searches stay
        ' tied to the year this form was opened with.
        TCuentas.SearchKey = CStr(Ejercicio)


        ' Fills the side list before the form is first shown, using the exercise that was just
        ' set.
        UpdateListaApuntes()

        ' The form's own secondary toolbar items are merged into the main strip, so the year-end
        ' buttons appear alongside the standard record buttons.
        ToolStripManager.Merge(SecondaryStrip, Me.MainStrip)
    End Sub
#End Region

#Region "Métodos Propietarios del Formulario"
    ''' <summary>
    ''' Releases the date-change lock taken in the constructor before the base close logic runs.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub
#End Region

#Region "Métodos Propietarios del Control"
    ''' <summary>
    ''' At run time, focus starts on the entry number box so the user can type an ID and load an
    ''' entry straight away. The designer skips this step.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            Me.IDTextBox.Select()
        End If
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Prepares the header and lines just before the base class writes the fields. Any edit marks
    ''' the entry as manual. The header totals are taken from the grid's summary cells rather than
    ''' recomputed here.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        If Me.Modified Then
            TAsientos.Manual = True
        End If

        ' Example: lines of Debe 100 and Debe 50 give a Debe summary of 150, which is written to
        ' the header. CDec fails if a summary cell holds something that cannot be turned into a
        ' decimal.
        TAsientos.Debe = CDec(Me.ClDebe.SummaryCell.Value)
        TAsientos.Haber = CDec(Me.ClHaber.SummaryCell.Value)

        'Todos los apuntes llevan la misma fecha de valor
        For Each Row As Pribeza.WinForms.DGVRow In Me.DgvDetalle.Rows
            'El método guardar pide este control, de manera que existe cuando llega a las líneas de Apunte
            If Not Row.IsNewRow Then Row.Cells(Me.ClFecha).Value = Me.TxtFechaValor.DateValue
        Next

        ' The value date has to reach every line before the base save runs. The new-entry row is
        ' skipped so that no empty line gets a date and is saved.
        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' A save can add an entry that falls outside the rows the list shows, so the list is rebuilt
    ''' instead of being patched.
    ''' </summary>
    Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
        'La fila tendrá más elementos que el número máximo de apuntes mostrados en la fila
        'Con lo cual me obligará a actualizar la lista de elementos
        Me.UpdateListaApuntes()

        MyBase.OnDBSaveCompleted(e)
    End Sub

    ''' <summary>
    ''' Rebuilds the list so that a deleted entry no longer shows there.
    ''' </summary>
    Protected Overrides Sub OnDBDeleted(ByVal e As System.EventArgs)
        Me.UpdateListaApuntes()

        MyBase.OnDBDeleted(e)
    End Sub

    ''' <summary>
    ''' The base error handling runs first. The list is then rebuilt so it matches what is actually
    ''' stored after the failed operation.
    ''' </summary>
    Protected Overrides Sub OnDBError(ByVal e As Pribeza.WinForms.DBErrorEventArgs)
        MyBase.OnDBError(e)

        Me.UpdateListaApuntes()
    End Sub

    ''' <summary>
    ''' Adds two checks before the base save. Returning False keeps the entry open and puts the grid
    ''' back into edit mode so the user can go on typing lines.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        'No se puede grabar un asiento vacío
        If Me.DgvDetalle.Rows.Count = 1 Then
            ' A grid holding a single row has only the new-entry row, which the line loops in this
            ' form skip, so the entry has no lines to store.
            MessageBox.Show("No se pueden grabar asientos vacíos en la base de datos", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DgvDetalle.BeginEdit()
            Return False
        End If

        ' Example: a Debe total of 100 and a Haber total of 90 leave 10, so the user is asked. The
        ' default button is No, so pressing Enter cancels the save. A difference of 0 skips the
        ' question.
        If (Me.ClDebe.SummaryCell.Value - Me.ClHaber.SummaryCell.Value) <> 0 AndAlso MessageBox.Show("El asiento está descuadrado. ¿Desea guardarlo de todos modos?", "Asiento descuadrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
            'Nos aseguramos de que la última fila queda en modo edición
            DgvDetalle.BeginEdit()
            Return False
        End If

        ' Only reached when the entry has lines and is either balanced or confirmed by the user.
        Return MyBase.Save()
    End Function

    ''' <summary>
    ''' Runs when the concept search opened from a comment cell ends. The chosen concept text is put
    ''' in front of what the user has already typed, and the combined text goes through the same
    ''' expansion as a typed comment.
    ''' </summary>
    Private Sub TConceptos_SearchEnded(ByVal sender As System.Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TConceptos.SearchEnded
        'Indica que no se debe actualizar nada cuando se produzca el evento
        e.Handled = True

        ' DirectCast requires the active editor to be a TextBox or Nothing; any other editor type
        ' raises an InvalidCastException here.
        Dim Editor As TextBox = DirectCast(DgvDetalle.EditorControl, TextBox)

        ' Does nothing when the search was cancelled or no cell is being edited.
        If Not e.Item Is Nothing AndAlso Not Editor Is Nothing Then
            'Concateno la descripción más el texto que hubiera
            Dim args As Pribeza.WinForms.DGVCellValidatingEventArgs = New Pribeza.WinForms.DGVCellValidatingEventArgs(DgvDetalle.Row, DgvDetalle.Column, e.Item.Text + " " + DgvDetalle.EditorValue)

            ' A separate validating-args object lets ValidateComentario rewrite the text without
            ' raising the grid's own validation. Its result is copied back into the open editor.
            ValidateComentario(args)
            DgvDetalle.EditorValue = args.NewValue


            'Muevo el cursor hacia el final
            Editor.SelectionStart = Editor.TextLength
        End If
    End Sub

    ''' <summary>
    ''' Every non-new line gets the header's entry type, taken as the selected index of
    ''' CmbTipoAsiento, so the header and its lines always carry the same type.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)
        ' The column index is read once so it is not looked up again for each row in the loop.
        Dim T As Integer = Me.ClTipoApunte.ColumnIndex

        For Each Row As Pribeza.WinForms.DGVRow In Me.DgvDetalle.Rows
            'El método guardar pide este control, de manera que existe cuando llega a las líneas de Apunte
            If Not Row.IsNewRow Then Row.Cells(T).DataValue = Me.CmbTipoAsiento.SelectedIndex
        Next

        ' The lines must be stamped before the base class continues the save.
        MyBase.OnDBBeforeSave(e)
    End Sub
#End Region

#Region "Métodos privados"
    ''' <summary>
    ''' Clears the error icon once a date field passes validation, including one set by
    ''' Date_Validating or Date_ValidationFails.
    ''' </summary>
    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.Validated, TxtFechaValor.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Raised by the date pickers when the field fails their own check, treated here as an empty
    ''' required date. The negative padding draws the icon inside the control instead of beside it.
    ''' </summary>
    Private Sub Date_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles _
         TxtFecha.ValidationFails, TxtFechaValor.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -40)
        ErrorProvider.SetError(DirectCast(sender, Control), "Este campo es obligatorio. Debe indicar una fecha.")
    End Sub

    ''' <summary>
    ''' Rejects any date whose year is not the form's exercise. An empty date is left to the
    ''' control's own required check.
    ''' </summary>
    Private Sub Date_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFecha.Validating, TxtFechaValor.Validating
        If DirectCast(sender, BaseControls.DatePicker).DateValue.HasValue Then
            ' The comparison gives a nullable Boolean. When TxtEjercicio has no value the result
            ' is Nothing, GetValueOrDefault turns it into False, and the date is rejected.
            ' Example: with exercise 2023, the date 15/03/2024 has year 2024 and is rejected.
            If Not (DirectCast(sender, BaseControls.DatePicker).DateValue.Value.Year = Me.TxtEjercicio.Value).GetValueOrDefault() Then
                ErrorProvider.SetIconPadding(DirectCast(sender, Control), -40)
                ' Cancelling keeps focus in the field until the user enters a date from the
                ' exercise.
                e.Cancel = True
                ErrorProvider.SetError(DirectCast(sender, Control), "La fecha que ha indicado no pertenece al ejercicio actual.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The value date follows the entry date each time the entry date changes. The user can still
    ''' change the value date afterwards.
    ''' </summary>
    Private Sub TxtFecha_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.DateValueChanged
        If Me.TxtFecha.DateValue IsNot Nothing Then
            TxtFechaValor.DateValue = TxtFecha.DateValue

            ' A date before the company's lock date only shows a warning and does not block the
            ' entry. The warning is cleared as soon as the date is no longer in the locked range
            ' or no lock date is set.
            If Data.GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad IsNot Nothing AndAlso TxtFecha.DateValue < Data.GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad Then
                WarningProvider.SetIconPadding(TxtFecha, -40)
                WarningProvider.SetError(TxtFecha, "La fecha proporcionada se encuentra en el rango de bloqueo de la contabilidad")
            Else
                WarningProvider.SetError(TxtFecha, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the entry chosen in the side list. Nothing happens when no item is selected.
    ''' </summary>
    Private Sub LstApuntes_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstApuntes.ItemActivate
        If Me.LstApuntes.SelectedIndices.Count = 0 Then Return
        ' The ID is read before AskForSave because a save rebuilds the list through
        ' OnDBSaveCompleted, which can change which item sits at the selected index.
        Dim ID As String = Me.LstApuntes.GetVirtualItem(Me.LstApuntes.SelectedIndices(0)).Text

        ' AskForSave returns False when the user cancels, and then the current entry stays loaded.
        If Me.LstApuntes.SelectedIndices.Count <> 0 AndAlso Me.AskForSave(SaveReasons.YesNoCancel) Then
            ' Modified is reset so that loading the new ID does not ask about unsaved changes a
            ' second time.
            Me.Modified = False
            Me.IDTextBox.Text = ID
            Me.IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' The document number the user typed is swapped for the value returned by
    ''' TAsientos.NextDocumento, so the box always holds that method's result once it loses focus.
    ''' </summary>
    Private Sub TxtNumDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNumDocumento.Validating
        Me.TxtNumDocumento.Text = TAsientos.NextDocumento(Me.TxtNumDocumento.Text)
    End Sub

    ''' <summary>
    ''' Turns grid validation failures into messages on the failing cell. A missing value shows the
    ''' account message whatever the column. A foreign-key failure only gets a message on the
    ''' account or cost-center column.
    ''' </summary>
    Private Sub DgvDetalle_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvDetalle.CellValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullRestriction Then
            Me.DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un número de cuenta."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.ForeignKeyRestriction AndAlso e.ColumnIndex = Me.ClCuenta.ColumnIndex Then
            Me.DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el número de cuenta proporcionado."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.ForeignKeyRestriction AndAlso e.ColumnIndex = Me.ClCCoste.ColumnIndex Then
            Me.DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el centro de coste proporcionado."
        End If
    End Sub

    ''' <summary>
    ''' Clears a cell's error once its value passes, removing messages set by the handler above or
    ''' by ValidateComentario.
    ''' </summary>
    Private Sub DgvDetalle_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValidated
        Me.DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' Only the comment column has a custom rule, and that rule may rewrite the new value through
    ''' the args.
    ''' </summary>
    Private Sub DgvDetalle_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvDetalle.CellValidating
        If e.ColumnIndex = Me.ClComentario.ColumnIndex Then ValidateComentario(e)
    End Sub

    ''' <summary>
    ''' The button in a comment cell opens the concept search, and its result is handled in
    ''' TConceptos_SearchEnded.
    ''' </summary>
    Private Sub DgvDetalle_CellButtonClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DgvDetalle.CellButtonClick
        If e.ColumnIndex = Me.ClComentario.ColumnIndex Then
            Me.TConceptos.Search()
        End If
    End Sub

    ''' <summary>
    ''' When the grid gets focus, the summary row shows the balance of the account on the current
    ''' row. It uses the form's exercise, and Value.Value fails if TxtEjercicio is empty.
    ''' </summary>
    Private Sub DgvDetalle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvDetalle.Enter
        ' An empty account cell gives an empty or Nothing string, which is passed to GetSaldo as
        ' it is.
        Dim Cuenta As String = CStr(DgvDetalle.Rows(DgvDetalle.Row).Cells(ClCuenta).Value)

        ' FormatNumber uses two decimals, a leading zero, no parentheses for negatives and digit
        ' grouping. Example: 1234.5 shows as 1.234,50 or 1,234.50, depending on the current
        ' culture.
        Me.ClNombreCuenta.SummaryCell.Value = "Saldo actual: " & FormatNumber(TCuentas.GetSaldo(Cuenta, CShort(TxtEjercicio.Value.Value)), 2, TriState.True, TriState.False, TriState.True)
    End Sub

    ''' <summary>
    ''' Shows the same balance text as DgvDetalle_Enter, but for the row being entered, which may
    ''' not yet be the current row.
    ''' </summary>
    Private Sub DgvDetalle_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.RowEnter
        Dim Cuenta As String = CStr(DgvDetalle.Rows(e.RowIndex).Cells(ClCuenta).Value)

        Me.ClNombreCuenta.SummaryCell.Value = "Saldo actual: " & FormatNumber(TCuentas.GetSaldo(Cuenta, CShort(TxtEjercicio.Value.Value)), 2, TriState.True, TriState.False, TriState.True)

    End Sub

    ''' <summary>
    ''' Keeps the two dependent displays up to date. A change of account refreshes the balance
    ''' shown, and a change of an amount recomputes the difference.
    ''' </summary>
    Private Sub DgvDetalle_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValueChanged
        Select Case e.ColumnIndex
            Case Me.ClCuenta.ColumnIndex
                Dim Cuenta As String = CStr(DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                ' Uses the account that was just typed, so the balance shown follows edits without
                ' leaving the row.
                Me.ClNombreCuenta.SummaryCell.Value = "Saldo actual: " & FormatNumber(TCuentas.GetSaldo(Cuenta, CShort(TxtEjercicio.Value.Value)), 2, TriState.True, TriState.False, TriState.True)

            Case Me.ClDebe.ColumnIndex, Me.ClHaber.ColumnIndex
                ' Recomputed from scratch on each amount change, so it is never a running total
                ' that could drift.
                Dim Diferencia As Decimal

                'Calculo la diferencia actual para un apunte
                For Each Row As Pribeza.WinForms.DGVRow In Me.DgvDetalle.Rows
                    ' The new-entry row is skipped so that its empty cells are not summed.
                    If Not Row.IsNewRow Then
                        ' Example: lines of 100/0 and 0/60 give 100 - 60 = 40. A balanced entry
                        ' shows 0.
                        Diferencia += (Row.Cells(Me.ClDebe).Value - Row.Cells(Me.ClHaber).Value)
                    End If
                Next

                Me.TxtDiferencia.Value = Diferencia
        End Select


    End Sub

    ''' <summary>
    ''' Reloads the side list with the result of TAsientos.ListaApuntes for a limit of 50.
    ''' BeginUpdate and EndUpdate hold back repaints while the data and column widths change.
    ''' </summary>
    Private Sub UpdateListaApuntes()
        Me.LstApuntes.BeginUpdate()
        LstApuntes.SetVirtualData(Me.TAsientos.ListaApuntes(50US))

        ' The content pass runs first and the header pass last, so the final width of each column
        ' comes from the header sizing.
        Me.LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Me.LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.LstApuntes.EndUpdate()
    End Sub

    ''' <summary>
    ''' Rules for the comment column. An empty comment copies the line above. Text that starts with
    ''' a known numeric concept code followed by a space is expanded through that concept's
    ''' description template, using the words after the code as the format arguments.
    ''' </summary>
    Private Sub ValidateComentario(ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        ' An empty value on a real line takes the previous line's comment. On the first line it
        ' stays empty, because there is no line above it.
        If e.NewValue = String.Empty AndAlso Not Me.DgvDetalle.Rows(e.RowIndex).IsNewRow Then
            If e.RowIndex > 0 Then
                'Se desea coger un valor anterior
                e.NewValue = Me.DgvDetalle.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value
                Return
            End If
        Else
            ' The text is split on single spaces, so two spaces in a row give an empty argument.
            Dim Parameters As String() = e.NewValue.Split(" "c)

            'Codigo + espacio
            If Parameters.Length > 1 AndAlso Parameters(0).AreDigits AndAlso TConceptos.Read(Parameters(0)) AndAlso TConceptos.Found Then
                ' The list is padded to 100 entries further down, so the capacity matches its
                ' final size.
                Dim List As List(Of String) = New List(Of String)(100)

                For Each Param As String In Parameters
                    ' Each word is trimmed before use. Every remaining word after the code becomes
                    ' one format argument, in order.
                    List.Add(Param.Trim)
                Next

                'Saco el código de concepto
                List.RemoveAt(0)

                'Relleno la lista 'vacío' hasta que hayan 100 parámetros
                While List.Count < 100
                    ' Padding to 100 entries means placeholders {0} to {99} in the description
                    ' always have an argument, even when the user gives fewer words. Unused
                    ' placeholders become empty.
                    List.Add(String.Empty)
                End While

                ' Actualizamos el comentario del asiento para guardarlo en la bd
                ' Ojo, a este evento se accede varias veces (no solo al escribir un comentario), de hecho hay dos veces donde en ellas el comentario no está completo y genera error
                ' por eso se pone try-catch
                Try

                    ' Example: with concept 5 described as "Factura {0} de {1}", the input "5 F-12
                    ' ACME" gives the words F-12 and ACME and produces "Factura F-12 de ACME".
                    e.NewValue = String.Format(TConceptos.Descripcion, List.ToArray)

                Catch ex As Exception
                    ' Format raises an exception for malformed braces or an index of 100 or more.
                    ' The cell then shows this message, and the cancelled validation keeps the
                    ' user in the cell with the typed text unchanged.
                    Me.DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El comentario contiene variables que no han sido proporcionadas. Por favor, revise el comentario e introduzca todos los parámetros."
                    e.Cancel = True
                End Try

                'Si es la misma cadena que la original, es que no se cambió nada
                If e.NewValue.ToString = TConceptos.Descripcion Then
                    List.Insert(0, TConceptos.Descripcion.Trim)

                    ' The padded empty entries are part of the join as well, each one adding a
                    ' separator.
                    e.NewValue = String.Join(" ", List.ToArray)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the predefined-entry dialog for the form's exercise, modal to this form's owner.
    ''' </summary>
    Private Sub CmdAsientoPredefinido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAsientoPredefinido.Click
        Using Dialogo As DlgAsientoPredefinido = New DlgAsientoPredefinido(CShort(Me.TxtEjercicio.Value.ToString))
            Dialogo.ShowDialog(DirectCast(Me.Owner, System.Windows.Forms.IWin32Window))

            ' The list is rebuilt once the dialog has closed, whatever the dialog did.
            Me.UpdateListaApuntes()
        End Using
    End Sub

    ''' <summary>
    ''' Only acts when an entry is loaded, and passes its exercise and ID to the relations dialog.
    ''' </summary>
    Private Sub TsVerRelaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsVerRelaciones.Click
        If TAsientos.Found Then
            Tools.Tools.ShowDialog(GetType(DlgRelacionesAsiento), TAsientos.Ejercicio, TAsientos.ID)
        End If
    End Sub

    ''' <summary>
    ''' Opens the ledger extract form for the account on the current grid row. Nothing happens when
    ''' that cell is empty.
    ''' </summary>
    Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
        Dim Row As Pribeza.WinForms.DGVRow = Me.DgvDetalle.CurrentRow

        ' CurrentRow is used without a null check, so a current row is expected whenever the
        ' button is available.
        If Row.Cells(ClCuenta).DataValue <> String.Empty Then
            Dim Form As FrmExtracto = DirectCast(Tools.Tools.ShowForm(GetType(FrmExtracto)), FrmExtracto)

            ' ShowForm may return Nothing, and in that case the extract is not set up.
            If Form IsNot Nothing Then
                Form.TxtCuenta.Text = CStr(Row.Cells(ClCuenta).DataValue)

                ' Validating the account makes the extract form load it. Focus then moves to the
                ' start date so the user can type the range.
                Form.TxtCuenta.Validar()
                Form.TxtDesdeFecha.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Regularization of the exercise set in the global preferences, not necessarily the form's
    ''' exercise. Every non-zero group 6 or 7 balance is reversed account by account, and the total
    ''' for each cost center is carried to the profit and loss account starting with 129. Everything
    ''' is written in one transaction as a new regularization entry, which is then loaded into the
    ''' form.
    ''' </summary>
    Private Sub tsbRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRegularizar.Click
        'Se pide confirmación para saber si realmente se desea realizar la regularización del actual ejercicio
        If AskForSave(SaveReasons.YesNoCancel) Then
            ' Only the Yes answer continues; both No and Cancel leave the form unchanged.
            If MessageBox.Show("Se va a realizar la regulación del ejercicio.¿Esta seguro de que quiere continuar?", "Realizar regularización", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                Dim CuentaPyG As String = String.Empty


                ' Looks for one account whose code starts with 129 and has exactly the company's
                ' code length. A Nothing reader is treated the same as no matching row.
                Using Reader As System.Data.Common.DbDataReader = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(String.Format("Select TOP(1)  ID   FROM {0}.PGC  WHERE LEFT(ID, 3) = '129' AND LEN(ID) = {1}", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars))
                    If Reader Is Nothing Then
                        MessageBox.Show("No se pueden realizar la regularización. No se encuentra la cuenta de PyG", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If

                    If Reader.Read Then
                        CuentaPyG = Reader("ID").ToString
                    End If
                End Using

                ' Without that account the counterpart lines could not be written, so the process
                ' stops before any transaction is opened.
                If CuentaPyG = String.Empty Then
                    MessageBox.Show("No se pueden realizar la regularización. No se encuentra la cuenta de PyG", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' Each Return inside this block happens before Commit. Disposing the
                ' SqlTransaction at the end of the Using then rolls back the header and every line
                ' already written.
                Using Trans As SqlClient.SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction()
                    ' Lines are numbered from 1 in the order they are written. The totals collect
                    ' what is finally written to the header.
                    Dim NumApunte As Integer = 1
                    Dim DebeAsiento As Decimal = 0D
                    Dim HaberAsiento As Decimal = 0D


                    '*********************** CREACION DEL ASIENTO DE REGULACIÓN *************************** 
                    '*************************************************************************************** 
                    Me.TAsientos.Clear()

                    ' The form's own TAsientos object is cleared and reused for the new entry, so
                    ' whatever entry was loaded is replaced.
                    Me.TAsientos.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
                    ' Both dates are built as text from "31/12/" and the exercise number, the last
                    ' day of the year.
                    Me.TAsientos.Fecha = "31/12/" & Data.GlobalCompoments.Preferences.CurrentEjercicio
                    Me.TAsientos.FechaValor = "31/12/" & Data.GlobalCompoments.Preferences.CurrentEjercicio

                    Me.TAsientos.Observaciones = "Regularización ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio
                    Me.TAsientos.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Regularizacion

                    'Genero el asiento que contiene la regularización
                    If Not TAsientos.Update(Trans) Then
                        MessageBox.Show("No se ha podido realizar la regularización " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Realizar regularización", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If

                    ' Buscamos los números de PyG que no estén a cero
                    Using SaldosCuentas As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT Cuenta, CCoste, SUM(Saldo) AS Saldo
                                    FROM {0}.Saldos
                                    WHERE LEFT(Cuenta, 1) IN ('6', '7') AND LEN(Cuenta) = {1} AND Ejercicio = {2}
                                    GROUP BY Cuenta, CCoste
                                    HAVING SUM(Saldo) <> 0 ORDER BY CUENTA,CCOSTE", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, Data.GlobalCompoments.Preferences.CurrentEjercicio), Trans)


                        'Si no hay un sólo número de cuenta
                        'sólo ocurrirá que todos los números de cuenta empiecen por 9
                        If SaldosCuentas.Rows.Count = 0 Then
                            MessageBox.Show("El ejercicio ya se encuentra regularizado", "Realizar Regularización", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return
                        End If

                        ' Pasamos los saldos del nuevo ejercicio de PyG a la cuenta de regularización
                        Using SaldosCCoste As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT CCoste, SUM(Debe) AS Debe, SUM(Haber) AS Haber, SUM(Debe) - SUM(Haber) AS Diferencia
                                                        FROM {0}.Saldos
                                                        WHERE LEFT(Cuenta, 1) IN ('6', '7') AND LEN(Cuenta) = {1} AND Ejercicio = {2}
                                                        GROUP BY CCoste
                                                        HAVING SUM(Debe) <> 0 OR SUM(Haber) <> 0", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, Data.GlobalCompoments.Preferences.CurrentEjercicio), Trans)

                            'Realizo la regularización de cada uno de los números de cuenta
                            For Each SaldosCuenta As DataRow In SaldosCuentas.Rows
                                'Iniciamos el borrado y la inicialización de las variables
                                Me.TDetAsientos.Clear()

                                ' The current line number, which the loops below increase only
                                ' after a successful write.
                                Me.TDetAsientos.SortIndex = NumApunte
                                Me.TDetAsientos.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
                                Me.TDetAsientos.Asiento = Me.TAsientos.ID
                                Me.TDetAsientos.Fecha = Me.TAsientos.Fecha
                                Me.TDetAsientos.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Regularizacion

                                Me.TDetAsientos.Cuenta = CStr(SaldosCuenta("Cuenta"))
                                Me.TDetAsientos.Comentario = "Regularización ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio
                                Me.TDetAsientos.CCoste = SaldosCuenta("CCoste").ToString

                                ' Each balance is reversed. Example: account 600 with Saldo 500
                                ' gets Haber 500, and account 700 with Saldo -800 gets Debe 800. A
                                ' balance of exactly 0 never gets here because the query drops it.
                                If SaldosCuenta("Saldo") > 0 Then
                                    Me.TDetAsientos.Haber = CDec(SaldosCuenta("Saldo"))
                                    HaberAsiento += SaldosCuenta("SAldo")
                                Else
                                    Me.TDetAsientos.Debe = Math.Abs(SaldosCuenta("Saldo"))
                                    DebeAsiento += Math.Abs(SaldosCuenta("SAldo"))
                                End If

                                ' Any failed line stops the whole process, and the transaction is
                                ' rolled back when it is disposed.
                                If Not TDetAsientos.Update(Trans) Then
                                    MessageBox.Show("No se ha podido realizar la regularización " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Realizar regularización", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                Else
                                    NumApunte += 1
                                End If
                            Next

                            'El resto de PyG (si lo hubiera) hay que regularizarlo cuenta a cuenta
                            For Each SaldoCCoste As DataRow In SaldosCCoste.Rows
                                'Iniciamos el borrado y la inicialización de las variables
                                Me.TDetAsientos.Clear()

                                Me.TDetAsientos.SortIndex = NumApunte
                                Me.TDetAsientos.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
                                Me.TDetAsientos.Asiento = Me.TAsientos.ID
                                Me.TDetAsientos.Fecha = Me.TAsientos.Fecha
                                Me.TDetAsientos.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Regularizacion

                                ' Every counterpart line uses the account found before the
                                ' transaction started.
                                Me.TDetAsientos.Cuenta = CuentaPyG
                                Me.TDetAsientos.Comentario = "Regularización ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio
                                Me.TDetAsientos.CCoste = SaldoCCoste("CCoste").ToString

                                If SaldoCCoste("Diferencia") > 0 Then
                                    Me.TDetAsientos.Debe = CDec(SaldoCCoste("Diferencia"))
                                    DebeAsiento += SaldoCCoste("Diferencia")
                                Else
                                    Me.TDetAsientos.Haber = Math.Abs(SaldoCCoste("Diferencia"))
                                    HaberAsiento += Math.Abs(SaldoCCoste("Diferencia"))
                                End If

                                If Not TDetAsientos.Update(Trans) Then
                                    MessageBox.Show("No se ha podido realizar la regularización " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Realizar regularización", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                Else
                                    NumApunte += 1
                                End If
                            Next
                        End Using
                    End Using

                    ' The header is written again now that the totals are known, so its Debe and
                    ' Haber are the sums of the lines just written.
                    Me.TAsientos.Debe = DebeAsiento
                    Me.TAsientos.Haber = HaberAsiento

                    If Not TAsientos.Update(Trans) Then
                        MessageBox.Show("No se ha podido realizar la regularización " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Realizar regularización", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If


                    'Realizo el commit
                    Trans.Commit()
                End Using

                ' Loads the committed regularization entry into the form.
                Me.IDTextBox.Text = Me.TAsientos.ID
                Me.IDTextBox.Validar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year-end closing and opening of the current preference exercise. Every non-zero balance of
    ''' groups 1 to 5 is reversed in a closing entry dated 31/12, and the same balances are reopened
    ''' in an opening entry for the next exercise dated 01/01. Both entries are written in one
    ''' transaction, using their own data objects rather than the form's.
    ''' </summary>
    Private Sub TsbCierreApertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbCierreApertura.Click
        'Se pide confirmación para saber si realmente se desea realizar el cierre del actual ejercicio
        If AskForSave(SaveReasons.YesNoCancel) Then
            If MessageBox.Show("Se va a realizar el cierre del actual ejercicio.¿Está seguro de que quiere continuar?", "Realizar cierre/apertura ejercicio", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                ' Separate Asientos objects keep the form's loaded entry untouched while both new
                ' entries are built.
                Using TAsientosCierre As Data.Movimientos.Contabilidad.Asientos = New Data.Movimientos.Contabilidad.Asientos
                    Using TAsientosApertura As Data.Movimientos.Contabilidad.Asientos = New Data.Movimientos.Contabilidad.Asientos
                        ' A Return before Commit rolls back both entries together when the
                        ' transaction is disposed, so a closing entry is never kept without its
                        ' opening entry.
                        Using Trans As SqlClient.SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction()
                            Dim NumApunte As Integer = 1
                            Dim DebeAsiento As Decimal = 0D
                            Dim HaberAsiento As Decimal = 0D


                            '*********************** CREACION DEL ASIENTO DE CIERRE *************************** 
                            '********************************************************************************* 
                            TAsientosCierre.Clear()

                            TAsientosCierre.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
                            TAsientosCierre.Fecha = "31/12/" & Data.GlobalCompoments.Preferences.CurrentEjercicio
                            TAsientosCierre.Fecha = "31/12/" & Data.GlobalCompoments.Preferences.CurrentEjercicio
                            TAsientosCierre.FechaValor = "31/12/" & Data.GlobalCompoments.Preferences.CurrentEjercicio
                            TAsientosCierre.Observaciones = "Cierre ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio
                            TAsientosCierre.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Cierre

                            'Genero el asiento que contiene el cierre
                            If Not TAsientosCierre.Update(Trans) Then
                                MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. " & vbLf & vbCr & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            End If

                            ' Non-zero balances of groups 1 to 5 for each account and cost center
                            ' in the current exercise. The same rows are used for both the closing
                            ' and the opening lines.
                            Using SaldosCuentas As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT Cuenta, CCoste, SUM(Saldo) AS Saldo
                                    FROM {0}.Saldos
                                    WHERE LEFT(Cuenta, 1) <=5 AND LEN(Cuenta) = {1} AND Ejercicio = {2}
                                    GROUP BY Cuenta, CCoste
                                    HAVING SUM(Saldo) <> 0 ", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, Data.GlobalCompoments.Preferences.CurrentEjercicio), Trans)

                                ' Comprobacion de saldos vacios
                                If SaldosCuentas.Rows.Count = 0 Then
                                    MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. ", "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                End If


                                ' The closing lines use their own DetalleAsientos object, separate
                                ' from the form's TDetAsientos.
                                Using TLineas As Data.Movimientos.Contabilidad.DetalleAsientos = New Data.Movimientos.Contabilidad.DetalleAsientos
                                    For Each SaldoCuenta As DataRow In SaldosCuentas.Rows
                                        'Iniciamos el borrado y la inicialización de las variables
                                        TLineas.Clear()

                                        TLineas.SortIndex = NumApunte
                                        TLineas.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
                                        TLineas.Asiento = TAsientosCierre.ID
                                        TLineas.Fecha = TAsientosCierre.Fecha
                                        TLineas.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Cierre

                                        TLineas.Cuenta = CStr(SaldoCuenta("Cuenta"))
                                        TLineas.Comentario = "Cierre ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio
                                        TLineas.CCoste = SaldoCuenta("CCoste").ToString

                                        ' Each balance is reversed to close it. Example: account
                                        ' 430 with Saldo 1200 gets Haber 1200, and account 400
                                        ' with Saldo -700 gets Debe 700.
                                        If SaldoCuenta("Saldo") > 0 Then
                                            TLineas.Haber = CDec(SaldoCuenta("Saldo"))
                                            HaberAsiento += SaldoCuenta("SAldo")
                                        Else
                                            TLineas.Debe = Math.Abs(SaldoCuenta("Saldo"))
                                            DebeAsiento += Math.Abs(SaldoCuenta("SAldo"))
                                        End If

                                        If Not TLineas.Update(Trans) Then
                                            MessageBox.Show("No se ha podido realizar el cierre del ejercicio " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Return
                                        Else
                                            NumApunte += 1
                                        End If
                                    Next
                                End Using

                                ' The closing header is saved again with the totals of its lines.
                                TAsientosCierre.Debe = DebeAsiento
                                TAsientosCierre.Haber = HaberAsiento

                                If Not TAsientosCierre.Update(Trans) Then
                                    MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. " & vbLf & vbCr & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                End If


                                '*********************** CREACION DEL ASIENTO DE APERTURA *************************** 
                                '********************************************************************************* 
                                DebeAsiento = 0D
                                HaberAsiento = 0D

                                TAsientosApertura.Clear()

                                ' The opening entry belongs to the next exercise. Example: an
                                ' exercise of 2023 gives an opening in 2024 dated "01/01/2024".
                                TAsientosApertura.Ejercicio = CShort(Data.GlobalCompoments.Preferences.CurrentEjercicio + 1)
                                TAsientosApertura.Fecha = "01/01/" & Data.GlobalCompoments.Preferences.CurrentEjercicio + 1
                                TAsientosApertura.FechaValor = "01/01/" & Data.GlobalCompoments.Preferences.CurrentEjercicio + 1
                                TAsientosApertura.Observaciones = "Apertura ejercicio " & Data.GlobalCompoments.Preferences.CurrentEjercicio + 1
                                TAsientosApertura.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Apertura

                                'Genero el asiento que contiene la apertura del ejercicio
                                If Not TAsientosApertura.Update(Trans) Then
                                    MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. " & vbLf & vbCr & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                End If

                                ' The loop goes over the same balance rows as the closing, with
                                ' each side restored.
                                Using TLineas As Data.Movimientos.Contabilidad.DetalleAsientos = New Data.Movimientos.Contabilidad.DetalleAsientos
                                    For Each SaldoCuenta As DataRow In SaldosCuentas.Rows
                                        'Iniciamos el borrado y la inicialización de las variables
                                        TLineas.Clear()

                                        TLineas.SortIndex = NumApunte
                                        TLineas.Ejercicio = CShort(Data.GlobalCompoments.Preferences.CurrentEjercicio + 1)
                                        TLineas.Asiento = TAsientosApertura.ID
                                        TLineas.Fecha = TAsientosApertura.Fecha
                                        TLineas.Tipo = Data.Movimientos.Contabilidad.TiposAsiento.Apertura

                                        TLineas.Cuenta = CStr(SaldoCuenta("Cuenta"))
                                        ' Opening lines take the header's observation text as
                                        ' their comment.
                                        TLineas.Comentario = TAsientosApertura.Observaciones
                                        TLineas.CCoste = SaldoCuenta("CCoste").ToString
                                        ' Opening puts each balance back on its original side.
                                        ' Example: account 430 with Saldo 1200 gets Debe 1200, and
                                        ' account 400 with Saldo -700 gets Haber 700.
                                        If SaldoCuenta("Saldo") > 0 Then
                                            TLineas.Debe = CDec(SaldoCuenta("Saldo"))
                                            DebeAsiento += SaldoCuenta("SAldo")
                                        Else
                                            TLineas.Haber = Math.Abs(SaldoCuenta("Saldo"))
                                            HaberAsiento += Math.Abs(SaldoCuenta("SAldo"))
                                        End If

                                        If Not TLineas.Update(Trans) Then
                                            MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. " & vbLf & vbCr & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Return
                                        Else
                                            NumApunte += 1
                                        End If
                                    Next
                                End Using

                                ' The opening header is saved again with the totals of its lines.
                                TAsientosApertura.Debe = DebeAsiento
                                TAsientosApertura.Haber = HaberAsiento

                                If Not TAsientosApertura.Update(Trans) Then
                                    MessageBox.Show("No se ha podido realizar el cierre/apertura del ejercicio." & vbLf & vbCr & "Se ha cancelado el proceso. " & vbLf & vbCr & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Cierre/Apertura Ejercicio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                End If
                            End Using

                            'Realizo el commit
                            Trans.Commit()

                            '********************* Actualizo e imprimo la pantalla *************************
                            '*******************************************************************************
                            Dim FormAsientos As FrmAsientos

                            ' After commit, a form for the next exercise is opened on the new
                            ' opening entry. If that form cannot be shown, the method returns
                            ' before the closing entry is loaded here.
                            FormAsientos = DirectCast(Tools.Tools.ShowForm(GetType(FrmAsientos), CShort(Data.GlobalCompoments.Preferences.CurrentEjercicio + 1)), FrmAsientos)
                            If FormAsientos Is Nothing Then Return
                            FormAsientos.IDTextBox.Text = TAsientosApertura.ID
                            FormAsientos.IDTextBox.Validar()


                        End Using
                        ' This form, still on the current exercise, then loads the committed
                        ' closing entry.
                        Me.IDTextBox.Text = TAsientosCierre.ID
                        Me.IDTextBox.Validar()

                    End Using
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the company's accounting lock date, which TxtFecha_DateValueChanged checks. The company
    ''' is read again first so the update starts from stored data. Any read or update failure shows
    ''' the last database error.
    ''' </summary>
    Private Sub TsbFechaBloqueo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbFechaBloqueo.Click
        If Data.GlobalCompoments.Preferences.CurrentEmpresa.Read(Data.GlobalCompoments.Preferences.CurrentEmpresa.ID) Then
            Dim Fecha As Date? = Data.GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad

            ' The dialog starts from the stored lock date. Any result other than Cancel writes
            ' Fecha back to the company record.
            If Pribeza.WinForms.InputBox.ShowDialog("Fecha de bloqueo", "Indique la fecha hasta la cual desea bloquear la contabilidad", Fecha, False) <> System.Windows.Forms.DialogResult.Cancel Then
                Data.GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad = Fecha

                If Not Data.GlobalCompoments.Preferences.CurrentEmpresa.Update() Then
                    Tools.Tools.ShowDbErrorMessage()
                End If
            End If
        Else
            Tools.Tools.ShowDbErrorMessage()
        End If
    End Sub

    ''' <summary>
    ''' Runs the database procedure that renumbers the entries of the current preference exercise.
    ''' It only starts after the user types CONTINUAR.
    ''' </summary>
    Private Sub TsbRenumeracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbRenumeracion.Click

        Dim Answer As String = String.Empty

        'Pedimos la confirmacion al usuario de forma burda
        While True
            ' The loop only ends when CONTINUAR is typed, trimmed and in any case, or when the
            ' dialog is cancelled, which returns without touching the database.
            If New Pribeza.WinForms.InputBox("Renumeración de Asientos", "Si está seguro escriba 'CONTINUAR'").ShowDialog(Answer) = System.Windows.Forms.DialogResult.Cancel Then Return

            Answer = Answer.Trim.ToUpper
            If Answer = "CONTINUAR" Then
                Exit While
            Else
                MessageBox.Show("Respuesta Incorrecta, escriba 'CONTINUAR' o cancele la acción", "Respuesta incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End While


        Using Trans As SqlClient.SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            ' An audit record with this description is ensured inside the same transaction, so it
            ' is kept or rolled back together with the renumbering.
            Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Trans, "Renumeración de Asientos.")

            ' The exercise is sent as a SQL parameter, while the schema name is joined into the
            ' command text.
            Dim Ejercicio As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Ejercicio", Data.GlobalCompoments.Preferences.CurrentEjercicio)

            ' If the procedure fails, the error is shown and the method returns without Commit, so
            ' disposing the transaction undoes the audit record too.
            If Not Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery("EXEC " + Data.GlobalCompoments.Preferences.CurrentSchema + ".RenumeracionAsientos @Ejercicio", Trans, Ejercicio) Then
                Tools.Tools.ShowDbErrorMessage()
                Return
            End If

            Trans.Commit()
        End Using

        ' An empty ID is validated so the form stops showing the entry that was loaded before the
        ' renumbering.
        Me.IDTextBox.Text = ""
        Me.IDTextBox.Validar()

        MessageBox.Show("Renumeración finalizada con Exito.", "Renumeración de Asientos", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
End Namespace
