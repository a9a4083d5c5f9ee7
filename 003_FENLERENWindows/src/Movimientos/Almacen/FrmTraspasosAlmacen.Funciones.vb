' Builds the window for warehouse transfer documents, whose grid lines move stock from an origin
' warehouse and location to a destination. The constructor shapes the grid from the current
' company's preferences and binds a BasesGenerator to the origin columns; grid button clicks then
' hand row edits to that helper. The shipping address is filled through a chain that starts at
' UpdateDomDelegacion, falls back to UpdateDomCliente and then to UpdateDomAlmacen, and the shared
' _loading flag holds back CalculaTotales while a branch is copied in. CreateRD_VaciaAlmacen
' defines a stock report whose rows are shaped like transfer lines.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Configuracion

Namespace Movimientos.Almacen
Partial Public Class FrmTraspasosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Customer code; UpdateDomDelegacion also passes it to TDelegaciones, and when it is empty the
    ''' shipping address comes from the destination warehouse instead.
    ''' </summary>
    Protected Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    ''' <summary>
    ''' Tariff code: set from the customer or branch, and cleared when the address comes from a
    ''' warehouse.
    ''' </summary>
    Protected Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox

    ''' <summary>
    ''' Recalculates only after the form has loaded and a date is set. Otherwise the weight field
    ''' keeps its previous value.
    ''' </summary>
    ''' <summary>
    ''' Raised while the shipping address is filled from a branch; CalculaTotales waits as it
    ''' does while the form loads.
    ''' </summary>
    Private _loading As Boolean

    ''' <summary>
    ''' The print helper is created before InitializeComponent; everything after InitializeComponent
    ''' relies on the strips, columns and tables that it creates.
    ''' </summary>
    Public Sub New()
        Me.PrintHelper = New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.TraspasoDeAlmacen)

        AvoidCallStack = False

        Me.InitializeComponent()

        ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

        ' Article codes in the grid follow the company's code length settings, the same values the
        ' stock report's article range filters use.
        TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        ' Decimal places and which optional columns are shown follow the company's options, so a
        ' column stays hidden when its feature is not managed.
        Me.ClUds.Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        Me.ClUndMedida.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        Me.ClVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClNombreVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        Me.ClUbicacionOrigen.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
        Me.ClUbicacionDestino.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
        Me.ClLote.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
        Me.ClCaducidad.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad

        ' The lines leave from the origin warehouse and location: these are the columns the generator
        ' reads for each line.
        Dim requeridos As New FENLEREN.Data.Movimientos.Almacen.BasesRequiredValues With {
            .DGV = Me.DgvArticulos,
            .ClArticulo = Me.ClArticulo,
            .ClUnidades = Me.ClUds,
            .ClVariante = Me.ClVariante,
            .ClUdMedida = Me.ClUndMedida,
            .ClAlmacen = Me.ClAlmacenOrigen,
            .ClLote = Me.ClLote,
            .ClUbicacion = Me.ClUbicacionOrigen,
            .ClCoste = Me.ClCoste
        }

        ' The generator is given the column set above, so its pickers read and write the origin
        ' warehouse and location of each line.
        Me.DialogHelper = New Data.Movimientos.Almacen.BasesGenerator(Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.Traspasos_Almacen, requeridos)
        ' The unit of measure column offers the Nombre values of the UnidMedidas table in the
        ' current schema.
        Me.ClUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        ' Hooks the transfer templates to the print, preview, PDF export and mail split buttons.
        FENLEREN.Windows.Cache.Plantillas.CachePlantillas.TemplateToToolStrip(FENLEREN.Data.Maestros.Otros.TipoPlantillas.TraspasoDeAlmacen, New ToolStripSplitButton() {Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail})

        Me.IDTextBox.Select()

    End Sub

    Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) _
        Handles DgvArticulos.CellButtonClick
        ' The goods leave the origin warehouse (factor -1); the destination location is chosen
        ' against the stock of both warehouses.
        Select Case e.ColumnIndex
            Case Me.ClUbicacionOrigen.ColumnIndex
                Me.DialogHelper.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, -1, Nothing)
            Case Me.ClUbicacionDestino.ColumnIndex
                ' The destination picker gets the column indexes of the destination warehouse and
                ' location, which tell it where that data sits in the row.
                Me.DialogHelper.ShowUbicaciones_Traspaso(Me, Me.DB.ID, e.RowIndex, Me.ClAlmacenDestino.ColumnIndex, Me.ClUbicacionDestino.ColumnIndex)
            ' Lots are picked with the same arguments as the origin location; a click on any other
            ' button column does nothing.
            Case Me.ClLote.ColumnIndex
                Me.DialogHelper.ShowLotes(Me, Me.DB.ID, e.RowIndex, -1, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Sums unit weight times units over all grid rows into TxtPeso. Example: a line of 4 units at
    ''' 0.5 plus a line of 3 units at 2 gives 2 + 6 = 8.
    ''' </summary>
    Private Sub CalculaTotales()
        If Not (IsLoading OrElse _loading) Then
            If TxtFecha.DateValue.HasValue Then
                ' Starts at zero on each call, so TxtPeso is replaced by the new total, not added
                ' to.
                Dim _totalPeso As Decimal
                For Each fila In DgvArticulos.Rows
                    ' Unit weight is looked up per row from the article and that row's unit of
                    ' measure, so the same article can weigh differently on two lines.
                    _totalPeso += (FENLEREN.Data.Cache.Cache.Articulos.PesoUnidad(fila.Cells(ClArticulo).Value, fila.Cells(ClUndMedida).DataValue) * fila.Cells(ClUds).DataValue)
                Next
                TxtPeso.Value = _totalPeso
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user rewrite the current line's description in a dialog; needs a current row. Only
    ''' OK writes the text back and marks the document modified.
    ''' </summary>
    Private Sub EditaTextoLinea()
        Dim dlg As New CommonDialogs.DlgLineaVenta
        dlg.TxtTexto.Text = DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value
        If dlg.ShowDialog(Owner) = DialogResult.OK Then
            DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = dlg.TxtTexto.Text
            Modified = True
        End If
        ' The dialog is disposed whether it was accepted or cancelled.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the destination warehouse's address into the shipping fields and clears the tariff.
    ''' If the warehouse is not found, every field keeps its value.
    ''' </summary>
    Private Sub UpdateDomAlmacen()
        If TAlmacenesDestino.Read(TxtAlmacenDestino.Text) AndAlso TAlmacenesDestino.Found Then
            TxtTarifa.Text = String.Empty
            TxtDomicilioEnvio.Text = TAlmacenesDestino.Domicilio
            TxtCodPostalEnvio.Text = TAlmacenesDestino.CP
            CmbPoblacionEnvio.Text = TAlmacenesDestino.Poblacion
            CmbProvinciaEnvio.Text = TAlmacenesDestino.Provincia
            ' The country is always set to "ES" here, since it is not taken from the warehouse
            ' record.
            CmbPaisEnvio.IdValue = "ES"
        End If
    End Sub

    ''' <summary>
    ''' With no customer the address falls back to the destination warehouse. With a customer that
    ''' is not found, nothing changes and there is no fallback.
    ''' </summary>
    Private Sub UpdateDomCliente()
        If TxtCliente.Text = String.Empty Then
            UpdateDomAlmacen()
        Else
            If TClientes.Read(TxtCliente.Text) AndAlso TClientes.Found Then
                TxtTarifa.Text = TClientes.ComputedTarifa
                TxtDomicilioEnvio.Text = TClientes.Domicilio
                TxtCodPostalEnvio.Text = TClientes.CP
                CmbPoblacionEnvio.Text = TClientes.Poblacion
                CmbProvinciaEnvio.Text = TClientes.Provincia
                CmbPaisEnvio.IdValue = TClientes.Pais
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point of the address chain: a branch's address wins, then the customer's, then the
    ''' destination warehouse's.
    ''' </summary>
    Private Sub UpdateDomDelegacion()
        ' The customer code is set before Read, so the branch lookup runs with it.
        TDelegaciones.Cliente = TxtCliente.Text
        If TxtDelegacion.Text = String.Empty Then
            UpdateDomCliente()
        Else
            If TDelegaciones.Read(TxtDelegacion.Text) AndAlso TDelegaciones.Found Then
                _loading = True
                ' The branch tariff is computed with the customer table object passed in.
                TxtTarifa.Text = TDelegaciones.ComputedTarifa(TClientes)
                TxtDomicilioEnvio.Text = TDelegaciones.Domicilio
                TxtCodPostalEnvio.Text = TDelegaciones.CP
                CmbPoblacionEnvio.Text = TDelegaciones.Poblacion
                CmbProvinciaEnvio.Text = TDelegaciones.Provincia
                CmbPaisEnvio.IdValue = TDelegaciones.Pais
                _loading = False
            End If
        End If
    End Sub

    ''' <summary>The hidden filter of RD_VaciaAlmacen that TsbVaciarAlm sets to the origin warehouse.</summary>
    Private FiltroAlmacenOrigen As SearchTextField

    Protected Overridable Sub CreateRD_VaciaAlmacen()
        ' The report reads the Existencias table under alias E; Distinct keeps the joins from
        ' repeating identical rows.
        RD_VaciaAlmacen = New ReportDefinition(Preferences.CurrentConection, "Existencias", Preferences.CurrentSchema, "E")
        With RD_VaciaAlmacen
            .Title = "Vaciar almacén"
            .Distinct = True
            'Joins to fixedtable
            .AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.Join, "A", New SearchRelation(Preferences.CurrentSchema, "Familias", "Familia", "ID", RelationType.Join),
                         New SearchRelation(Preferences.CurrentSchema, "SubFamilias", "SubFamilia", "ID", RelationType.Join),
                         New SearchRelation(Preferences.CurrentSchema, "Proveedores", "Proveedor", "ID", RelationType.Join),
                         New SearchRelation(Preferences.CurrentSchema, "Marcas", "Marca", "ID", RelationType.Join),
                         New SearchRelation(Preferences.CurrentSchema, "TiposArticulo", "Tipo", "ID", RelationType.Join),
                         New SearchRelation(Preferences.CurrentSchema, "Modelos", "Modelo", "ID", RelationType.Join))
            ' Expiry dates are joined on the article and lot pair.
            .AddRelation(Preferences.CurrentSchema, "Caducidades", {"Articulo", "Lote"}, {"Articulo", "Lote"}, RelationType.Join, "C")
            ' Variants join where the stock's Articulo and Variante match the variant's Articulo
            ' and ID.
            .AddRelation(Preferences.CurrentSchema, "Variantes", {"Articulo", "Variante"}, {"Articulo", "ID"}, RelationType.Join, "V")
            ' The manual filter limits this join to the article's row in the warehouse given by
            ' @AmD, so UbiDestino comes from that warehouse.
            .AddRelation(Preferences.CurrentSchema, "ArticulosAlmacen", "Articulo", "Articulo", RelationType.Join, "AMu").ManualFilter = "AMu.Almacen = @AmD"
            'Define filters
            Dim T_EmpresaFam = New Familias()
            Dim T_EmpresaSub = New SubFamilias()
            Dim T_EmpresaArt = New Articulos()
            Dim T_EmpresaTip = New TiposArticulo()
            Dim T_EmpresaMod = New Modelos()
            Dim T_EmpresaMar = New Marcas()
            Dim T_EmpresaPro = New Proveedores() With {.EsAcreedor = False}
            'afectat pels filtres
            .AddTextFilter("Descripción Familia", SearchCondition.Like, "Familias.Nombre")
            .AddTextFilter("Descripción Marca Comercial", SearchCondition.Like, "Marcas.Nombre")
            ' Code filters like this one take fixed codes of 6 characters; the article range
            ' instead uses the company's code settings.
            .AddTextFilter("Código del Proveedor habitual", SearchCondition.Equal, True, 6, "A.Proveedor").RelatedTable = T_EmpresaPro
            .AddTextFilter("Nombre del Proveedor habitual", SearchCondition.Like, "Proveedores.NombreFiscal", "Proveedores.NombreComercial")
            .AddTextFilter("Desde Código Articulo", SearchCondition.BiggerOrEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "A.ID").RelatedTable = T_EmpresaArt
            .AddTextFilter("Hasta Código Articulo", SearchCondition.LessOrEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "A.ID").RelatedTable = T_EmpresaArt
            .AddTextFilter("Desde Código Familia", SearchCondition.BiggerOrEqual, True, 6, "A.Familia").RelatedTable = T_EmpresaFam
            .AddTextFilter("Hasta Código Familia", SearchCondition.LessOrEqual, True, 6, "A.Familia").RelatedTable = T_EmpresaFam
            .AddTextFilter("Desde Código SubFamilia", SearchCondition.BiggerOrEqual, True, 6, "A.SubFamilia").RelatedTable = T_EmpresaSub
            .AddTextFilter("Hasta Código SubFamilia", SearchCondition.LessOrEqual, True, 6, "A.SubFamilia").RelatedTable = T_EmpresaSub
            .AddTextFilter("Desde Código Tipo", SearchCondition.BiggerOrEqual, True, 6, "A.Tipo").RelatedTable = T_EmpresaTip
            .AddTextFilter("Hasta Código Tipo", SearchCondition.LessOrEqual, True, 6, "A.Tipo").RelatedTable = T_EmpresaTip
            .AddTextFilter("Desde Código Modelo", SearchCondition.BiggerOrEqual, True, 6, "A.Modelo").RelatedTable = T_EmpresaMod
            .AddTextFilter("Hasta Código Modelo", SearchCondition.LessOrEqual, True, 6, "A.Modelo").RelatedTable = T_EmpresaMod
            .AddTextFilter("Desde Código Marca Comercial", SearchCondition.BiggerOrEqual, True, 6, "A.Marca").RelatedTable = T_EmpresaMar
            .AddTextFilter("Hasta Código Marca Comercial", SearchCondition.LessOrEqual, True, 6, "A.Marca").RelatedTable = T_EmpresaMar
            .AddTextFilter("Descripción Subfamilia", SearchCondition.Like, "SubFamilias.Nombre")
            .AddTextFilter("Descripción Tipo", SearchCondition.Like, "TiposArticulo.Nombre")
            .AddTextFilter("Descripción Modelo", SearchCondition.Like, "Modelos.Nombre")

            ' The three options filter A.Obsoleto with LessOrEqual; the default, index 2, includes
            ' all articles and the filter cannot be removed.
            Dim cb = .AddComboBoxFilter("Filtro por obsolescencia", SearchCondition.LessOrEqual, {"Solo articulos en uso", "Articulos en uso y descatalogados", "Incluir todos los artículos"}, "A.Obsoleto")
            cb.ResultType = DbContentType.StringType
            cb.SelectedIndex = 2
            cb.CanDelete = False

            ' Kept hidden so the user cannot see or change the warehouse whose stock is listed.
            FiltroAlmacenOrigen = .AddTextFilter("Almacen Origen", SearchCondition.Equal, "E.Almacen")
            FiltroAlmacenOrigen.Hidden = True
            'Columns
            .AddColumn("E.Articulo")
            .AddColumn("A.Nombre", "NombreArticulo")
            .AddColumn("E.Variante")
            .AddColumn("ISNULL(V.Nombre, '')", "NombreVariante")
            ' The warehouse codes and names come from the @AmO, @NmAmO, @AmD and @NmAmD
            ' parameters, so every row carries the same origin and destination.
            .AddColumn("@AmO", "AlmacenOrigen")
            .AddColumn("@NmAmO", "NombreOrigen")
            .AddColumn("@AmD", "AlmacenDestino")
            .AddColumn("@NmAmD", "NombreDestino")
            .AddColumn("ISNULL(A.UndMedida,'')", "UndMedida")
            .AddColumn("ISNULL(E.lote,'')", "Lote")
            .AddColumn("C.Caducidad")
            .AddColumn("E.Ubicacion", "UbiOrigen")
            .AddColumn("isnull(AMu.ubicacion,'')", "UbiDestino")
            ' Each row moves its whole stock at its average cost. Example: stock 10 with pmp 2.5
            ' gives Precio 2.5, Coste 2.5 and Importe 25.
            .AddColumn("E.stock", "Unidades")
            .AddColumn("e.pmp", "Precio")
            .AddColumn("e.stock * e.pmp", "Importe")
            .AddColumn("e.pmp", "Coste")
        End With
    End Sub
End Class
End Namespace
