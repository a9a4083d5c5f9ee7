Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Clientes.Clientes
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.TPV

Namespace Maestros.Clientes
Partial Public Class FrmClientes
    Inherits BaseWindow

#Region " Eventos"

    ''' <summary>
    ''' Shared handler for the four account-code boxes: when one fails validation, the error icon is
    ''' attached to the box that raised the event, with a negative padding of 20 so the icon sits
    ''' inside the control's right edge rather than beside it.
    ''' </summary>
    Private Sub TxtCuentaContable_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCuentaCliente.ValidationFails, TxtCuentaEfectos.ValidationFails, TxtCuentaIRPF.ValidationFails, TxtContrapartida.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El Código de cuenta que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Runs after a client record is read: it fills the title and the card and web fields that are
    ''' copied by hand, points the delegations table at the loaded client, refreshes the document
    ''' lists, and only then hands over to the base load.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)

        'Mostramos en el Label superior izquierdo el Nombre que hemos asignado al cliente
        LblTitulo.Text = String.Format("{0}: {1}", TClientes.ID, TClientes.NombreFiscal)

        TxtTarjetaCVC.Text = TClientes.TarjetaCVC
        TxtTarjetaNumero.Text = TClientes.TarjetaNumero
        TxtPasswordWeb.Text = TClientes.PasswordWeb

        ' The client ID is set on the delegations table before it is cleared, so the cleared table
        ' is already tied to the client now on screen.
        TDelegaciones.Cliente = TClientes.ID
        TDelegaciones.Clear()

        LoadDocuments()

        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' The card number and web password are copied from their boxes into TClientes before the base
    ''' save runs. The CVC is always written as an empty string, whatever its box holds.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
        TClientes.TarjetaCVC = String.Empty
        TClientes.TarjetaNumero = TxtTarjetaNumero.Text
        TClientes.PasswordWeb = TxtPasswordWeb.Text

        MyBase.OnDBSaveFields(e)
    End Sub

    Private Sub MainTab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MainTab.SelectedIndexChanged
        LoadDocuments()
    End Sub

    ''' <summary>
    ''' Fires on every keystroke in first name or either surname. It rebuilds the fiscal name from
    ''' the three parts and refreshes the title from the ID box text, not from TClientes.ID, so the
    ''' title tracks unsaved edits.
    ''' </summary>
    Private Sub ActualizarFiscal(sender As Object, e As System.EventArgs) Handles TxtApellido2.TextChanged, TxtApellido1.TextChanged, TxtNombre.TextChanged
        'Creamos un nuevo nombre fiscal en función de lo que hemos introducido en los apartados de Nombre, Apellido1 y Apellido2
        TxtFiscal.Text = Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
        'Mostramos en el Label superior izquierdo el Nombre que hemos asignado al cliente
        Me.LblTitulo.Text = String.Format("{0}: {1}", Me.IDTextBox.Text, TxtFiscal.Text)
    End Sub

    Private Sub TxtCP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCP.KeyDown
        'Control de teclas rápidas.
        Select Case e.KeyCode
            Case Keys.F3 'Buscar poblaciones
                ' Marking the key handled and suppressing it keeps F3 from reaching the text box.
                ' The search is then started through the same handler as the search button, and
                ' its result comes back through SearchPoblacion.
                e.Handled = True
                e.SuppressKeyPress = True
                Me.CmdSearchPobla_Click(Me.CmdSearchPobla, EventArgs.Empty)
        End Select
    End Sub

    Private Sub TxtCP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCP.TextChanged
        'Si no estamos editando el código postal y cambiamos su valor
        If Not Me.IsLoading Then
            'Buscamos la población correspondiente a ese código postal
            TPoblaciones.GetPoblacion(TxtCP.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
        End If
    End Sub

    ''' <summary>
    ''' The town list is filled only when the combo gets focus, using the current postal code, so it
    ''' reflects whatever code was typed last.
    ''' </summary>
    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        'Cargamos el control con las poblaciones del código postal seleccionado
        TPoblaciones.LoadPoblaciones(TxtCP.Text, CmbPoblacion)
    End Sub

    Private Sub CmdGotoWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdGotoWeb.Click

        If TxtWeb.Text <> String.Empty Then
            ' Validate returns False when the focused control fails validation; in that case
            ' nothing is opened.
            If Me.Validate Then
                Dim Tmp As String = TxtWeb.Text
                If Not TxtWeb.Text.ToLower.StartsWith("http://") AndAlso Not TxtWeb.Text.ToLower.StartsWith("https://") Then
                    Tmp = "http://" & Tmp
                End If
                Try
                    System.Diagnostics.Process.Start(Tmp)
                Catch ex As Exception
                    MessageBox.Show("Dirección de página web no reconocida por el sistema operativo.", "No reconocido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try

            End If
        End If
    End Sub

    Private Sub CmbTarjetaDto_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTarjetaDto.AfterEditValue
        ' Reloads the item list from the TarjetasDescuento table in the current company schema,
        ' using Nombre as the shown column.
        CmbTarjetaDto.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "TarjetasDescuento", "Nombre")
    End Sub

    Private Sub CmbPais_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPais.AfterEditValue
        ' Countries and, below, risk companies are read from the "Main" schema instead of the
        ' company schema.
        CmbPais.LoadTable("Main", "Paises", "Nombre")
    End Sub

    Private Sub TxtRiesgoAutorizado_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRiesgoAutorizado.ValueChanged
        ' Available risk is authorized minus consumed, for example 1000 − 250 = 750. It is
        ' recalculated only when the authorized value changes.
        TxtRiesgoDisponible.Value = TxtRiesgoAutorizado.Value - TxtRiesgoConsumido.Value
    End Sub

    Private Sub TxtRiesgoCompañia_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles TxtRiesgoCompañia.AfterEditValue
        TxtRiesgoCompañia.LoadTable("Main", "CompañiasRiesgo", "Nombre")
    End Sub

    Private Sub CmbPlantillaPresupuesto_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlantillaPresupuesto.AfterEditValue
        ' The numeric filter on Tipo limits the combo to sales-quote templates. The three handlers
        ' below do the same for orders, delivery notes and invoices.
        Dim TmpTP As New SearchNumericField("Tipo", SearchCondition.Equal, "Tipo")
        TmpTP.Result = Data.Maestros.Otros.TipoPlantillas.PresupuestoDeVenta
        CmbPlantillaPresupuesto.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", TmpTP)
    End Sub

    Private Sub CmbPlantillaPedido_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlantillaPedido.AfterEditValue
        Dim TmpTP As New SearchNumericField("Tipo", SearchCondition.Equal, "Tipo")
        TmpTP.Result = Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente
        CmbPlantillaPedido.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", TmpTP)
    End Sub

    Private Sub CmbPlantillaAlbaran_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlantillaAlbaran.AfterEditValue
        Dim TmpTP As New SearchNumericField("Tipo", SearchCondition.Equal, "Tipo")
        TmpTP.Result = Data.Maestros.Otros.TipoPlantillas.AlbaranDeVenta
        CmbPlantillaAlbaran.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", TmpTP)
    End Sub

    Private Sub CmbPlantillaFactura_AfterEditValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlantillaFactura.AfterEditValue
        Dim TmpTP As New SearchNumericField("Tipo", SearchCondition.Equal, "Tipo")
        TmpTP.Result = Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta
        CmbPlantillaFactura.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", TmpTP)
    End Sub

    Private Sub TsVerExtracto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsVerExtracto.Click
        ' Nothing happens for a client without an ID. ShowForm's result is checked for Nothing
        ' before the ledger form is used.
        If TClientes.ID <> String.Empty Then
            Dim TmpFrm As Movimientos.Contabilidad.FrmExtracto = DirectCast(Windows.Tools.ShowForm(GetType(Movimientos.Contabilidad.FrmExtracto)), Movimientos.Contabilidad.FrmExtracto)
            If TmpFrm IsNot Nothing Then
                If TClientes.CuentaCliente = String.Empty Then
                    ' With no account of its own, the client's account is built as "430" followed
                    ' by the ID left-padded with zeros to PgcChars − 3 digits. For example,
                    ' PgcChars 9 and ID "27" give "430" & "000027" = "430000027". A longer ID is
                    ' not cut.
                    TmpFrm.TxtCuenta.Text = "430" & TClientes.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
                Else
                    TmpFrm.TxtCuenta.Text = TClientes.CuentaCliente
                End If
                ' Validar makes the ledger form act on the account that was just set; focus then
                ' moves to the start-date box.
                TmpFrm.TxtCuenta.Validar()
                TmpFrm.TxtDesdeFecha.Focus()
            End If
        End If
    End Sub

    Private Sub ChkAccesoWeb_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkAccesoWeb.CheckedChanged
        ' Without web access the password box is read-only and is skipped by Tab.
        TxtPasswordWeb.ReadOnly = Not ChkAccesoWeb.Checked
        TxtPasswordWeb.TabStop = ChkAccesoWeb.Checked
    End Sub

    Private Sub TxtPuntosRestantes_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtPuntosRestantes.ValueChanged
        ' The rate is nullable. Both the null check and the non-zero check must pass before
        ' dividing. For example, 500 points at a rate of 100 give 5 euros; otherwise the euro
        ' value is left as it was.
        If GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos IsNot Nothing AndAlso GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.Value <> 0 Then
            TxtPuntosEnEuros.Value = TxtPuntosRestantes.Value / GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos
        End If
    End Sub

    Private Sub CmdEmail_Click(sender As Object, e As System.EventArgs) Handles CmdEmail.Click
        Dim Tmp As String = TxtEmail.Text
        ' The mail client is opened only for a non-empty address that passes ValidateEmail.
        If Tmp <> String.Empty AndAlso Validations.ValidateEmail(Tmp) Then
            System.Diagnostics.Process.Start("mailto:" & Tmp)
        End If
    End Sub

    Private Sub TxtEmail_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyDown
        'Control de teclas rápidas.
        Select Case e.KeyCode
            Case Keys.F2 'Enviar email al destinatario del campo
                e.Handled = True
                e.SuppressKeyPress = True
                ' F2 reuses the button handler, so the same address check applies.
                Me.CmdEmail_Click(Me.TxtEmail, EventArgs.Empty)
        End Select
    End Sub

    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        'Limpiamos los datos.
        LblTitulo.Text = String.Empty
        ' Town items are dropped because they belong to the previous record's postal code and are
        ' refilled on the next focus.
        CmbPoblacion.Items.Clear()

        MyBase.OnDBClearFields(e)
    End Sub

    Protected Overrides Sub OnDBSearch(ByVal e As System.ComponentModel.HandledEventArgs)

        ' While the postal code box has focus, the search key opens the towns search. The event is
        ' marked handled before the base call sees it.
        If TxtCP.Focused Then
            e.Handled = True
            TPoblaciones.Search()
        End If

        MyBase.OnDBSearch(e)
    End Sub

    Private Sub ShowVenta(ByVal sender As Object, ByVal e As EventArgs) Handles LstAlbaranesVenta.ItemActivate, LstHistoricoVentas.ItemActivate, LstDetalleVentas.ItemActivate
        Dim TmpLst As Pribeza.WinForms.ListView = DirectCast(sender, Pribeza.WinForms.ListView)
        ' Activation with nothing selected is ignored.
        If TmpLst.SelectedIndices.Count <> 0 Then
            Dim StrValor As String = String.Empty
            If TmpLst Is Me.LstAlbaranesVenta Then
                ' Delivery-note rows get the "AV " prefix added here. History rows take their
                ' document from the third column, and detail rows from the first.
                StrValor = "AV " & TmpLst.GetVirtualItem(TmpLst.SelectedIndices(0)).Text
            ElseIf TmpLst Is Me.LstHistoricoVentas Then
                StrValor = TmpLst.GetVirtualItem(TmpLst.SelectedIndices(0)).SubItems(2).Text
            Else
                StrValor = TmpLst.GetVirtualItem(TmpLst.SelectedIndices(0)).Text
            End If

            Dim TmpDF As DataForm
            ' The prefix picks the form: "AV" opens delivery notes, anything else opens tickets.
            ' Substring(3) then drops the first three characters, so "AV 123" loads document
            ' "123".
            If StrValor.StartsWith("AV") Then
                TmpDF = DirectCast(Tools.ShowForm(GetType(Movimientos.Ventas.FrmAlbaranesVenta)), DataForm)
            Else
                TmpDF = DirectCast(Tools.ShowForm(GetType(FrmTickets)), DataForm)
            End If

            If TmpDF IsNot Nothing Then
                TmpDF.IDTextBox.Text = StrValor.Substring(3)
                TmpDF.IDTextBox.Validar()
            End If
        End If
    End Sub

    Private Sub LstHistoricoVentas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstHistoricoVentas.SelectedIndexChanged

        ' With no history row selected, the detail list is emptied instead of keeping the previous
        ' document's lines.
        If Me.LstHistoricoVentas.SelectedIndices.Count = 0 Then
            Me.LstDetalleVentas.SetVirtualData(Nothing)
            Exit Sub
        End If

        Dim TmpI As ListViewItem = Me.LstHistoricoVentas.GetVirtualItem(Me.LstHistoricoVentas.SelectedIndices(0))

        ' The detail list is filled from the first column of the selected history row.
        TClientes.FillHistVentas(LstDetalleVentas, TmpI.Text)

    End Sub

    Private Sub LstDiagramaVentas_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstDiagramaVentas.SelectedIndexChanged
        Dim StrFiltro As String = String.Empty

        If Me.LstDiagramaVentas.SelectedIndices.Count > 0 Then
            Dim TmpFila As ListViewItem = Me.LstDiagramaVentas.Items(Me.LstDiagramaVentas.SelectedIndices(0))
            ' A fully blank row passes Nothing as the filter. With no selection, or a row with an
            ' empty first column but a filled second one, the filter is an empty string. Any other
            ' row filters by its first column.
            If TmpFila.Text = String.Empty AndAlso TmpFila.SubItems(1).Text = String.Empty Then
                StrFiltro = Nothing
            Else
                StrFiltro = TmpFila.Text
            End If
        End If

        ' The grouping combo's index is cast straight to TipoDiagramaHistorico, so its item order
        ' must match that enum. After the data is filled, the chart is redrawn from the resulting
        ' list.
        TClientes.FillDiagVentas(Me.LstVentasAnuales, CInt(Me.TxtEjercicioInicial.Value), CByte(Me.TxtEjerciciosAComparar.Value), StrFiltro, CType(Me.CmbAgrupar.SelectedIndex, TipoDiagramaHistorico))
        DibujaDiagrama()
    End Sub

    Private Sub Ejercicio_Changed(sender As Object, e As System.EventArgs) Handles TxtEjerciciosAComparar.ValueChanged, TxtEjercicioInicial.ValueChanged
        If Not Me.IsLoading Then
            ' Only the number of years compared is saved to the user's preferences; the starting
            ' year is not. Documents are reloaded after the preferences are updated.
            GlobalCompoments.Preferences.CurrentUser.ChartYears = CByte(TxtEjerciciosAComparar.Value)
            GlobalCompoments.Preferences.CurrentUser.Update()
            LoadDocuments()
        End If
    End Sub

    Private Sub CmbAgrupar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAgrupar.SelectedIndexChanged
        ' The filter column's header follows the chosen grouping name even while loading. A reload
        ' happens only outside loading.
        Me.ClDgvFiltro.Text = Me.CmbAgrupar.Text
        If Not Me.IsLoading Then
            LoadDocuments()
        End If
    End Sub

    Private Sub DibujaDiagrama()
        ' Without a chart, every chart handler returns early, and the chart collections are never
        ' touched.
        If Not ConGrafico Then Exit Sub
        Me.MainChart.Series.Clear()
        For Each TmpG As ListViewGroup In Me.LstVentasAnuales.Groups
            Dim TmpSerie As New System.Windows.Forms.DataVisualization.Charting.Series(TmpG.Header)
            Select Case Me.RbgChartStyle.SelectedIndex
                Case 0
                    TmpSerie.ChartType = SeriesChartType.Column
                Case 1
                    TmpSerie.ChartType = SeriesChartType.Line
                Case 2
                    TmpSerie.ChartType = SeriesChartType.Area
            End Select
            ' Each group becomes one series named after its header. Inserting at index 0 leaves
            ' the series in reverse group order. A style index outside 0–2 keeps the default chart
            ' type.
            Me.MainChart.Series.Insert(0, TmpSerie)
        Next

        For Each TmpL As ListViewItem In Me.LstVentasAnuales.Items
            If TmpL.Text <> "TOTAL" Then
                ' Each non-TOTAL row adds a point to the series named by its group header. The X
                ' label is the first three characters of the row text. Y is the column at content
                ' index + 1, so index 0 reads column 1.
                Me.MainChart.Series(TmpL.Group.Header).Points.AddXY(TmpL.Text.Substring(0, 3), CDec(TmpL.SubItems(Me.RbgChartContent.SelectedIndex + 1).Text))
            End If
        Next

        ' Axes are recalculated because points were replaced.
        Me.MainChart.ChartAreas(0).RecalculateAxesScale()

    End Sub

    Private Sub ChkChart3D_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkChart3D.CheckedChanged
        If Not Me.IsLoading Then
            GlobalCompoments.Preferences.CurrentUser.Chart3D = Me.ChkChart3D.Checked
            GlobalCompoments.Preferences.CurrentUser.Update()
        End If

        ' 3D is applied to the chart even during loading, while the preference is saved only
        ' outside it.
        If ConGrafico Then Me.MainChart.ChartAreas(0).Area3DStyle.Enable3D = Me.ChkChart3D.Checked
    End Sub

    Private Sub ChartChanged(sender As Object, e As EventArgs) Handles RbgChartContent.SelectedIndexChanged, RbgChartStyle.SelectedIndexChanged
        If Not Me.IsLoading Then
            ' An index of −1 (no choice) leaves the stored value alone. Each valid index is cast
            ' to its enum, so button order must match ChartValues and ChartStyles.
            If RbgChartContent.SelectedIndex >= 0 Then GlobalCompoments.Preferences.CurrentUser.ChartValue = CType(CByte(RbgChartContent.SelectedIndex), ChartValues)
            If RbgChartStyle.SelectedIndex >= 0 Then GlobalCompoments.Preferences.CurrentUser.ChartStyle = CType(CByte(RbgChartStyle.SelectedIndex), ChartStyles)
            GlobalCompoments.Preferences.CurrentUser.Update()
            DibujaDiagrama()
        End If
    End Sub

    Private Sub MainChart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseDown
        If Not ConGrafico Then Exit Sub
        ' A drag starts only with the left button while 3D is on. The stored location is what
        ' enables MouseMove.
        If e.Button = MouseButtons.Left AndAlso Me.MainChart.ChartAreas(0).Area3DStyle.Enable3D Then
            ChartMouseLocation = e.Location
        End If
    End Sub

    Private Sub MainChart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseMove
        ' ChartMouseLocation is only set when a chart exists, so no separate chart check is needed
        ' here.
        If ChartMouseLocation IsNot Nothing Then
            ' One degree costs width/360 pixels horizontally and height/180 vertically, floored
            ' with a minimum of 1. For a 720 px wide chart, a 10 px drag turns 5 degrees; for a
            ' 300 px one, each pixel is one degree.
            Dim ReferenceUnitH As Decimal = CDec(System.Math.Max(1, System.Math.Floor(MainChart.Size.Width / 360L)))
            Dim ReferenceUnitV As Decimal = CDec(System.Math.Max(1, System.Math.Floor(MainChart.Size.Height / 180L)))

            Dim TmpRotation As Decimal = CDec(Me.MainChart.ChartAreas(0).Area3DStyle.Rotation) + System.Math.Truncate((e.Location.X - ChartMouseLocation.Value.X) / ReferenceUnitH)
            Dim TmpInclination As Decimal = CDec(Me.MainChart.ChartAreas(0).Area3DStyle.Inclination) + System.Math.Truncate((e.Location.Y - ChartMouseLocation.Value.Y) / ReferenceUnitV)
            ' Rotation is clamped to 0–180 and inclination to 0–90, which also keeps both inside
            ' the byte range used when saving.
            Me.MainChart.ChartAreas(0).Area3DStyle.Rotation = CInt(System.Math.Max(System.Math.Min(TmpRotation, 180), 0))
            Me.MainChart.ChartAreas(0).Area3DStyle.Inclination = CInt(System.Math.Max(System.Math.Min(TmpInclination, 90), 0))

            ' The anchor moves to the current point, so each move adds only the change since the
            ' last event.
            ChartMouseLocation = e.Location
        End If

    End Sub

    Private Sub MainChart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseUp
        If Not ConGrafico Then Exit Sub
        ' The final angles are saved once per release, and clearing the anchor stops further
        ' rotation.
        GlobalCompoments.Preferences.CurrentUser.ChartRotation = CByte(Me.MainChart.ChartAreas(0).Area3DStyle.Rotation)
        GlobalCompoments.Preferences.CurrentUser.ChartInclination = CByte(Me.MainChart.ChartAreas(0).Area3DStyle.Inclination)
        GlobalCompoments.Preferences.CurrentUser.Update()
        ChartMouseLocation = Nothing
    End Sub

    Private Sub LstDiagramaVentas_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles LstDiagramaVentas.RetrieveVirtualItem
        ' Rows with an empty first column but a filled second one are painted light blue. These
        ' are the same rows that give an empty-string filter above.
        If e.Item.Text = String.Empty AndAlso e.Item.SubItems(1).Text <> String.Empty Then
            e.Item.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, e As System.EventArgs) Handles CmdSearchPobla.Click
        If Me.Validate Then
            ' Focus is moved to the postal code box before searching; the result is handled in
            ' SearchPoblacion.
            TxtCP.Select()
            TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' The event is always marked handled. A Nothing item leaves the fields unchanged.
        ' Otherwise sub-items 1 to 3 fill postal code, town and province.
        e.Handled = True
        If e.Item IsNot Nothing Then
            TxtCP.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

#End Region

End Class

End Namespace
