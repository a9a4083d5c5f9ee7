' Edits a potential CRM client in a partial window whose validation handlers turn failures from
' text boxes and two grids into error or warning icons. At run time only, the constructor merges
' the secondary menu into the main strip, flags a field on TPersonas, and fills the country combo
' and three grid columns from lookup tables. The Validating handlers for e-mail and web cancel the
' focus change on a bad format. Failure handlers set messages, and the Validated and CellValidated
' handlers clear them once a value passes. A duplicate NIF only raises a warning and never blocks
' the user.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.Components


Namespace Maestros.CRM
Partial Public Class FrmClientesPot
    Inherits BaseWindow

    Protected Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Protected Friend WithEvents DcDocumentos As BaseControls.DocumentControl

    Protected Friend WithEvents CmdTools As ToolStripDropDownButton


#Region " Constructores "
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then


            'Fusionamos su Menu
            System.Windows.Forms.ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

            TPersonas.FieldCollection("ClientePotencial").IsForeignKey = True



            ' Countries come from the "Main" schema on the default connection. The three grid
            ' columns below load from the schema currently selected in preferences.
            CmbPais.LoadTable(IConn.DefaultConnection, "Main", "Paises", "Nombre")


            ClCategoria.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "CrmCategorias", "Nombre")
            Me.ClContacto.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "CrmContactos", "Nombre")
            Me.ClResultado.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "CrmResultados", "Nombre")

        End If
    End Sub

#End Region


#Region " Validaciones  "
    ''' <summary>
    ''' Validated fires only when Validating was not cancelled, so an icon set by a failure handler
    ''' stays until the value passes. TxtNif is absent because its own Validating handler manages
    ''' its warning.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles _
                                                       TxtVendedor.Validated, _
                                                       TxtNombre.Validated, _
                                                       TxtCdZona.Validated, _
                                                       TxtCP.Validated, _
                                                       TxtWeb.Validated, _
                                                       TxtEmail.Validated, _
                                                       txtCdSector.Validated, _
                                                       txtCdSubsector.Validated


        ErrorProvider.SetError(sender, Nothing)


    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles _
                                                                    TxtNombre.ValidationFails



        If (e.FailReason = ValidationFailsReason.IsNull) Then
            ' The negative padding draws the icon inside the box's right edge. For example, a
            ' 16-pixel icon gives a padding of -18.
            ErrorProvider.SetIconPadding(Me.TxtNombre, -((ErrorProvider.Icon.Width) + 2))
            ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de Cliente.")
        End If

    End Sub

    Private Sub Txt_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles _
                                    TxtVendedor.ValidationFails, _
                                    TxtCdZona.ValidationFails, _
                                    TxtCP.ValidationFails, _
                                    txtCdSector.ValidationFails, _
                                    txtCdSubsector.ValidationFails


        ' Only a BadCode failure shows a message here. Any other reason leaves the provider's
        ' current text for that control unchanged.
        If (e.FailReason = ValidationFailsReason.BadCode) Then
            ErrorProvider.SetIconPadding(sender, -((ErrorProvider.Icon.Width) + 2))
            ErrorProvider.SetError(sender, "El Código que ha indicado no existe en la base de datos .")
        End If

    End Sub


    Private Sub DgvContactos_CellValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvContactos.CellValidationFails

        If (e.FailReason = ValidationFailsReason.IsNull) Then
            Me.DgvContactos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha de contacto o eliminar la fila."
        End If

    End Sub

    Private Sub TxtNIF_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        ' The NIF is rewritten in place before the duplicate check, so the check and the saved
        ' text both use the recalculated value.
        Me.TxtNif.Text = Data.Validations.Validations.CalculaNIF(Me.TxtNif.Text)

        ' The record's ID text is passed along with the NIF. The result only sets or clears a
        ' warning and e.Cancel is never set, so a duplicate never keeps focus in the box.
        If Me.TClientesPotenciales.NifDuplicado(Me.TxtNif.Text, Me.IDTextBox.Text) Then
            WarningProvider.SetIconPadding(DirectCast(sender, Control), -20)
            WarningProvider.SetError(DirectCast(sender, Control), "El NIF/DNI que ha proporcionado se encuentra duplicado.")
        Else
            WarningProvider.SetError(DirectCast(sender, Control), Nothing)
        End If

    End Sub

    Private Sub TxtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmail.Validating
        ' The sender is read late-bound through sender.Text. A failed format check cancels
        ' validation, which keeps focus in the box until it is corrected.
        e.Cancel = Not Data.Validations.Validations.ValidateEmail(sender.Text)

        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ' Nothing is cleared on success here. That is left to ClearErrorText through the Validated
        ' event.
        If e.Cancel Then
            ErrorProvider.SetError(DirectCast(sender, Control), "El Formato del correo electronico no parece correcto. Revíselo antes de continuar.")
        End If

    End Sub

    Private Sub TxtWeb_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtWeb.Validating
        e.Cancel = Not Data.Validations.Validations.ValidateUrl(Me.TxtWeb.Text)

        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        If e.Cancel Then
            ErrorProvider.SetError(Me.TxtWeb, "El Formato de la dirección Web no parece correcto. Revíselo antes de continuar.")
        End If

    End Sub


    ''' <summary>
    ''' Both grids share this handler, and the late-bound sender picks the grid whose cell just
    ''' passed validation.
    ''' </summary>
    Private Sub CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvPersonas.CellValidated, DgvContactos.CellValidated
        sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvPersonas_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvPersonas.CellValidating
        ' Only the e-mail column is checked. Cancelling keeps the cell in edit mode until a valid
        ' address is entered.
        If e.ColumnIndex = Me.ClContactoMail.ColumnIndex Then
            If Not Data.Validations.Validations.ValidateEmail(e.NewValue) Then
                Me.DgvPersonas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Formato del Correo electrónico no parece correcto. Revíselo antes de continuar."
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DgvPersonas_CellButtonClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DgvPersonas.CellButtonClick
        If e.ColumnIndex = Me.ClContactoMail.ColumnIndex Then
            ' The address is read from the grid's current row and column rather than from e's
            ' indices. It is used only when non-empty and valid, and then opened through a mailto:
            ' link.
            Dim sMail As String = Me.DgvPersonas.Rows(Me.DgvPersonas.Row).Cells(Me.DgvPersonas.Column).Value
            If sMail <> String.Empty Then
                If Data.Validations.Validations.ValidateEmail(sMail) Then
                    Process.Start("mailto:" + sMail)
                End If
            End If
        End If
    End Sub

    Private Sub DgvPersonas_CellValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvPersonas.CellValidationFails

        If (e.FailReason = ValidationFailsReason.IsNull) Then
            Me.DgvPersonas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar el nombre del contacto."
        End If

    End Sub

    Private Sub DgvPersonas_RowValidating(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvPersonas.RowValidating

        Dim iColMail As Integer = Me.ClContactoMail.ColumnIndex

        ' Row validation checks the e-mail again but never cancels, so a row can be left with its
        ' cell still marked. The new-row placeholder always has its mark cleared.
        If Not Me.DgvPersonas.Rows(e.RowIndex).IsNewRow Then
            If Not Data.Validations.Validations.ValidateEmail(Me.DgvPersonas.Rows(e.RowIndex).Cells(iColMail).Value) Then
                Me.DgvPersonas.Rows(e.RowIndex).Cells(iColMail).ErrorText = "El Formato del correo electrónico no parece correcto. Revíselo antes de continuar."
            Else
                Me.DgvPersonas.Rows(e.RowIndex).Cells(iColMail).ErrorText = Nothing
            End If
        Else
            Me.DgvPersonas.Rows(e.RowIndex).Cells(iColMail).ErrorText = Nothing
        End If
    End Sub
#End Region



End Class
End Namespace
