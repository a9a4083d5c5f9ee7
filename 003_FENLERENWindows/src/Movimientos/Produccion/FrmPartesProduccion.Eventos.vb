' Handles the events of a production report form that records an operator's time, a machine's
' time, the materials consumed and the by-products obtained. The constructor links the consumption
' and by-product grids to two BasesGenerator instances and applies company preferences for code
' lengths, decimals and which optional fields are visible. Changes to the article, warehouse, lot
' or quantity fields rebuild both grids from the production order's formula, but only while
' IsLoading is false. Time fields produce worked hours, and RecalculaCosteNeto runs after the
' hours or units change. OnDBLoadFields repeats the hour and line-total calculations after a
' stored record is loaded.
Imports FENLEREN.Data
Imports FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Produccion
Partial Public Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private AvoidCallStackConsumos As Boolean = False
    Private AvoidCallStackSubProductos As Boolean = False

    Public Sub New()
        InitializeComponent()
        'Inicializamos los cuadernos de carga de consumos y subproductos
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            ' Maps each consumption grid column to the role BasesGenerator expects. This gives the
            ' generator the cells it reads and writes for lot, expiry, location and cost handling
            ' on this grid.
            Dim ReqValuesConsumos As New BasesRequiredValues
            ReqValuesConsumos.ClAlmacen = ClCoAlmacen
            ReqValuesConsumos.DGV = DGVConsumos
            ReqValuesConsumos.ClArticulo = ClCoArticulo
            ReqValuesConsumos.ClUdMedida = ClCoUndMedida
            ReqValuesConsumos.ClUnidades = ClCoUnidades
            ReqValuesConsumos.ClCaducidad = ClCoCaducidad
            ReqValuesConsumos.ClUbicacion = ClCoUbicacion
            ReqValuesConsumos.ClLote = ClCoLote
            ReqValuesConsumos.ClVariante = ClCoVariante
            ' The consumption grid has a single cost column, so ClCoCoste is registered both as
            ' the price column and as the cost column.
            ReqValuesConsumos.ClPrecio = ClCoCoste
            ReqValuesConsumos.ClCoste = ClCoCoste
            ReqValuesConsumos.ClImporte = ClCoTotal
            Me.BasesConsumos = New BasesGenerator(BasesGenerator.TipoDocumento.PARTESPRODUCCIONCONSUMOS, ReqValuesConsumos)
            ' The by-product mapping registers no expiry column and no price column. Cost and
            ' total are its only monetary roles.
            Dim ReqValuesSubProductos As New BasesRequiredValues
            ReqValuesSubProductos.ClAlmacen = ClSuAlmacen
            ReqValuesSubProductos.DGV = DGVSubProductos
            ReqValuesSubProductos.ClArticulo = ClSuArticulos
            ReqValuesSubProductos.ClUdMedida = ClSuUndMedida
            ReqValuesSubProductos.ClUnidades = ClSuUnidades
            ReqValuesSubProductos.ClUbicacion = ClSuUbicacion
            ReqValuesSubProductos.ClLote = ClSuLote
            ReqValuesSubProductos.ClVariante = ClSuVariante
            ReqValuesSubProductos.ClCoste = ClSuCoste
            ReqValuesSubProductos.ClImporte = ClSuTotal
            Me.BasesSubProductos = New BasesGenerator(BasesGenerator.TipoDocumento.PARTESPRODUCCIONSUBPRODUCTOS, ReqValuesSubProductos)
            'Parametrizamos las longitudes máximas de los códigos de articulos
            Me.TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            ' The main, consumption and by-product article lookups all get the same code length
            ' settings from the current company. A code typed in any of the three places is
            ' therefore checked against the same length rules.
            Me.TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            Me.TCOArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            Me.TCOArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            Me.TSUArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            Me.TSUArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            'Parametrizamos los campos opcionales de la configuración
            Me.TxtUnidades.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            Me.TxtRechazadas.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' Each optional feature shows or hides its label and its input together. When a
            ' feature is off, its fields stay hidden and users can't fill them.
            Me.LblUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.CmbUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.TxtVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.CmdSearchVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.TxtNombreVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.LblVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.LblNombreVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.TxtUbicacion.Visible = GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            Me.LblUbicacion.Visible = GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            Me.TxtLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            Me.LblLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            Me.TxtCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
            Me.LblCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
            Me.ClCoUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.ClCoVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClCoDescripcionVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClCoUbicacion.Visible = GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            Me.ClCoLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            Me.ClCoCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
            Me.ClCoAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            Me.ClCoDescripcionAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            Me.ClCoUnidades.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' The footer summary cell gets the same decimal setting as its column. Column totals
            ' are then shown with the same precision as the lines.
            CType(ClCoUnidades.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            Me.ClCoTotal.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra
            CType(ClCoTotal.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra
            Me.ClCoCoste.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra
            Me.TxtCosteNeto.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra
            Me.ClSuUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.ClSuVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClSuDescripcionVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClSuUbicacion.Visible = GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            Me.ClSuLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            Me.ClSuAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            Me.ClSuDescripcionAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            Me.ClSuCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
            Me.ClSuUnidades.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            CType(ClSuUnidades.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            'Establecemos los decimales que tiene que tener el campo de subproducto
            Me.ClSuTotal.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            ' By-product cost and total use the sale decimals, while consumption cost and total
            ' use the purchase decimals.
            CType(ClSuTotal.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            Me.ClSuCoste.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            'Cargamos los ComboBox de unidades de medida
            CmbUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ' The header combo and both grid unit columns load the same UnidMedidas table and
            ' display its Nombre column.
            ClCoUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ClSuUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ' Focus goes to IDTextBox here, but OnLoad later moves it to TxtCodigo when the form
            ' runs outside the designer.
            Me.IDTextBox.Select()
        End If
    End Sub

    ''' <summary>
    ''' Puts the cursor on the code field before the base class finishes loading the form.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Not Me.DesignMode Then
            Me.TxtCodigo.Select()
        End If
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Runs after a stored record has filled the controls. The time fields are enabled only when
    ''' the operator or machine lookup found its record, and hours are recomputed from the loaded
    ''' start and end times.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)
        'Activamos los campos oportunos
        ActivateControlsOperario(Me.TOperarios.Found)
        CalculaHorasOperario()
        ActivateControlsMaquina(Me.TMaquinas.Found)
        CalculaHorasMaquina()
        'Actualizamos los importes de consumos
        For Each item As Pribeza.WinForms.DGVRow In DGVConsumos.Rows
            ' Rebuilds each line total from units and cost with GetImporteLinea instead of
            ' trusting a stored total. Both cells must hold values convertible to Decimal.
            item.Cells(ClCoTotal.ColumnIndex).Value = FENLEREN.Data.Math.Math.GetImporteLinea(CType(item.Cells(ClCoUnidades.ColumnIndex).Value, Decimal), CType(item.Cells(ClCoCoste.ColumnIndex).Value, Decimal))
        Next item
        'Actualizamos los importes de Sub-productos
        For Each item As Pribeza.WinForms.DGVRow In DGVSubProductos.Rows
            item.Cells(ClSuTotal.ColumnIndex).Value = FENLEREN.Data.Math.Math.GetImporteLinea(CType(item.Cells(ClSuUnidades.ColumnIndex).Value, Decimal), CType(item.Cells(ClSuCoste.ColumnIndex).Value, Decimal))
        Next item
        ' The base call comes last, so the base class runs after the hours and totals above have
        ' been recalculated.
        MyBase.OnDBLoadFields(e)
    End Sub

#Region " Control de Campos "

#Region " Horas "

    ''' <summary>
    ''' Validated fires only after the control passes validation, so hours and net cost are
    ''' recalculated from accepted start or end times.
    ''' </summary>
    Private Sub TxtHoraOperario_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHoraIniOp.Validated, TxtHoraFinOp.Validated
        CalculaHorasOperario()
        RecalculaCosteNeto()
    End Sub

    Private Sub CalculaHorasOperario()
        ' If either end of the interval is missing, the hours are set to zero instead of keeping a
        ' stale value.
        If Not TxtHoraIniOp.TimeValue.HasValue Then
            TxtTiempoOp.Value = Decimal.Zero
        ElseIf Not TxtHoraFinOp.TimeValue.HasValue Then
            TxtTiempoOp.Value = Decimal.Zero
        Else
            ' Counts whole minutes between the two values and divides by 60 to get decimal hours.
            ' For example, 08:15 to 10:45 is 150 minutes, giving 2.5. If the end is earlier than
            ' the start, the result is negative, and nothing here prevents that.
            Me.TxtTiempoOp.Value = DateDiff(DateInterval.Minute, TxtHoraIniOp.DateValue.Value, TxtHoraFinOp.DateValue.Value) / 60
        End If
    End Sub

    Private Sub TxtHoraMaquina_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHoraIniMaq.Validated, TxtHoraFinMaq.Validated
        CalculaHorasMaquina()
        RecalculaCosteNeto()
    End Sub

    Private Sub CalculaHorasMaquina()
        If Not TxtHoraIniMaq.TimeValue.HasValue Then
            TxtTiempoMaq.Value = Decimal.Zero
        ElseIf Not TxtHoraFinMaq.TimeValue.HasValue Then
            TxtTiempoMaq.Value = Decimal.Zero
        Else
            ' Same minute-to-hour calculation as for the operator, using the machine's start and
            ' end controls.
            Me.TxtTiempoMaq.Value = DateDiff(DateInterval.Minute, TxtHoraIniMaq.DateValue.Value, TxtHoraFinMaq.DateValue.Value) / 60
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Passes the article to the variant lookup and reloads locations even during loading. The
    ''' formula-based grid rebuild is skipped while loading, so stored lines are not overwritten.
    ''' </summary>
    Private Sub TxtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtArticulo.TextChanged
        Me.TVariantes.Articulo = TxtArticulo.Text
        CargaUbicaciones()
        If Not Me.IsLoading Then
            RecalculoConsumos()
        End If
    End Sub

    ''' <summary>
    ''' Units drive the formula quantity, so the grids are rebuilt. RecalculaCosteNeto also runs
    ''' while loading, unlike the rebuild.
    ''' </summary>
    Private Sub TxtUnidades_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUnidades.ValueChanged
        If Not Me.IsLoading Then
            RecalculoConsumos()
        End If
        RecalculaCosteNeto()
    End Sub

    ''' <summary>
    ''' Rejected units are added to good units when the formula quantity is computed, so changing
    ''' them also rebuilds the grids.
    ''' </summary>
    Private Sub TxtRechazadas_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRechazadas.ValueChanged
        If Not Me.IsLoading Then
            RecalculoConsumos()
        End If
    End Sub

    ''' <summary>
    ''' A different warehouse changes which locations apply to the article. It also changes whether
    ''' RecalculoConsumos can run at all, because an empty warehouse stops the rebuild.
    ''' </summary>
    Private Sub TxtAlmacen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAlmacen.TextChanged
        CargaUbicaciones()
        If Not Me.IsLoading Then
            RecalculoConsumos()
        End If
    End Sub

    Private Sub TxtLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLote.TextChanged
        If Not Me.IsLoading Then
            RecalculoConsumos()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the operator and enables its time fields only when the lookup finds it. The default
    ''' hourly cost fills in only when the cost is still zero, so a cost typed by hand is kept. It
    ''' also needs a report date, because the operator's cost is read for that date.
    ''' </summary>
    Private Sub TxtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOperario.TextChanged
        If Not Me.IsLoading Then
            Me.TOperarios.Read(Me.TxtOperario.Text)
            ActivateControlsOperario(Me.TOperarios.Found)
            'Cargamos el dato por defecto
            If TxtCosteHoraOp.Value = Decimal.Zero Then
                If TxtFecha.DateValue.HasValue Then
                    TxtCosteHoraOp.Value = TOperarios.GetCosteHora(TxtFecha.DateValue.Value)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as for the operator, except that the machine's default hourly cost is read without
    ''' a date.
    ''' </summary>
    Private Sub TxtMaquina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMaquina.TextChanged
        If Not Me.IsLoading Then
            Me.TMaquinas.Read(Me.TxtMaquina.Text)
            ActivateControlsMaquina(Me.TMaquinas.Found)
            'Cargamos el dato por defecto
            If Me.TxtCosteHoraMaq.Value = Decimal.Zero Then
                Me.TxtCosteHoraMaq.Value = Me.TMaquinas.GetCosteHora()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Read-only state, tab stop and required flag change together. An operator that was not found
    ''' leaves the time fields locked, skipped by Tab and not required.
    ''' </summary>
    Private Sub ActivateControlsOperario(ByVal Activate As Boolean)
        'Los controles no Autonumericos dependen del estado del componente
        TxtFechaIniOp.ReadOnly = Not Activate
        TxtHoraIniOp.ReadOnly = Not Activate
        TxtFechaFinOp.ReadOnly = Not Activate
        TxtHoraFinOp.ReadOnly = Not Activate
        'Establecemos si los controles pueden recibir foco
        TxtHoraIniOp.TabStop = Activate
        TxtFechaIniOp.TabStop = Activate
        TxtFechaFinOp.TabStop = Activate
        TxtHoraFinOp.TabStop = Activate
        'Las fechas ahora siempre son requeridas
        TxtHoraIniOp.IsRequired = Activate
        TxtFechaIniOp.IsRequired = Activate
        TxtFechaFinOp.IsRequired = Activate
        TxtHoraFinOp.IsRequired = Activate
        'Le damos valores por defecto a las fechas
        If Not TxtFechaIniOp.DateValue.HasValue And Activate Then TxtFechaIniOp.DateValue = Today
        If Not TxtFechaFinOp.DateValue.HasValue And Activate Then
            TxtFechaFinOp.DateValue = Now
            TxtHoraFinOp.TimeValue = Now.TimeOfDay
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ActivateControlsOperario for the machine's date and time fields, with the same
    ''' defaults.
    ''' </summary>
    Private Sub ActivateControlsMaquina(ByVal Activate As Boolean)
        'Los controles no Autonumericos dependen del estado del componente
        TxtFechaIniMaq.ReadOnly = Not Activate
        TxtHoraIniMaq.ReadOnly = Not Activate
        TxtFechaFinMaq.ReadOnly = Not Activate
        TxtHoraFinMaq.ReadOnly = Not Activate
        'Establecemos si los controles pueden recibir foco
        TxtHoraIniMaq.TabStop = Activate
        TxtFechaIniMaq.TabStop = Activate
        TxtFechaFinMaq.TabStop = Activate
        TxtHoraFinMaq.TabStop = Activate
        'Las fechas ahora siempre son requeridas
        TxtHoraIniMaq.IsRequired = Activate
        TxtFechaIniMaq.IsRequired = Activate
        TxtFechaFinMaq.IsRequired = Activate
        TxtHoraFinMaq.IsRequired = Activate
        'Le damos valores por defecto a las fechas
        If Not TxtFechaIniMaq.DateValue.HasValue And Activate Then TxtFechaIniMaq.DateValue = Today
        If Not TxtFechaFinMaq.DateValue.HasValue And Activate Then
            TxtFechaFinMaq.DateValue = Now
            TxtHoraFinMaq.TimeValue = Now.TimeOfDay
        End If
    End Sub

    ''' <summary>
    ''' The list is always cleared first. When the article is not found it stays empty, and
    ''' otherwise it holds the first column of each location row for the current warehouse.
    ''' </summary>
    Private Sub CargaUbicaciones()
        Me.TxtUbicacion.Items.Clear()
        If Me.TArticulos.Found Then
            For Each ROW As DataRow In Me.TArticulos.GetUbicaciones(Me.TxtAlmacen.Text).Rows
                Me.TxtUbicacion.Items.Add(ROW.Item(0))
            Next ROW
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from the formula of the production order. If the formula is not found or
    ''' no warehouse is set, it exits before clearing anything, so the existing lines stay.
    ''' </summary>
    Private Sub RecalculoConsumos()
        Dim Escandallo As New FENLEREN.Data.Maestros.Produccion.FormulasEscandallo
        Escandallo.Read(TOrdenesProduccion.Formula)
        Dim Consumos As DataTable
        If Not Escandallo.Found Or TxtAlmacen.Text = "" Then Exit Sub
        DGVConsumos.Rows.Clear(True)
        ' The formula is exploded for good plus rejected units. For example, 100 good and 5
        ' rejected request materials for 105 units, for the current centre and variant.
        Consumos = Escandallo.GetConsumo(TxtCentro.Text, TxtVariante.Text, TxtUnidades.Value + TxtRechazadas.Value)
        For Each item As DataRow In Consumos.Rows
            ' Rows.Add returns the new row, which LoadLineaConsumo fills from one formula row.
            LoadLineaConsumo(DGVConsumos.Rows.Add, item)
        Next item
        ' Checks lot and expiry on the consumption lines as outgoing (Salida) stock movements. The
        ' by-product grid is rebuilt afterwards and is not checked here.
        BasesConsumos.ValidaLoteYCaducidad(Nothing, False, False, FENLEREN.Data.Maestros.Otros.TipoMovimientos.Salida)
        DGVSubProductos.Rows.Clear(True)
        ' By-products are taken from the same formula for the same quantity and replace every
        ' existing by-product line.
        Consumos = Escandallo.GetSubProductos(TxtCentro.Text, TxtVariante.Text, TxtUnidades.Value + TxtRechazadas.Value)
        For Each item As DataRow In Consumos.Rows
            LoadLineaSubProducto(DGVSubProductos.Rows.Add, item)
        Next item
    End Sub

    ''' <summary>
    ''' Copies one exploded formula row into a grid line. Variant, variant name, warehouse name and
    ''' expiry are set only when the source is not DBNull, while the other fields are copied as they
    ''' are.
    ''' </summary>
    Private Sub LoadLineaConsumo(ByVal Item As Pribeza.WinForms.DGVRow, ByVal DR As DataRow)
        Item.Cells(ClCoArticulo).Value = DR.Item("Articulo")
        Item.Cells(ClCoDescripcionArticulos).Value = DR.Item("NombreArticulo")
        If Not IsDBNull(DR.Item("Variante")) Then Item.Cells(ClCoVariante).Value = DR.Item("Variante")
        If Not IsDBNull(DR.Item("NombreVariante")) Then Item.Cells(ClCoDescripcionVariante).Value = DR.Item("NombreVariante")
        'Asignamos el almacen
        Item.Cells(ClCoAlmacen).Value = DR.Item("Almacen")
        If Not IsDBNull(DR.Item("NombreAlmacen")) Then Item.Cells(ClCoDescripcionAlmacen).Value = DR.Item("NombreAlmacen")
        ' The unit column is a combo loaded from UnidMedidas, and it is set through DataValue.
        Item.Cells(ClCoUndMedida).DataValue = DR.Item("UndMedida")
        'Asignamos el lote a la linea
        Item.Cells(ClCoLote).Value = DR.Item("Lote")
        If Not IsDBNull(DR.Item("Caducidad")) Then Item.Cells(ClCoCaducidad).Value = DR.Item("Caducidad")
        Item.Cells(ClCoUbicacion).Value = DR.Item("Ubicacion")
        'Asignamos unidades
        Item.Cells(ClCoUnidades).Value = DR.Item("Unidades")
        'Asignamos los costes
        Item.Cells(ClCoCoste).Value = DR.Item("Coste")
        'Asignamos los totales 
        Item.Cells(ClCoTotal).Value = DR.Item("Unidades") * DR.Item("Coste")
        ' Each consumption line is tagged with the production order currently shown in the header.
        Item.Cells(ClCoOrden).Value = TxtOrdenProduccion.Text
    End Sub

End Class
End Namespace
