' Sets up the customer window and holds the validation handlers for its fields. At run time only,
' the constructor merges the toolbars and flags key and filter fields on the detail tables. It
' then sizes the article-code and account fields from the current company's preferences, fills the
' lookup combos and restores the user's chart settings. Each Validating or ValidationFails handler
' below shows an icon and message through ErrorProvider, or through WarningProvider for the NIF.
' ClearErrorText removes the ErrorProvider message once the control passes validation. Handlers
' that set e.Cancel keep focus on the field until the value is accepted.
Imports Pribeza.Data
Imports Pribeza.Windows
Imports Pribeza.WinForms
Imports Pribeza.Validations
Imports FENLEREN.Components
Imports FENLEREN.Security
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Validations.Validations
Imports FENLEREN.Data.Maestros
Imports FENLEREN.SII
Imports System.Windows.Forms.DataVisualization.Charting
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Maestros.Clientes
    Partial Public Class FrmClientes
        Inherits BaseWindow

        ''' <summary>
        ''' WithEvents lets Handles clauses in any part of this partial class bind to these list
        ''' views, titles and column headers.
        ''' </summary>
        Protected Friend WithEvents TbpReservas As System.Windows.Forms.TabPage
        Protected Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents LvDetalleReservas As FENLEREN.Windows.BaseControls.ListView
        Protected Friend WithEvents ClDtRsvImporte As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClDtRsvPrecio As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClDtRsvDto As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents LvReservas As FENLEREN.Windows.BaseControls.ListView
        Protected Friend WithEvents ClRsvNumero As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClRsvFecha As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClRsvVendedor As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClRsvImporte As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClRsvAnticipo As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents LblReservas As FENLEREN.Windows.BaseControls.DgvTitle
        Protected Friend WithEvents LbDetalleReservas As FENLEREN.Windows.BaseControls.DgvTitle
        Protected Friend WithEvents LvTickets As FENLEREN.Windows.BaseControls.ListView
        Protected Friend WithEvents ClTksReserva As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClTksFecha As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClTksVendedor As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClTksImporte As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClTksPendiente As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents TbpRecibosEntregas As System.Windows.Forms.TabPage
        Protected Friend WithEvents ClDtRsvArticulo As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClDtRsvDescripcion As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClDtRsvCantidad As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClTksReferencia As System.Windows.Forms.ColumnHeader
        Protected Friend WithEvents ClRsvFechaTicket As System.Windows.Forms.ColumnHeader

        Sub New()

            ' Llamada necesaria para el Diseñador de Windows Forms.
            InitializeComponent()

            ' Everything below reads Preferences and loads tables, so this check lets the designer
            ' create the form without running that code.
            If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
                ' Merges the items of SecondaryStrip into MainStrip, so the form's commands appear
                ' in a single toolbar.
                ToolStripManager.Merge(SecondaryStrip, MainStrip)

                With TContactos
                    ' Only TContactos gets the foreign-key flags; the four tables below set just
                    ' the Delegacion filter flag.
                    .FieldCollection("Cliente").IsForeignKey = True
                    .FieldCollection("Delegacion").IsForeignKey = True
                    ' This grid and the four below hold the customer's own lines (Delegacion NULL), not its branches' (DlgDelegaciones).
                    .FieldCollection("Delegacion").IsFilter = True
                End With
                TTarifasCliente.FieldCollection("Delegacion").IsFilter = True
                TDtosCliente.FieldCollection("Delegacion").IsFilter = True
                TVacaciones.FieldCollection("Delegacion").IsFilter = True
                THorarios.FieldCollection("Delegacion").IsFilter = True

                'ClArtículosArticulo
                ClArtículosArticulo.AutoFill = Preferences.CurrentEmpresa.CdArFixed
                ' The grid column and TArticulos take the same two company settings, so both agree
                ' on the article code length. For example, a CdArChars of 6 caps typed codes at 6
                ' characters.
                ClArtículosArticulo.MaxLenght = CInt(Preferences.CurrentEmpresa.CdArChars)
                TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
                TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
                'Para el precio de los artículos
                ClArticulosCantidad.ReadOnly = Not Preferences.CurrentEmpresa.PrecioPorCantidad
                ClArticulosPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta

                'Tamaño de las Cuentas Contables (PGC)
                TPGC.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
                TxtCuentaCliente.MaxLength = CInt(Preferences.CurrentEmpresa.PgcChars)
                TxtCuentaEfectos.MaxLength = CInt(Preferences.CurrentEmpresa.PgcChars)
                TxtCuentaIRPF.MaxLength = CInt(Preferences.CurrentEmpresa.PgcChars)
                TxtContrapartida.MaxLength = CInt(Preferences.CurrentEmpresa.PgcChars)
                ' AutoFill is forced on for all four account boxes, whatever the article-code
                ' setting is.
                TxtCuentaCliente.AutoFill = True
                TxtCuentaEfectos.AutoFill = True
                TxtCuentaIRPF.AutoFill = True
                TxtContrapartida.AutoFill = True

                ' Countries, banks and risk companies load from the "Main" schema, while the other
                ' combos use Preferences.CurrentSchema.
                CmbPais.LoadTable("Main", "Paises", "Nombre")
                CmbTarjetaDto.LoadTable(Preferences.CurrentSchema, "TarjetasDescuento", "Nombre")
                CmbPeriodoFact.LoadTable(Preferences.CurrentSchema, "Periodos", "Nombre")
                ClBanco.LoadTable("Main", "Bancos", "Nombre")
                TxtRiesgoCompañia.LoadTable("Main", "CompañiasRiesgo", "Nombre")

                ' One SearchNumericField is reused for all four template combos. Each LoadTable
                ' call must follow the Result assignment for its own template type, otherwise that
                ' combo is filtered by the previous type.
                Dim frCombos As New SearchNumericField("Tipo", SearchCondition.Igual, "Tipo")
                frCombos.Result = CType(Data.Maestros.Otros.TipoPlantillas.PresupuestoDeVenta, Decimal?)
                CmbPlantillaPresupuesto.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", frCombos)
                frCombos.Result = CType(Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente, Decimal?)
                CmbPlantillaPedido.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", frCombos)
                frCombos.Result = CType(Data.Maestros.Otros.TipoPlantillas.AlbaranDeVenta, Decimal?)
                CmbPlantillaAlbaran.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", frCombos)
                frCombos.Result = CType(Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta, Decimal?)
                CmbPlantillaFactura.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", frCombos)

                ' The initial year defaults to the current year. The years to compare and the
                ' chart content, style and 3D options come from the current user's saved
                ' preferences.
                TxtEjercicioInicial.Value = CType(Today.Year, Decimal?)
                TxtEjerciciosAComparar.Value = CType(Preferences.CurrentUser.ChartYears, Decimal?)
                RbgChartContent.SelectedIndex = Preferences.CurrentUser.ChartValue
                RbgChartStyle.SelectedIndex = Preferences.CurrentUser.ChartStyle
                ChkChart3D.Checked = Preferences.CurrentUser.Chart3D
                ' Every MainChart setting is guarded by ConGrafico, so when it is False the chart
                ' is never touched here.
                If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Inclination = Preferences.CurrentUser.ChartInclination
                If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Rotation = Preferences.CurrentUser.ChartRotation

                ' Starts the grouping combo on its first option.
                CmbAgrupar.SelectedIndex = 0
                ' An X interval of 1.0 labels every category instead of letting the chart skip
                ' some. The Y axis picks its own interval from a variable number of steps.
                If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisX.Interval = 1.0
                If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisY.IntervalAutoMode = IntervalAutoMode.VariableCount
            End If
        End Sub

        ''' <summary>
        ''' Validated is raised only when Validating wasn't cancelled, so this clears the error left
        ''' by a failed attempt once the field is accepted. It touches only ErrorProvider, so the
        ''' NIF warning on WarningProvider is left alone.
        ''' </summary>
        Private Sub ClearErrorText(sender As Object, e As EventArgs) _
            Handles TxtNombre.Validated,
                    TxtZona.Validated,
                    TxtVendedor.Validated,
                    TxtTransporte.Validated,
                    TxtSector.Validated,
                    TxtSubSector.Validated,
                    TxtTarifa.Validated,
                    TxtGrupoFact.Validated,
                    TxtFormaPago.Validated,
                    TxtNIF.Validated,
                    TxtEmail.Validated,
                    TxtEmailFact.Validated,
                    TxtWeb.Validated,
                    TxtTarjetaNumero.Validated,
                    TxtTarjetaCVC.Validated,
                    TxtOficinaContable.Validated,
                    TxtUnidadTramitadora.Validated,
                    TxtOrganoGestor.Validated,
                    TxtOrganoProponente.Validated,
                    TxtCuentaCliente.Validated,
                    TxtCuentaEfectos.Validated,
                    TxtCuentaIRPF.Validated,
                    TxtContrapartida.Validated

            ' Passing Nothing removes the icon and the tooltip message for that control.
            ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
        End Sub
#Region "Validations"

#Region "Datos Generales"
        ''' <summary>
        ''' Reached when the name field's own validation rejects the value. The handler only
        ''' supplies the message.
        ''' </summary>
        Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtNombre.ValidationFails

            ' A negative padding draws the icon inside the control's bounds rather than beside it.
            ' Every handler in this file uses the same -20.
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Cliente.")
        End Sub

        ''' <summary>
        ''' One handler serves both e-mail boxes, so the text is read from sender rather than from a
        ''' named control. The message is set only on failure, and ClearErrorText removes it after a
        ''' later success.
        ''' </summary>
        Private Sub TxtEmail_Validating(sender As Object, e As ComponentModel.CancelEventArgs) _
            Handles TxtEmail.Validating, TxtEmailFact.Validating

            e.Cancel = Not ValidateEmail(sender.Text)
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)

            If e.Cancel Then
                ErrorProvider.SetError(DirectCast(sender, Control),
                                       "El Formato del correo electronico no parece correcto. Revíselo antes de continuar.")
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as the e-mail check, but for the single web address box.
        ''' </summary>
        Private Sub TxtWeb_Validating(sender As Object, e As ComponentModel.CancelEventArgs) _
            Handles TxtWeb.Validating

            e.Cancel = Not ValidateUrl(TxtWeb.Text)
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)

            If e.Cancel Then
                ErrorProvider.SetError(TxtWeb,
                                       "El Formato de la dirección Web no parece correcto. Revíselo antes de continuar.")
            End If
        End Sub

        ''' <summary>
        ''' Raised when the typed zone code has no match. The handler only supplies the message.
        ''' </summary>
        Private Sub TxtZona_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtZona.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(TxtZona, "El Código de Zona que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' Same as the zone handler, for the salesperson code.
        ''' </summary>
        Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtVendedor.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' Same as the zone handler, for the carrier code.
        ''' </summary>
        Private Sub TxtTransporte_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtTransporte.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(DirectCast(sender, Control), "El Código de Transportista que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' Sector and subsector share this handler, so both show the same message.
        ''' </summary>
        Private Sub TxtSectorActiv_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtSubSector.ValidationFails, TxtSector.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(DirectCast(sender, Control), "El Código de Sector que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' Same as the zone handler, for the rate code.
        ''' </summary>
        Private Sub TxtTarifa_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtTarifa.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' An empty card number is accepted. Only a non-empty one is checked, and e.Cancel is only
        ''' ever set to True here, never reset.
        ''' </summary>
        Private Sub TxtTarjetaNumero_Validating(sender As Object, e As ComponentModel.CancelEventArgs) _
            Handles TxtTarjetaNumero.Validating

            If TxtTarjetaNumero.Text <> String.Empty AndAlso Not ValidateCreditCard(TxtTarjetaNumero.Text) Then
                ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
                ErrorProvider.SetError(DirectCast(sender, Control), "El número de tarjeta insertado no es válido.")
                e.Cancel = True
            End If
        End Sub
        Private Sub TxtTarjetaCVC_Validating(sender As Object, e As ComponentModel.CancelEventArgs) _
            Handles TxtTarjetaCVC.Validating

            ' A non-empty CVC must be exactly 3 characters, all digits. For example, "12a" has 3
            ' characters but fails AreDigits, while "1234" fails the length test.
            If TxtTarjetaCVC.Text <> String.Empty AndAlso (TxtTarjetaCVC.TextLength <> 3 OrElse Not TxtTarjetaCVC.Text.AreDigits) Then
                ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
                ErrorProvider.SetError(DirectCast(sender, Control), "El CVC de la tarjeta debe estar compuesto por 3 números.")
                e.Cancel = True
            End If
        End Sub

        ''' <summary>
        ''' Same as the zone handler, for the billing group code.
        ''' </summary>
        Private Sub TxtGrupoFact_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtGrupoFact.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(DirectCast(sender, Control), "El Código de Grupo de Facturación que ha indicado no existe en la base de datos.")
        End Sub
        ''' <summary>
        ''' Same as the zone handler, for the payment method code.
        ''' </summary>
        Private Sub TxtFormaPago_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtFormaPago.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(DirectCast(sender, Control), "El Código de la forma de pago que ha indicado no existe en la base de datos.")
        End Sub

#End Region

#Region "Datos Impositivos"
        ''' <summary>
        ''' The text is first normalised by CalculaNIF and written back, and the duplicate check
        ''' runs on that normalised value with the current record's ID. e.Cancel is never set and
        ''' WarningProvider is used, so a duplicate or empty NIF warns without blocking. Because the
        ''' duplicate test runs first, its message wins over the empty-NIF message.
        ''' </summary>
        Private Sub TxtNIF_Validating(sender As Object, e As ComponentModel.CancelEventArgs) _
            Handles TxtNIF.Validating

            TxtNIF.Text = CalculaNIF(TxtNIF.Text)
            If TClientes.NifDuplicado(TxtNIF.Text, IDTextBox.Text) Then
                WarningProvider.SetIconPadding(DirectCast(sender, Control), -20)
                WarningProvider.SetError(DirectCast(sender, Control), "El NIF/DNI que ha proporcionado se encuentra duplicado.")
            ElseIf String.IsNullOrEmpty(TxtNIF.Text.Trim) Then
                WarningProvider.SetIconPadding(DirectCast(sender, Control), -20)
                WarningProvider.SetError(DirectCast(sender, Control),
                                         $"No ha proporcionado un NIF/DNI.{vbCrLf}Esta campo es de obligado cumplimiento para la emisión de facturas y la presentación de los correspondientes modelos fiscales.")
            Else
                ' Clears the warning here, because ClearErrorText only clears ErrorProvider.
                WarningProvider.SetError(DirectCast(sender, Control), Nothing)
            End If
        End Sub

        ''' <summary>
        ''' The four administrative-centre code boxes share one handler and one message.
        ''' </summary>
        Private Sub CentroAdmin_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
            Handles TxtOficinaContable.ValidationFails, TxtUnidadTramitadora.ValidationFails,
                    TxtOrganoGestor.ValidationFails, TxtOrganoProponente.ValidationFails

            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            ErrorProvider.SetError(DirectCast(sender, Control), "El código del centro administrativo que ha proporcionado no es válido")
        End Sub
#End Region

#End Region

    End Class
End Namespace
