Imports System.ComponentModel
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Contabilidad.Inmovilizado
Public Class FrmFichaInmovilizado

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        If Not LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            ' The three account boxes share TPgc and take the company's account length.
            TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars
            TxtCuentaAmortizacion.MaxLength = Preferences.CurrentEmpresa.PgcChars
            TxtCuentaGasto.MaxLength = Preferences.CurrentEmpresa.PgcChars
            AddAmortizacion()
        End If

    End Sub

#Region "Validacion"

    ''' <summary>
    ''' Removes the message set on failure once the control validates.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtNaturaleza.Validated, TxtGrupo.Validated, TxtTablaAmortizacion.Validated, TxtCuenta.Validated, TxtCuentaAmortizacion.Validated, TxtCuentaGasto.Validated, TxtProveedor.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            ' Negative padding draws the icon inside the box's right edge; a 16-pixel icon gives -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de elemento de inmovilizado.")
        End If
    End Sub

    Private Sub TxtRelacion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNaturaleza.ValidationFails, TxtGrupo.ValidationFails, TxtTablaAmortizacion.ValidationFails, TxtCuenta.ValidationFails, TxtCuentaAmortizacion.ValidationFails, TxtCuentaGasto.ValidationFails, TxtProveedor.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El Código que ha indicado no existe en la base de datos.")
    End Sub

#End Region

#Region "Amortización"

    ' The depreciation of the asset, shown beside its values: the yearly charge (the base, purchase value less
    ' residual value, by the coefficient), what is depreciated by the close of the current year (or by the
    ' retirement date), counted in months from the month of entry, and the net book value left.
    Private ReadOnly TxtAmortizacionAnual As New BaseControls.NumericTextBox With {.Name = "TxtAmortizacionAnual", .DataBaseField = Nothing, .Decimals = 2, .ReadOnly = True, .Dock = DockStyle.Fill}
    Private ReadOnly TxtAmortizacionAcumulada As New BaseControls.NumericTextBox With {.Name = "TxtAmortizacionAcumulada", .DataBaseField = Nothing, .Decimals = 2, .ReadOnly = True, .Dock = DockStyle.Fill}
    Private ReadOnly TxtValorNeto As New BaseControls.NumericTextBox With {.Name = "TxtValorNeto", .DataBaseField = Nothing, .Decimals = 2, .ReadOnly = True, .Dock = DockStyle.Fill}

    Private Sub AddAmortizacion()
        For Each Par In {(9, "Amortización anual", TxtAmortizacionAnual), (10, "Amortización acumulada", TxtAmortizacionAcumulada), (11, "Valor neto contable", TxtValorNeto)}
            Dim Fila As New TableLayoutPanel With {.ColumnCount = 2, .RowCount = 1, .Dock = DockStyle.Fill, .Margin = New Padding(0)}
            Fila.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 140))
            Fila.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100))
            Fila.Controls.Add(New System.Windows.Forms.Label With {.Text = Par.Item2, .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleRight}, 0, 0)
            Fila.Controls.Add(Par.Item3, 1, 0)
            TableLayoutPF.Controls.Add(Fila, 2, Par.Item1)
            TableLayoutPF.SetColumnSpan(Fila, 2)
        Next
    End Sub

    Private Sub CalculaAmortizacion(sender As Object, e As EventArgs) Handles TxtValorAdquisicion.ValueChanged, TxtValorResidual.ValueChanged, TxtCoeficiente.ValueChanged, TxtFechaAlta.DateValueChanged, TxtFechaBaja.DateValueChanged
        Dim Base As Decimal = If(TxtValorAdquisicion.Value, 0D) - If(TxtValorResidual.Value, 0D)
        Dim Anual As Decimal = Math.Round(Base * If(TxtCoeficiente.Value, 0D) / 100D, 2)
        Dim Acumulada As Decimal = 0D
        If TxtFechaAlta.DateValue.HasValue Then
            Dim Hasta As Date = New Date(Preferences.CurrentEjercicio, 12, 31)
            If TxtFechaBaja.DateValue.HasValue AndAlso TxtFechaBaja.DateValue.Value < Hasta Then Hasta = TxtFechaBaja.DateValue.Value
            Dim Meses As Integer = (Hasta.Year - TxtFechaAlta.DateValue.Value.Year) * 12 + Hasta.Month - TxtFechaAlta.DateValue.Value.Month + 1
            If Meses > 0 Then Acumulada = Math.Min(Base, Math.Round(Anual * Meses / 12D, 2))
        End If
        TxtAmortizacionAnual.Value = Anual
        TxtAmortizacionAcumulada.Value = Acumulada
        TxtValorNeto.Value = If(TxtValorAdquisicion.Value, 0D) - Acumulada
    End Sub

    ''' <summary>The coefficient of the depreciation table chosen, when the asset has none of its own.</summary>
    Private Sub TxtTablaAmortizacion_Validated(sender As Object, e As EventArgs) Handles TxtTablaAmortizacion.Validated
        If If(TxtCoeficiente.Value, 0D) <> 0D OrElse String.IsNullOrEmpty(TxtTablaAmortizacion.Text) Then Exit Sub
        If TTablasAmortizacion.Read(TxtTablaAmortizacion.Text) AndAlso TTablasAmortizacion.Found Then TxtCoeficiente.Value = TTablasAmortizacion.Coeficiente
    End Sub

#End Region

End Class
End Namespace
