Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Tesoreria
Partial Public Class FrmImpuestos

    ' Validation and account search of the tax form, in the way of FrmConfiguracion and FrmCajas.

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The designer leaves the account lookup with no code length, which cuts every code typed to nothing: it takes
        ' the company's, as FrmConciliacionBancaria does.
        TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        ' The length is set before MyBase.OnLoad, so it is already in place when any Load handler
        ' runs.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' This handler is shared by the name box and the sixteen account boxes. Each box loses only
    ''' its own error once it validates.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtCtaCompras.Validated, TxtCtaComprasBI.Validated, TxtCtaComprasEx.Validated, TxtCtaIvaCompras.Validated, TxtCtaIvaNoDed.Validated, TxtCtaIvaRepercutidoBI.Validated, TxtCtaIvaSoportadoBI.Validated, TxtCtaIvaSoportadoEx.Validated, TxtCtaIvaVentas.Validated, TxtCtaReqCompras.Validated, TxtCtaReqVentas.Validated, TxtCtaVentas.Validated, TxtCtaVentasBI.Validated, TxtCtaVentasEx.Validated, TxtCtaVentasRectificativas.Validated, TxtCtaVentasUeRectificativas.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' The name box is named directly here, unlike the account handlers, which act on the
        ' sender.
        ErrorProvider.SetIconPadding(TxtNombre, -20)
        ErrorProvider.SetError(TxtNombre, "Debe indicar un nombre para el tipo de IVA.")
    End Sub

    Private Sub Cta_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtCtaCompras.ValidationFails, TxtCtaComprasBI.ValidationFails, TxtCtaComprasEx.ValidationFails, TxtCtaIvaCompras.ValidationFails, TxtCtaIvaNoDed.ValidationFails, TxtCtaIvaRepercutidoBI.ValidationFails, TxtCtaIvaSoportadoBI.ValidationFails, TxtCtaIvaSoportadoEx.ValidationFails, TxtCtaIvaVentas.ValidationFails, TxtCtaReqCompras.ValidationFails, TxtCtaReqVentas.ValidationFails, TxtCtaVentas.ValidationFails, TxtCtaVentasBI.ValidationFails, TxtCtaVentasEx.ValidationFails, TxtCtaVentasRectificativas.ValidationFails, TxtCtaVentasUeRectificativas.ValidationFails
        ' One message covers all sixteen account boxes. The icon is placed on the box that raised
        ' the failure.
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "La cuenta contable proporcionada no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Lists the accounts that start with the prefix in the box's Tag ("472", "477", "6", "7"...).
    ''' Holding Shift, or a box with no Tag, leaves the box's own search.
    ''' </summary>
    Private Sub Cta_Searching(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles TxtCtaCompras.Searching, TxtCtaComprasBI.Searching, TxtCtaComprasEx.Searching, TxtCtaIvaCompras.Searching, TxtCtaIvaNoDed.Searching, TxtCtaIvaRepercutidoBI.Searching, TxtCtaIvaSoportadoBI.Searching, TxtCtaIvaSoportadoEx.Searching, TxtCtaIvaVentas.Searching, TxtCtaReqCompras.Searching, TxtCtaReqVentas.Searching, TxtCtaVentas.Searching, TxtCtaVentasBI.Searching, TxtCtaVentasEx.Searching, TxtCtaVentasRectificativas.Searching, TxtCtaVentasUeRectificativas.Searching
        Dim T As Pribeza.WinForms.TextBox = DirectCast(sender, Pribeza.WinForms.TextBox)
        ' Exiting before e.Handled is set leaves the search to the box's own default lookup. An
        ' empty Tag string is treated like a missing Tag.
        If Control.ModifierKeys = Keys.Shift OrElse T.Tag Is Nothing OrElse String.IsNullOrEmpty(T.Tag.ToString()) Then Exit Sub

        ' RD is built on the first search and kept for later ones. Only the two range values
        ' change per call, so the filters and columns are added once.
        If RD Is Nothing Then
            RD = New ReportDefinition(CType(Preferences.CurrentConection, IConn), TPgc.TableName, TPgc.Schema)
            RD.AddTextFilter("Desde Cuenta", SearchCondition.MajorOrEqualThan, "ID")
            RD.AddTextFilter("Hasta Cuenta", SearchCondition.MinorOrEqualThan, "ID")
            ' The length filter keeps only accounts whose code has exactly the company's length.
            ' Codes of any other length are left out, even if they fall within the range.
            RD.AddNumericFilter("Longitud de cuenta", SearchCondition.Equals, "LEN(ID)").Result = Preferences.CurrentEmpresa.PgcChars
            RD.AddColumn("ID").Title = "Cuenta"
            RD.AddColumn("Nombre").Title = "Descripción"
        End If

        ' Fields 0 and 1 are the two text filters in the order they were added, "Desde" and
        ' "Hasta". The lower bound is the bare prefix.
        DirectCast(RD.Fields(0), SearchTextField).Result = T.Tag.ToString()
        ' The upper bound pads the prefix with Z up to the code length. For example, Tag "472"
        ' with 9 characters gives the range "472" to "472ZZZZZZ", so a digit code such as
        ' "472000001" falls inside it.
        DirectCast(RD.Fields(1), SearchTextField).Result = T.Tag.ToString().PadRight(Preferences.CurrentEmpresa.PgcChars, "Z"c)
        ' The list opens at the box's top-right corner, converted to screen coordinates. It is
        ' given the text already typed, with this form as owner.
        RD.ToSmallList(T.Text, T.PointToScreen(New Point(T.Width, 0)), Me)

        ' Marking the event handled stops the box from also running its own search.
        e.Handled = True
    End Sub

    Private Sub DgvImpuestos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvImpuestos.CellValidated
        ' Clearing ErrorText removes the mark left by CellValidationFails on that cell.
        DgvImpuestos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvImpuestos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvImpuestos.CellValidationFails
        ' Only the date column gets the date message. A failure in any other column is reported as
        ' a percentage error.
        If e.ColumnIndex = ClFecha.ColumnIndex Then
            DgvImpuestos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar la fecha desde la que se aplican los porcentajes o eliminar la fila."
        Else
            DgvImpuestos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un porcentaje válido o eliminar la fila."
        End If
    End Sub

End Class
End Namespace
