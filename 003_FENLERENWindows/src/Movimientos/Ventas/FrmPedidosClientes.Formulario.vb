' Customer-order editing window, shown as part of the form class: the constructor tailors the
' article grid and lookups to the current company's preferences and builds the BasesGenerator that
' works out tax bases from the grid columns. Before saving, OnDBBeforeSave checks lines, advances
' and the Canary Islands VAT rules, cancelling on the first failure. After the header row is
' written, OnDBAfterSave stores the dependent data through Bases.Save in the same transaction.
' Function keys and postal-code searches are routed to the matching toolbar commands, and
' validation failures show icons through ErrorProvider.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Almacen

Namespace Movimientos.Ventas
Partial Public Class FrmPedidosClientes
    Inherits Components.BaseWindow

    Protected Friend WithEvents TxtTotalPortes As Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As Windows.BaseControls.TotalsTitle

    Protected WithEvents Bases As BasesGenerator
    Protected WithEvents PrintHelper As New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente)

    ''' <summary>
    ''' True only when every shipping field still equals the value held in the Tag of its billing
    ''' counterpart. The first mismatch returns False: with TxtDomicilio.Tag = "X" and
    ''' TxtDomicilioEnvio.Text = "Y", the other fields are never compared.
    ''' </summary>
    Protected Overridable ReadOnly Property CopiarDireccion() As Boolean
        Get
            Return If(Not TxtDomicilioEnvio.Text.Equals(TxtDomicilio.Tag), False, If(Not TxtCodPostalEnvio.Text.Equals(TxtCodPostal.Tag), False, If(Not CmbPoblacionEnvio.Text.Equals(CmbPoblacion.Tag), False, If(Not CmbProvinciaEnvio.Text.Equals(CmbProvincia.Tag), False, If(Not CmbPaisEnvio.IdValue.Equals(CmbPais.Tag), False, True)))))
        End Get
    End Property


    Public Sub New()
        Me.AvoidCallStack = False

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Stops here inside the Visual Studio designer, so no company preferences or database
        ' tables are read at design time.
        If ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime Then Return

        ' Agrega cualquier inicialización después de la llamada a InitializeComponent().
        ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

        ' Tells BasesGenerator which grid columns hold article, amount, net, unit of measure,
        ' units, VAT and cost, so it can compute the order's bases from the rows.
        Dim RequiredValues As New BasesRequiredValues With {
            .DGV = Me.DgvArticulos,
            .ClArticulo = Me.ClArticulo,
            .ClImporte = Me.ClImporte,
            .ClNeto = Me.ClNeto,
            .ClUdMedida = Me.ClUndMedida,
            .ClUnidades = Me.ClUds,
            .ClIva = Me.ClIVA,
            .ClCoste = Me.ClCoste}
        Me.Bases = New BasesGenerator(BasesGenerator.TipoDocumento.Pedido, RequiredValues)

        Me.TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
        Me.TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
        Me.ClUds.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        CType(Me.ClUds.SummaryCell, DGVNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        Me.ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta
        ' Discount columns follow the company's number of sales discounts: DescuentosVenta = 2
        ' shows Dto1 and Dto2 and hides Dto3.
        Me.ClDto3.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 3
        Me.ClDto2.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 2
        Me.ClDto1.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 1
        Me.ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
        Me.ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        Me.ClNombreAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        Me.ClMrgNeto.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
        Me.ClMrgPmp.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
        ' Empty-string Tags give CopiarDireccion a value to compare against, so empty shipping
        ' text fields match instead of being compared with Nothing.
        Me.TxtDomicilio.Tag = String.Empty
        Me.TxtCodPostal.Tag = String.Empty
        Me.CmbPoblacion.Tag = String.Empty
        Me.CmbProvincia.Tag = String.Empty
        Me.CmbPais.Tag = String.Empty
        ' Banks and countries come from the "Main" schema; periods, taxes and units of measure
        ' come from the current company schema.
        Me.CmbBanco.LoadTable("Main", "Bancos", "Nombre")
        Me.CmbPeriodo.LoadTable(Preferences.CurrentSchema, "Periodos", "Nombre")
        Me.CmbPais.LoadTable("Main", "Paises", "Nombre")
        Me.CmbPaisEnvio.LoadTable("Main", "Paises", "Nombre")
        Me.CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")
        Me.ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        Cache.Plantillas.CachePlantillas.TemplateToToolStrip(Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente, Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail)

        Me.IDTextBox.Select()
    End Sub

    Protected Overrides Sub OnDBBeforeSave(ByVal e As DBSaveEventArgs)
        ' A count of 1 is only the grid's new-row placeholder, which the later loop skips through
        ' IsNewRow, so the order has no real detail lines.
        If Me.DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("El Pedido de venta debe contener alguna línea de detalle antes de ser grabado.")
            e.Cancel = True
            Return
        Else
            ' Totals are recalculated first so the net total compared below reflects the current
            ' lines.
            Me.CalculaTotales()
            ' Rejects the save when SameSign reports differing signs for the net total and the
            ' advance, or when RelativeBigger holds for the pair.
            If Not Data.Math.Math.SameSign(TxtLiquido.Value.Value, TxtAnticipo.Value.Value) OrElse Data.Math.Math.RelativeBigger(TxtLiquido.Value.Value, TxtAnticipo.Value.Value) Then
                MessageBox.Show("No puede guardar un pedido cuyos anticipos sean superiores al valor del pedido", "Imposible guardar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Return
            End If
        End If

        ' Comprobar que no quedan mercancías y servicios mezclados en pedidos emitidos para ventas canarias
        If CType(Me.CmbRegimenIva.SelectedIndex, Data.Maestros.Clientes.RegimenesDeIva) = Data.Maestros.Clientes.RegimenesDeIva.Canarias Then
            ' El pedido es para canarias emitido desde la peninsula.

            'Comprobar que no queden servicios (no tienen control de stock) mezclados con bienes (tienen control de stock)
            Dim ControlaStock As Boolean? = Nothing, IDX As Integer = Me.ClArticulo.ColumnIndex
            For Each fila As DGVRow In Me.DgvArticulos.Rows
                If Not fila.IsNewRow Then
                    If ControlaStock Is Nothing Then ControlaStock = Data.Cache.Cache.Articulos.ControlaStock(CStr(fila.Cells(IDX).Value))
                    If ControlaStock.Value <> Data.Cache.Cache.Articulos.ControlaStock(CStr(fila.Cells(IDX).Value)) Then
                        MessageBox.Show("Está mezclando bienes y servicios en una venta a las islas canarias desde la península. " &
                                        "Esto no está permitido con la legislación fiscal actual. " &
                                        "Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        e.Cancel = True
                        Return
                    End If
                End If
            Next

            'Comprobar que los portes (si tienen) que no sean servicios
            If ControlaStock IsNot Nothing Then
                'Si se ha detectado algún bien en el pedido
                If ControlaStock.Value Then
                    ' (Advertencia) Comprobar si queda algún servicio (portes) mezclado con bienes
                    Dim tPort As TiposDePortes = CType(Me.CmbTipoPortes.SelectedIndex, TiposDePortes)
                    ' Comparing a nullable value yields Nothing when no freight amount is set, so
                    ' hayPortes is three-valued.
                    Dim hayPortes As Boolean? = Me.TxtPortes.Value <> 0
                    If hayPortes Is Nothing OrElse hayPortes Then
                        ' Only freight included in the sale or charged to the customer with
                        ' payment counts as a billed service here.
                        If tPort = TiposDePortes.IncluidosVenta OrElse tPort = TiposDePortes.PorCuentaDelClienteConPago Then
                            ' Warns only when a freight amount actually exists; a Nothing amount
                            ' passes this check.
                            If hayPortes IsNot Nothing Then
                                MessageBox.Show("Está mezclando bienes con portes (que son servicios) en una venta a las islas canarias desde la península. " &
                                                "Esto no está permitido con la legislación fiscal actual. " &
                                                "Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                e.Cancel = True
                                Return
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached only when every check passed, because each failing check cancels and returns
        ' first.
        MyBase.OnDBBeforeSave(e)
    End Sub
    Protected Overrides Sub OnDBAfterSave(ByRef e As DBSaveEventArgs)
        ' Realiza la inserción o actualización de datos en todas las tablas afectadas
        e.Cancel = Not Bases.Save(Me.TPedCli, e.Transaction)
        ' A failed Bases.Save cancels the save, and the connection's last error text is shown. The
        ' base handler is still called with the cancelled arguments.
        If e.Cancel Then MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbCrLf & Preferences.CurrentConection.LastErrorMsg.Message,
                "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        MyBase.OnDBAfterSave(e)
    End Sub

    Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As SearchReadyEventArgs) Handles TArticulos.SearchReady
        Dim Tarifa As String = Me.TxtTarifa.Text
        ' Tariff resolution: the order's own tariff, else the delegation's tariff when a
        ' delegation is entered, else the customer's tariff. An empty order tariff with delegation
        ' "01" uses TDelegaciones.Tarifa.
        If Tarifa = String.Empty And Me.TxtDelegacion.Text <> String.Empty Then Tarifa = Me.TDelegaciones.Tarifa
        If Tarifa = String.Empty Then Tarifa = Me.TClientes.Tarifa
        ' The two search variables receive the tariff and the warehouse as SQL literals, and
        ' RegenerateSQL rebuilds the article lookup query with them.
        e.Variables(0) = DbFieldText.ToSqlString(Tarifa)
        e.Variables(1) = DbFieldText.ToSqlString(Me.TxtAlmacen.Text)
        e.RegenerateSQL()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' KeyEventArgs splits keyData into KeyCode and the Control modifier for the tests below.
        Dim e As New System.Windows.Forms.KeyEventArgs(keyData)
        ' F3 acts on context: it opens the postal-code search or the IBAN editor, depending on the
        ' focused control.
        If e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is Me.TxtCodPostal Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(Me.CmdSearchPobla, System.EventArgs.Empty)
        ElseIf e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is Me.TxtCodPostalEnvio Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPoblacionEnvio_Click(Me.CmdSearchPoblacionEnvio, System.EventArgs.Empty)
        ElseIf e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is Me.CmbIBAN Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdEditaIBAN_Click(Me.CmdEditaIBAN, System.EventArgs.Empty)
        ElseIf e.KeyCode = Keys.F7 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdPrintPreview.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdPrint.PerformButtonClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F5 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.TsAlbaran.PerformClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdSendMail.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdExportPDF.PerformButtonClick()
        End If

        ' Returning True consumes the key; unhandled keys go to the base form's processing.
        If e.Handled Then Return True Else Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Protected Overrides Sub OnDBSearch(ByVal e As System.ComponentModel.HandledEventArgs)
        ' When a postal-code box has focus, CmdSearchPobla.Tag records which address started the
        ' search, "Normal" or "Envío", before the shared TPoblaciones search runs.
        If Me.TxtCodPostal.Focused Then
            e.Handled = True
            CmdSearchPobla.Tag = "Normal"
            Me.TPoblaciones.Search()
        ElseIf Me.TxtCodPostalEnvio.Focused Then
            e.Handled = True
            CmdSearchPobla.Tag = "Envío"
            Me.TPoblaciones.Search()
        End If
        ' The base handler runs even after this form has marked the search as handled.
        MyBase.OnDBSearch(e)
    End Sub
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        ' On each record load, related documents are loaded first, then margins are calculated and
        ' sale prices coloured, before the base handler runs.
        Me.LoadDocuments()
        Me.CalculaMargenes()
        Me.ColoreaPreciosVenta()
        MyBase.OnDBLoadFields(e)
    End Sub

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFecha.Validated, TxtTarifa.Validated, TxtCliente.Validated, TxtDelegacion.Validated, TxtFPago.Validated, TxtVendedor.Validated, TxtNombre.Validated, TxtAlmacen.Validated, TxtTransportista.Validated
        ' Removes the error icon once the field validates, so earlier failures do not persist.
        Me.ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub
    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            ' A negative padding of -20 draws the icon 20 pixels back over the control's right
            ' edge.
            Me.ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            Me.ErrorProvider.SetError(Me.TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub
    Private Sub TxtDelegacion_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
        ' Padding is set for every failure reason, but a message appears only for a required-field
        ' failure or a missing-delegation relation failure.
        Me.ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            Me.ErrorProvider.SetError(Me.TxtDelegacion, "El Código de Delegación es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.RelationError Then
            Me.ErrorProvider.SetError(Me.TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
        End If
    End Sub

End Class
End Namespace
