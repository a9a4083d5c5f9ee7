' A dialog for entering a sales invoice's series, number, date and customer. The constructor
' preloads the controls. Changing the date or customer recalculates the series through
' CalculaSerie, which also rewrites the number's prefix. The Validating handler pads the number
' with zeros behind the series. OK closes only after ValidateChildren succeeds, and NumFactura
' then returns the result.
Imports Pribeza

Namespace Movimientos.Ventas.Dialogos
    Public Class DlgDatosFactura

#Region " Variables Globales "

        ''' <summary>
        ''' CalculaSerie reads these as fallbacks when the customer box is empty or yields no
        ''' series, so they are assigned before any control value that can lead to it.
        ''' </summary>
        Private SerieCliente, SerieAlmacen, Almacen As String

#End Region

#Region "New y Dispose"

        Public Sub New(ByVal SerieCliente As String, ByVal SerieAlmacen As String, ByVal Almacen As String, _
                       ByVal Numero As String, ByVal Fecha As Date, ByVal Cliente As String)

            ' Llamada necesaria para Windows Form Designer.
            Me.InitializeComponent()
            Me.Almacen = Almacen
            Me.SerieCliente = SerieCliente
            Me.SerieAlmacen = SerieAlmacen
            ' Añadir cualquier inicialización después de la llamada a InitializeComponent().
            Me.TxtFecha.DateValue = Fecha
            Me.TxtCliente.Text = Cliente
            If Numero <> String.Empty Then
                ' Keeps the series box as long as it is but takes its characters from the number,
                ' e.g. series "A1" and number "B700000042" give series "B7".
                If TxtSerie.Text <> String.Empty Then TxtSerie.Text = Numero.Substring(0, System.Math.Min(TxtSerie.Text.Length, Numero.Length))
                Me.TxtNumero.Text = Numero
            End If
        End Sub

#End Region

#Region "Eventos de Formulario"

        Private Sub TxtSerie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSerie.KeyPress
            ' Both separator keys are swallowed, so the series box never receives them.
            If e.KeyChar = "." Or e.KeyChar = "," Then
                e.Handled = True
                Me.TxtSerie.Text = Me.TxtSerie.Text
            End If
        End Sub

        Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End Sub

        Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
            If Me.ValidateChildren() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End Sub

        ''' <summary>
        ''' Shared by all three boxes, so leaving any of them re-normalises the number. It never
        ''' cancels validation.
        ''' </summary>
        Private Sub TxtNumero_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtSerie.Validating, TxtNumero.Validating, TxtCliente.Validating
            Dim Valor As String = Me.TxtNumero.Text.Trim.Replace(" ", "")
            If Valor <> String.Empty Then
                ' Spaces are removed, the value is zero-padded to ten characters and its leading
                ' characters are replaced by the series. For example, series "B" and number "42"
                ' give "0000000042", then "000000042", then "B000000042".
                Valor = Me.TxtSerie.Text & Valor.PadLeft(10, "0"c).Substring(Me.TxtSerie.Text.Length)
            End If
            Me.TxtNumero.Text = Valor
        End Sub

        Private Sub TxtFecha_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.DateValueChanged
            ' A valid date clears any earlier error before the series is recalculated for that
            ' date.
            Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
            Me.CalculaSerie()
        End Sub
        Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            ' The negative padding draws the icon over the box's right edge instead of beside it.
            Me.ErrorProvider.SetIconPadding(CType(sender, Control), -40)
            Me.ErrorProvider.SetError(CType(sender, Control), "Debe indicar una fecha válida.")
        End Sub

        Private Sub TxtCliente_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCliente.Validated
            Me.ErrorProvider.SetError(CType(sender, Control), String.Empty)
            ' Tag holds the customer text used at the last series calculation, so the series is
            ' recalculated only when the customer actually changed.
            If Me.TxtCliente.Tag <> Me.TxtCliente.Text Then
                Me.CalculaSerie()
            End If
        End Sub
        Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
            Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            Me.ErrorProvider.SetError(CType(sender, Control), "El código de cliente indicado no existe en la base de datos.")
        End Sub

#End Region

#Region " Funciones Privadas "

        Private Sub CalculaSerie()
            ' Without a date nothing is recalculated, and Tag is not updated either.
            If Me.TxtFecha.DateValue.HasValue Then
                Me.TxtCliente.Tag = Me.TxtCliente.Text
                ' Fallback order is customer series, then warehouse, user preference and company.
                ' Each step is used only when the previous one gave an empty string.
                Dim Serie As String = If(Me.TxtCliente.Text <> String.Empty, Me.TClientes.SerieFact, Me.SerieCliente)
                If Serie = "" Then
                    Serie = Me.SerieAlmacen
                End If
                If Serie = "" Then
                    Serie = FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.SerieFacturaVenta
                End If
                If Serie = "" Then
                    Serie = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.SerieFacturaVenta
                End If
                Serie = FENLEREN.Data.Validations.Validations.ResolveSerie(Serie, Me.TxtFecha.DateValue.Value, Me.Almacen, False)
                TxtSerie.Text = Serie
                If Serie <> String.Empty AndAlso Me.TxtNumero.Text <> String.Empty Then
                    ' The number's first characters are overwritten by the new series. For
                    ' example, "C2" over "A1000042" gives "C2000042".
                    TxtNumero.Text = Serie & TxtNumero.Text.Substring(Serie.Length)
                End If
            End If
        End Sub

#End Region

#Region " Propiedades Públicas "

        Public ReadOnly Property NumFactura() As String
            Get
                ' With no number, only the series is returned, followed by a period.
                If Me.TxtNumero.Text <> String.Empty Then
                    Return Me.TxtNumero.Text
                Else
                    Return Me.TxtSerie.Text & "."
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
