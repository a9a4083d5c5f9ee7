' Model 347 editing window: it loads a declaration, its operator and property grids, and the
' related issued and received invoices, and previews letters built from the Carta347 templates.
' The constructor sets the current exercise on the header and both detail tables and builds a
' report whose query joins issued invoices, received invoices and cash receipts. The grid handlers
' keep each operator row's clave and third-party type consistent, copy the chosen code into the
' client or provider column, and derive the province code from the postal code. After edits the
' handlers recompute totals. The date-change lock taken in the constructor is released only in
' OnFormClosed, so the two must stay paired.
Imports System.ComponentModel
Imports Pribeza.Data
Imports Pribeza.MainLibrary
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Properties
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Cache.Plantillas

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347


    Inherits BaseWindow

#Region "Declaración de Variables Globales"

#Region " Lista útil para la Generación de un Fichero "

    ''' <summary>
    ''' Maps each FrmMod347.KeyDC to one Operacion; a Dictionary rejects a second Add with an equal
    ''' key, so the key type's equality decides which operations collapse into one entry.
    ''' </summary>
    Private DC As New Dictionary(Of FrmMod347.KeyDC, Operacion)

#End Region


#End Region


    ''' <summary>
    ''' The order matters: InitializeComponent must run first because every later step uses the
    ''' designer-created strips, text box and tables.
    ''' </summary>
    Public Sub New()

        ' La llamada a InitializeComponent() es necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Runs only outside the designer, so the designer surface never merges the secondary strip
        ' into the main one.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' Locks date changes for as long as this window exists; OnFormClosed is the only place
        ' here that calls UnlockDateChange.
        FrmInicio.LockDateChange()

        'Puesto el ejercicio actual en el formulario
        Me.TxtEjercicio.Value = Preferences.CurrentEjercicio
        ' All three tables get the same exercise, so the header and both detail grids read and
        ' write one year.
        Me.TModelo347.Ejercicio = Preferences.CurrentEjercicio
        Me.TDetalleOperadores347.Ejercicio = Preferences.CurrentEjercicio
        Me.TDetalleInmuebles347.Ejercicio = Preferences.CurrentEjercicio

        ' Cleared after the exercise is assigned, so the form does not start out flagged as having
        ' unsaved changes.
        Me.Modified = False

        'Definimos los Informes
        RP = New ReportDefinition(Preferences.CurrentConection, "Operadores", Preferences.CurrentSchema, "OP")
        ' The three UNION ALL branches must return the same 16 columns in the same order. {6} is
        ' the current exercise and every other placeholder is the schema. Issued invoices drop
        ' TipoIva 3 and 4; received ones also drop 6. Both keep only invoices whose detail lines
        ' sum IRPF to exactly 0. An issued invoice with no detail lines gets a NULL sum and is
        ' excluded, because NULL = 0 is not true. Cash entries (TipoPago 1) take the exercise from
        ' the lowest invoice number in their detail, falling back to {6} when none matches.
        RP.CustomQuery = String.Format("
                                SELECT 'FE' AS Tipo, FE.Ejercicio, FE.ID, FE.Fecha, FE.Nfra, FE.ImporteTotal, FE.TipoIva, FE.cliente AS CdTercero, FE.ClNif AS Nif, FE.ClNombreFiscal AS NombreFiscal, ISNULL(CL.Pais,'') AS PAIS, 0 As EsAcreedor, '' as Inmueble, FE.Tipo340 as TipoFactura, CL.RegimenIVA AS RegimenIVA, CL.CP AS CP
                                FROM {0}.FacturasEmitidas FE
                                LEFT JOIN {1}.Clientes CL ON CL.ID = Cliente
                                LEFT JOIN {2}.DetalleFacturasEmitidas DF ON DF.FacturaEmitida = FE.ID AND DF.Ejercicio = FE.Ejercicio
                                WHERE
	                                TipoIva <> 3 AND TipoIva <> 4
                                GROUP BY FE.Ejercicio, FE.ID, FE.Fecha, FE.Nfra, FE.ImporteTotal, FE.TipoIva, FE.cliente, FE.ClNif, FE.ClNombreFiscal, ISNULL(CL.Pais,''), FE.Tipo340, CL.RegimenIVA, CL.CP
                                HAVING SUM(DF.IRPF) = 0
                              UNION ALL
                                SELECT 'FR' AS Tipo, FR.Ejercicio, FR.ID, FR.FechaFactura AS Fecha, FR.Nfra, FR.ImporteTotal, FR.TipoIva, FR.Proveedor AS CdTercero, FR.PRNif AS Nif, FR.PRNombreFiscal AS NombreFiscal, ISNULL(PR.Pais,'') AS PAIS, FR.EsAcreedor, ISNULL(FR.Inmueble, ''), FR.TipoFactura, PR.RegimenIVA AS RegimenIVA, PR.CP AS CP
                                FROM {3}.DetalleFacturasRecibidas DF 
                                LEFT JOIN {4}.FacturasRecibidas FR ON DF.FacturaRecibida = FR.ID AND DF.Ejercicio = FR.Ejercicio
                                LEFT JOIN {5}.Proveedores PR ON PR.ID = FR.Proveedor AND PR.EsAcreedor = FR.EsAcreedor
                                WHERE
	                                TipoIva <> 3 AND TipoIva <> 4 AND TipoIva <> 6
                                GROUP BY FR.Ejercicio, FR.ID, FR.FechaFactura, FR.Nfra, FR.ImporteTotal, FR.TipoIva, FR.Proveedor, FR.PRNif , FR.PRNombreFiscal , ISNULL(PR.Pais,''), FR.EsAcreedor, ISNULL(FR.Inmueble, ''), FR.TipoFactura, PR.RegimenIVA, PR.CP 
                                HAVING SUM(DF.IRPF) = 0
                              UNION ALL  --Cobro metalico
                                SELECT 'CM' AS Tipo, ISNULL(FV.Ejercicio,{6}) AS Ejercicio, EN.ID AS ID, EN.Fecha, '' AS Nfra, EN.Importe AS ImporteTotal, 0 AS TipoIva, EN.Cliente AS CdTercero, CL.NIF AS Nif, CL.NombreFiscal AS NombreFiscal, ISNULL(CL.Pais,'') AS PAIS, 0 AS EsAcreedor, '' as Inmueble, 0 as TipoFactura , CL.RegimenIVA AS RegimenIVA, CL.CP AS CP
                                FROM {7}.Entregas EN
                                LEFT JOIN {8}.Clientes CL ON EN.Cliente = CL.ID
								LEFT JOIN (SELECT Entrega, MIN(Factura) AS Factura FROM {9}.DetalleEntregas GROUP BY Entrega) DE ON DE.Entrega = EN.ID
								LEFT JOIN {10}.FacturasVenta FV ON FV.ID = DE.Factura
                                WHERE TipoPago = 1 --Efectivo
                               ", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentEjercicio, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
        ' Name under which the report's data set is exposed.
        RP.DataSetName = "comando"
        ' The option order matters because the filter returns an index: Normal is 0,
        ' Complementaria 1 and Sustitutiva 2.
        Dim opts As String() = New String() {"Normal", "Complementaria", "Sustitutiva"}
        ' ResultType Index yields the position of the chosen option rather than its text,
        ' CanDelete False keeps the filter from being removed, and SelectedIndex 0 starts it at
        ' Normal.
        With RP.AddComboBoxFilter("Tipo Declaración", SearchCondition.IN, opts, New String() {""})
            .CanDelete = False
            .ResultType = DbContentType.Index
            .SelectedIndex = 0
            .Skip = True
        End With
        ' Both filters compare against OP.Fecha, the alias given to the report source, so every
        ' query branch must expose a Fecha column; received invoices rename FechaFactura for this.
        Dim df As SearchDateField = RP.AddDatePickerFilter("Desde Fecha", SearchCondition.GREATER_THAN_OR_EQUAL_TO, "OP.Fecha")
        Dim hf As SearchDateField = RP.AddDatePickerFilter("Hasta Fecha", SearchCondition.SMALLER_THAN_OR_EQUAL_TO, "OP.Fecha")
        df.Hidden = False
        hf.Hidden = False
        ' With ">=" and "<=", the defaults cover the whole current exercise N, from 1 January N
        ' through 31 December N inclusive.
        df.Result = New Date(Preferences.CurrentEjercicio, 1, 1)
        hf.Result = New Date(Preferences.CurrentEjercicio, 12, 31)

        ' Every result set passes through RPResultPreview before it is shown.
        AddHandler RP.ResultPreview, AddressOf RPResultPreview

        RP.Title = "Busqueda de Datos para el Modelo."
        ' Column names match the aliases of the query's select list, in the same order.
        RP.AddColumn("Tipo")
        RP.AddColumn("Ejercicio")
        RP.AddColumn("ID")
        RP.AddColumn("Fecha")
        RP.AddColumn("Nfra")
        RP.AddColumn("ImporteTotal")
        RP.AddColumn("TipoIva")
        RP.AddColumn("CdTercero")
        RP.AddColumn("Nif")
        RP.AddColumn("NombreFiscal")
        RP.AddColumn("Pais")
        RP.AddColumn("EsAcreedor")
        RP.AddColumn("Inmueble")
        RP.AddColumn("TipoFactura")
        RP.AddColumn("RegimenIva")
        RP.AddColumn("CP")
    End Sub


#Region "Métodos Privados"

    ''' <summary>
    ''' Bound to the Carta347 templates; the preview handler passes it TModelo347.ID, so letters
    ''' always come from the loaded declaration.
    ''' </summary>
    Private PrintHelper As New PrintHelper(TipoPlantillas.Carta347)

#End Region

#Region "Métodos Protegidos"

    ''' <summary>
    ''' Releases the lock taken in the constructor before the base class finishes closing.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Fills the ten letter buttons, covering preview, print, PDF and e-mail for all rows or
        ' one, with the Carta347 templates before the base load runs.
        CachePlantillas.TemplateToToolStrip(TipoPlantillas.Carta347, BtnCartasPrevisualizarAll, BtnCartasPrevisualizarOnlyOne, BtnCartasImprimirAll, BtnCartasImprimirOnlyOne, BtnCartasPdfAll, BtnCartasPdfOnlyOne, BtnCartasEMailAll, BtnCartasEMailAllToOne, BtnCartasEMailOnlyOne, BtnCartasEMailOnlyOneToOne)

        MyBase.OnLoad(e)
    End Sub

#End Region

#Region "+++ Operadores +++"

#Region "Manejadores de Botones"

    ''' <summary>
    ''' Maps a failure reason and column to a message in the cell's ErrorText; any other combination
    ''' leaves ErrorText unchanged.
    ''' </summary>
    Private Sub DgvOperadores_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvOperadores.CellValidationFails
        If e.FailReason = ValidationFailsReason.Empty AndAlso e.ColumnIndex = ClClave.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un número de Clave."
        ElseIf e.FailReason = ValidationFailsReason.InvalidValue AndAlso e.ColumnIndex = ClEsAcreedor.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Tiene que indicar un Tipo."
        ElseIf e.FailReason = ValidationFailsReason.InvalidValue AndAlso e.ColumnIndex = ClCdPais.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el País proporcionado."
        ElseIf e.FailReason = ValidationFailsReason.Empty AndAlso e.ColumnIndex = ClCdPais.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de País."
        End If
    End Sub

    ''' <summary>
    ''' Any successfully validated cell loses its previous message, whatever handler set it.
    ''' </summary>
    Private Sub DgvOperadores_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvOperadores.CellValidated
        DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' Clave is the position of the cell's text in ClClave.Items cast to the enum, so the third
    ''' item gives 2. Text not found in the list gives -1. Cancelling keeps the focus in the cell
    ''' until CheckTipoSegunClave accepts the pair.
    ''' </summary>
    Private Sub DgvOperadores_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) Handles DgvOperadores.CellValidating
        Select Case e.ColumnIndex
            Case ClEsAcreedor.ColumnIndex, ClClave.ColumnIndex
                If Not DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    Dim Clave As ClaveOperacionMod347 = CType(ClClave.Items.IndexOf(DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).Value), Short)
                    Dim TipoTercero As TipoTerceroMod347 = CType(DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue, Short)
                    If Not CheckTipoSegunClave(Clave, TipoTercero) Then
                        DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Format("No puede Elegir el tipo {0} para la clave {1}.", TipoTercero.ToString, Clave.ToString)
                        e.Cancel = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the clave/type check when leaving the row and always attaches the message to the
    ''' type column, so a row with an inconsistent pair cannot be committed even if neither cell was
    ''' edited.
    ''' </summary>
    Private Sub DgvOperadores_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) Handles DgvOperadores.RowValidating
        If Not DgvOperadores.Rows(e.RowIndex).IsNewRow Then
            Dim Clave As ClaveOperacionMod347 = CType(ClClave.Items.IndexOf(DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).Value), Short)
            Dim TipoTercero As TipoTerceroMod347 = CType(DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue, Short)
            If Not CheckTipoSegunClave(Clave, TipoTercero) Then
                DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).ErrorText = String.Format("No puede Elegir el tipo {0} para la clave {1}.", TipoTercero.ToString, Clave.ToString)
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clave is computed for every column change because both the clave and tercero branches need
    ''' it.
    ''' </summary>
    Private Sub DgvOperadores_CellValueChanged(sender As Object, e As DGVCellEventArgs) Handles DgvOperadores.CellValueChanged
        Dim Clave As ClaveOperacionMod347 = CType(ClClave.Items.IndexOf(DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).Value), Short)
        Select Case e.ColumnIndex
            Case ClClave.ColumnIndex
                If Not DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    ' A type of -1 means not yet chosen. Only then does a new clave set a default:
                    ' A, D and G give Proveedor and every other clave gives Cliente. A type
                    ' already chosen is never overwritten.
                    If DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = -1 Then
                        Select Case Clave
                            Case ClaveOperacionMod347.A, _
                                 ClaveOperacionMod347.D, _
                                 ClaveOperacionMod347.G
                                DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = TipoTerceroMod347.Proveedor
                            Case Else
                                DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = TipoTerceroMod347.Cliente
                        End Select
                    End If
                    ' Repaints the row and recomputes totals only for existing rows, after the
                    ' type default is in place.
                    PintaFilaDGV(e.RowIndex)
                    CalculaTotales()
                End If
            ' The clave, not the type column, decides the target. A, D and G copy the code into
            ' the provider column, and any other clave copies it into the client column. In each
            ' case the other column is cleared, so at most one of them holds a value.
            Case ClTercero.ColumnIndex
                If Not DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    Select Case Clave
                        Case ClaveOperacionMod347.A, _
                                ClaveOperacionMod347.D, _
                                ClaveOperacionMod347.G
                            DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex).DataValue = Nothing
                            DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex).DataValue = DgvOperadores.Rows(e.RowIndex).Cells(ClTercero.ColumnIndex).DataValue
                            ' Refreshes the related display data of the cell just set before the
                            ' provider record is read.
                            CType(DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex), DGVTextBoxCell).UpdateRelationData(True)
                            TProveedores.Read(CType(DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex).DataValue, String))
                            If TProveedores.Found Then
                                ' The province is the first two characters of the postal code,
                                ' padded on the right: "28001" gives "28" and "8" gives "8 ".
                                DgvOperadores.Rows(e.RowIndex).Cells(ClCodigoProvincia.ColumnIndex).DataValue = TProveedores.CP.PadRight(2).Substring(0, 2)
                            End If
                        Case Else
                            DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex).DataValue = Nothing
                            DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex).DataValue = DgvOperadores.Rows(e.RowIndex).Cells(ClTercero.ColumnIndex).DataValue
                            CType(DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex), DGVTextBoxCell).UpdateRelationData(True)
                            TClientes.Read(CType(DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex).DataValue, String))
                            If TClientes.Found Then
                                DgvOperadores.Rows(e.RowIndex).Cells(ClCodigoProvincia.ColumnIndex).DataValue = TClientes.CP.PadRight(2).Substring(0, 2)
                            End If
                    End Select
                    ' Any new tercero marks the row's cash exercise as the current one.
                    DgvOperadores.Rows(e.RowIndex).Cells(ClEjercicioMetalico.ColumnIndex).Value = Preferences.CurrentEjercicio
                End If
            ' Runs for new rows too, since this branch does not check IsNewRow.
            Case ClImporte.ColumnIndex
                'Calculamos el Resumen.
                CalculaTotales()
        End Select
    End Sub

    ''' <summary>
    ''' Buttons do nothing on the new row; the tercero button searches by the type column, unlike
    ''' CellValueChanged, which routes by clave.
    ''' </summary>
    Private Sub DgvOperadores_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvOperadores.CellButtonClick
        If Not DgvOperadores.Rows(e.RowIndex).IsNewRow Then
            Select Case e.ColumnIndex
                Case ClTercero.ColumnIndex
                    If e.ColumnIndex = ClTercero.ColumnIndex Then
                        Dim Clave As ClaveOperacionMod347 = CType(ClClave.Items.IndexOf(DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).Value), Short)
                        Dim TipoTercero As TipoTerceroMod347 = CType(DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue, Short)
                        Select Case TipoTercero
                            Case TipoTerceroMod347.Proveedor, TipoTerceroMod347.Acreedor
                                ' The same provider table serves creditors: EsAcreedor is True
                                ' only for Acreedor, and it must be set before Search.
                                TProveedores.EsAcreedor = TipoTercero = TipoTerceroMod347.Acreedor
                                TProveedores.Search(DgvOperadores.EditorControl)
                            Case Else
                                TClientes.Search(DgvOperadores.EditorControl)
                        End Select
                    End If
                ' The import button opens the operator detail dialog modally, with this form as
                ' its owner.
                Case ClImporte.ColumnIndex
                    Using dlg As New DlgDatosOperadores347(Me)
                        dlg.ShowDialog()
                    End Using
            End Select
        End If
    End Sub

    ''' <summary>
    ''' In the import column F3 is swallowed and F2 opens the same dialog as the cell button; other
    ''' keys and columns pass through.
    ''' </summary>
    Private Sub DgvOperadores_CellKeyDown(sender As Object, e As DGVCellKeyEventArgs) Handles DgvOperadores.CellKeyDown
        If Not DgvOperadores.Rows(e.RowIndex).IsNewRow AndAlso e.ColumnIndex = ClImporte.ColumnIndex Then
            If e.KeyCode = Keys.F3 Then
                e.Handled = True
            ElseIf e.KeyCode = Keys.F2 Then
                Using dlg As New DlgDatosOperadores347(Me)
                    dlg.ShowDialog()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cambiamos de fila.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DgvOperadores_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvOperadores.RowEnter
        If DgvOperadores.Rows(e.RowIndex).IsNewRow Then
            ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
            If Not LstFacturasOperacion.VirtualMode Then LstFacturasOperacion.Items.Clear()
        Else
            ' Loads the invoices of the operation whose ID the entered row holds.
            LoadFrasOperación(DgvOperadores.Rows(e.RowIndex).GetID)
        End If
    End Sub

#End Region

#End Region

#Region "+++ Inmuebles +++"

#Region "Manejadores de Botones"

    ''' <summary>
    ''' Same mapping as for operators: reason and column pick a message, and other cases leave
    ''' ErrorText as it is.
    ''' </summary>
    Private Sub DgvInmuebles_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvInmuebles.CellValidationFails
        If e.FailReason = ValidationFailsReason.Empty AndAlso e.ColumnIndex = ClInmNifArrendatario.ColumnIndex Then
            DgvInmuebles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un Nif del Arrendatario."
        ElseIf e.FailReason = ValidationFailsReason.Empty AndAlso e.ColumnIndex = ClInmApellidos.ColumnIndex Then
            DgvInmuebles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una Razón Social del Arrendatario."
        ElseIf e.FailReason = ValidationFailsReason.InvalidValue AndAlso e.ColumnIndex = ClInmCodInmueble.ColumnIndex Then
            DgvInmuebles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Inmueble seleccionado no existe."
        End If
    End Sub

    Private Sub DgvInmuebles_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvInmuebles.CellValidated
        DgvInmuebles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvInmuebles_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) Handles DgvInmuebles.CellValidating
        If DgvInmuebles.Rows(e.RowIndex).IsNewRow Then Return

    End Sub

    Private Sub DgvInmuebles_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) Handles DgvInmuebles.RowValidating
        If DgvInmuebles.Rows(e.RowIndex).IsNewRow Then Return

    End Sub

    ''' <summary>
    ''' Choosing a property fills the NIF and name columns from the current company, not from the
    ''' property record. Only the province code comes from the property's postal code, trimmed or
    ''' padded to two characters as for operators.
    ''' </summary>
    Private Sub DgvInmuebles_CellValueChanged(sender As Object, e As DGVCellEventArgs) Handles DgvInmuebles.CellValueChanged
        Select Case e.ColumnIndex
            Case ClInmCodInmueble.ColumnIndex
                DgvInmuebles.Rows(e.RowIndex).Cells(ClInmNifArrendatario.ColumnIndex).Value = Preferences.CurrentEmpresa.NIF
                DgvInmuebles.Rows(e.RowIndex).Cells(ClInmApellidos.ColumnIndex).Value = Preferences.CurrentEmpresa.NombreFiscal
                TInmuebles.Read(CType(DgvInmuebles.Rows(e.RowIndex).Cells(ClInmCodInmueble.ColumnIndex).DataValue, String))
                If TInmuebles.Found Then
                    DgvInmuebles.Rows(e.RowIndex).Cells(ClInmCodProvincia.ColumnIndex).DataValue = TInmuebles.CP.PadRight(2).Substring(0, 2)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' On existing rows, the import button opens the property detail dialog modally.
    ''' </summary>
    Private Sub DgvInmuebles_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvInmuebles.CellButtonClick
        If Not DgvInmuebles.Rows(e.RowIndex).IsNewRow AndAlso e.ColumnIndex = ClInmImporte.ColumnIndex Then
            Using dlg As New DlgDatosInmuebles347(Me)
                dlg.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub DgvInmuebles_RowEnter(sender As Object, e As DGVCellEventArgs) Handles DgvInmuebles.RowEnter
        If DgvInmuebles.Rows(e.RowIndex).IsNewRow Then
            ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
            If Not LstFacturasInmueble.VirtualMode Then LstFacturasInmueble.Items.Clear()
        Else
            ' Loads the invoices of the property whose ID the entered row holds.
            LoadFrasInmuebles(DgvInmuebles.Rows(e.RowIndex).GetID)
        End If
    End Sub

#End Region

#End Region

#Region "Funciones Relativas a las Facturas Emitidas / Recibidas -NO HACE FALTA- "

    ''' <summary>
    ''' Invoices, row colours and totals are rebuilt before the base class continues, so they
    ''' reflect the fields just read.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        'Borramos la Relación.
        ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
        If Not LstFacturasOperacion.VirtualMode Then LstFacturasOperacion.Items.Clear()


        Me.LoadFras()
        RepintaDGV()
        CalculaTotales()
        MyBase.OnDBLoadFields(e)
    End Sub

#Region "Cargar Facturas Operación"

#End Region

#Region "Manejadores"

    ''' <summary>
    ''' Nothing happens without a selection. The item is fetched with GetVirtualItem from the first
    ''' selected index.
    ''' </summary>
    Private Sub LstEmitidas_ItemActivate(sender As Object, e As EventArgs) Handles LstEmitidas.ItemActivate
        If LstEmitidas.SelectedIndices.Count = 0 Then Exit Sub

        Dim ItemFactura As ListViewItem = LstEmitidas.GetVirtualItem(LstEmitidas.SelectedIndices.Item(0))

        Dim Frm As BaseWindow = Nothing
        ' ShowForm may return Nothing, and then nothing is loaded. Otherwise the ID is written and
        ' Validar loads that invoice in the opened form.
        Frm = CType(ShowForm(GetType(FrmFacturasEmitidas)), BaseWindow)
        If Frm IsNot Nothing Then
            Frm.IDTextBox.Text = ItemFactura.Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub LstRecibidas_ItemActivate(sender As Object, e As EventArgs) Handles LstRecibidas.ItemActivate
        If LstRecibidas.SelectedIndices.Count = 0 Then Exit Sub

        Dim ItemFactura As ListViewItem = LstRecibidas.GetVirtualItem(LstRecibidas.SelectedIndices.Item(0))

        Dim Frm As BaseWindow = Nothing
        Frm = CType(ShowForm(GetType(FrmFacturasRecibidas)), BaseWindow)
        If Frm IsNot Nothing Then
            Frm.IDTextBox.Text = ItemFactura.Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub LstFacturasOperacion_ItemActivate(sender As Object, e As EventArgs) Handles LstFacturasOperacion.ItemActivate
        If LstFacturasOperacion.SelectedIndices.Count = 0 Then Exit Sub

        Dim ItemFactura As ListViewItem = LstFacturasOperacion.GetVirtualItem(LstFacturasOperacion.SelectedIndices.Item(0))

        Dim Frm As BaseWindow = Nothing
        ' Rows whose third-party type text is exactly "Cliente" open the issued-invoice form; any
        ' other text opens received invoices.
        If ItemFactura.SubItems(ClNTipoTercero.Index).Text = "Cliente" Then
            Frm = CType(ShowForm(GetType(FrmFacturasEmitidas)), BaseWindow)
        Else
            Frm = CType(ShowForm(GetType(FrmFacturasRecibidas)), BaseWindow)
        End If
        If Frm IsNot Nothing Then
            Frm.IDTextBox.Text = ItemFactura.Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub LstFacturasInmuebles_ItemActivate(sender As Object, e As EventArgs) Handles LstFacturasInmueble.ItemActivate
        If LstFacturasInmueble.SelectedIndices.Count = 0 Then Exit Sub

        Dim ItemFactura As ListViewItem = LstFacturasInmueble.GetVirtualItem(LstFacturasInmueble.SelectedIndices.Item(0))

        ' Property invoices always open in the received-invoice form.
        Dim Frm As BaseWindow = CType(ShowForm(GetType(FrmFacturasRecibidas)), BaseWindow)
        If Frm IsNot Nothing Then
            Frm.IDTextBox.Text = ItemFactura.Text
            Frm.IDTextBox.Validar()
        End If
    End Sub

#End Region

#End Region

#Region "Informes y Cartas"

#Region "Manejadores"

    ''' <summary>
    ''' The main button only opens its drop-down, so the actual action comes from the sub-items.
    ''' </summary>
    Private Sub CmdPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnCartasPrevisualizar.ButtonClick
        BtnCartasPrevisualizar.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Both drop-downs are closed first, and the empty special filter means no extra restriction is
    ''' applied. The preview runs only if AskForSave allows it, because it prints from
    ''' TModelo347.ID. The template is looked up by the clicked item's Tag.
    ''' </summary>
    Private Sub BtnCartasPrevisualizarAll_DropDownItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPrevisualizarAll.DropDownItemClicked
        BtnCartasPrevisualizarAll.DropDown.Close()
        BtnCartasPrevisualizar.DropDown.Close()
        PrintHelper.FiltroEspecial = String.Empty
        If AskForSave(BaseWindow.SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TModelo347.ID, CachePlantillas.GetPlantilla(CType(e.ClickedItem.Tag, String)))
        End If
    End Sub

#End Region

#End Region

End Class
End Namespace
