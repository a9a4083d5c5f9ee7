' Form for editing predefined accounting entries: a description field plus a grid of lines, each
' with a code, a prefix combo, an account, a debit/credit combo and a formula. Grid cells are
' checked in CellValidating: codes are uppercased and must be unique, accounts are length-checked
' against the prefix combo, and formulas are parsed by a MathEvaluator. During that parse,
' EvaluatingRow holds the edited row so the GetVariable handler can resolve names against the
' other rows' codes. Error texts set on failure are cleared by the matching Validated handlers,
' and account AutoFill is toggled from the prefix value.
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Math
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports Pribeza.Language

Namespace Maestros.Contabilidad
Public Class FrmAsientosPredefinidos

    ''' <summary>
    ''' Declared WithEvents so its GetVariable event reaches Evaluador_GetVariable while Eval runs.
    ''' </summary>
    Private WithEvents Evaluador As New MathEvaluator

    'Fila del dataGrid que está siendo validada...
    Dim EvaluatingRow As DGVRow = Nothing

    ''' <summary>
    ''' Account lengths are capped at the company's PgcChars, and both combo templates start on
    ''' their first item, so new rows never have an empty combo value.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ClCuenta.MaxLenght = Preferences.CurrentEmpresa.PgcChars
        TCuentas.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        ClCboPrefijo.CellTemplate.Value = ClCboPrefijo.Items(0)
        ClDebeHaber.CellTemplate.Value = ClDebeHaber.Items(0)
    End Sub

    Private Sub Field_Validated(sender As Object, e As EventArgs) Handles TxtDescripcion.Validated
        Me.ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

#Region "-----[Controlador tabla ASIENTOSPREDEFINIDOS]-----"

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        If e.FailReason = ValidationFailsReason.None Then
            ' Negative padding of icon width plus 2 draws the icon inside the textbox's right edge
            ' instead of beside it.
            Me.ErrorProvider.SetIconPadding(Me.TxtDescripcion, (Me.ErrorProvider.Icon.Width * -1) - 2)
            Me.ErrorProvider.SetError(Me.TxtDescripcion, "Debe indicar la descripción del asiento predefinido.")
        End If
    End Sub

#End Region

#Region "-----[Controlador tabla LASIENTOSPREDEFINIDOS]-----"

    Private Sub DgvLAsientoPredefinido_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvLAsientoPredefinido.CellValidationFails
        If e.FailReason = ValidationFailsReason.None Then
            Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un valor para este campo."
        ElseIf e.FailReason = ValidationFailsReason.ChangesNotAllowed AndAlso Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(ClCboPrefijo.ColumnIndex).DataValue = 0 Then
            Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El dato proporcionado no existe en la tabla."
        End If
    End Sub

    Private Sub DgvLAsientoPredefinido_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvLAsientoPredefinido.CellValidated
        Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvLAsientoPredefinido_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvLAsientoPredefinido.CellValidating
        Select Case e.ColumnIndex
            Case Me.ClIdl.ColumnIndex
                ' Uppercasing is stored before the duplicate scan, and the comparison itself
                ' ignores case, so "ab" and "AB" still clash.
                Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Convert.ToString(e.NewValue).ToUpper
                For Each Fila In Me.DgvLAsientoPredefinido.Rows
                    If Not Fila.IsNewRow AndAlso Fila.RowIndex <> e.RowIndex AndAlso String.Equals(Convert.ToString(Fila.Cells(e.ColumnIndex).DataValue), Convert.ToString(e.NewValue), StringComparison.OrdinalIgnoreCase) Then
                        Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código seleccionado se encuentra repetido."
                        DirectCast(e, ComponentModel.CancelEventArgs).Cancel = True
                    End If
                Next

            Case Me.ClCboPrefijo.ColumnIndex
                ' Same rule as the account column, rechecked when the prefix changes, with the
                ' error shown on the account cell.
                If Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue = 1 AndAlso Len(Convert.ToString(Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCuenta.ColumnIndex).DataValue)) = Preferences.CurrentEmpresa.PgcChars Then
                    Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCuenta.ColumnIndex).ErrorText = "Debe indicar un prefijo (una cuenta raíz)"
                    DirectCast(e, ComponentModel.CancelEventArgs).Cancel = True
                End If

            Case Me.ClCuenta.ColumnIndex
                ' With prefix 1 a full-length account is rejected: with PgcChars 8, "43000001"
                ' fails while "430" passes.
                If Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCboPrefijo.ColumnIndex).DataValue = 1 AndAlso e.NewValue.ToString.Length = Preferences.CurrentEmpresa.PgcChars Then
                    Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un prefijo (una cuenta raíz)"
                    DirectCast(e, ComponentModel.CancelEventArgs).Cancel = True
                End If
            Case Me.ClFormula.ColumnIndex
                ' Blank or whitespace-only formulas skip evaluation and are accepted.
                If e.NewValue.ToString.Trim <> String.Empty Then
                    Try
                        EvaluatingRow = Me.DgvLAsientoPredefinido.Rows(e.RowIndex)
                        Evaluador.Eval(CStr(e.NewValue))
                    Catch ex As Exception
                        Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ex.Message
                        DirectCast(e, ComponentModel.CancelEventArgs).Cancel = True
                    Finally
                        ' Cleared even on failure so no later evaluation sees a stale row.
                        EvaluatingRow = Nothing
                    End Try
                End If
        End Select
    End Sub

    Private Sub DgvLAsientoPredefinido_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvLAsientoPredefinido.CellValueChanged
        If e.ColumnIndex = Me.ClCboPrefijo.ColumnIndex Then
            ' AutoFill is on only while the prefix cell holds 0.
            DirectCast(Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCuenta), DGVTextBoxCell).AutoFill = (Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue = 0)
        End If
    End Sub

    Private Sub DgvLAsientoPredefinido_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvLAsientoPredefinido.RowEnter
        If Not Me.DgvLAsientoPredefinido.Rows(e.RowIndex).IsNewRow Then
            ' AutoFill is a per-cell setting, so it is restored from the prefix value each time an
            ' existing row is entered.
            DirectCast(Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCuenta), DGVTextBoxCell).AutoFill = (Me.DgvLAsientoPredefinido.Rows(e.RowIndex).Cells(Me.ClCboPrefijo).DataValue = 0)
        End If
    End Sub

    ''' <summary>
    ''' Each name matching the code of a non-new row gets the value 1, so evaluation only checks
    ''' that the formula parses with those names. A name matching the evaluating row's own code
    ''' throws instead.
    ''' </summary>
    Private Sub Evaluador_GetVariable(ByVal sender As Object, ByVal e As Pribeza.Math.MathEvaluatorVariableEvent) Handles Evaluador.GetVariable
        For Each fila In DgvLAsientoPredefinido.Rows
            If Not fila.IsNewRow AndAlso fila.Cells(Me.ClIdl).DataValue = e.Name Then
                If fila Is EvaluatingRow AndAlso e.Name = fila.Cells(Me.ClIdl).Value Then
                    Throw New ArgumentException("El código de la fila actual no puede formar parte de la fórmula...")
                Else
                    e.Value = 1
                End If
            End If
        Next
    End Sub

#End Region

End Class
End Namespace
