' Builds the article maintenance window: the constructor sizes code fields, fills the
' unit-of-measure and VAT lists, removes or locks stock, batch, variant and unit controls
' according to the current company's preferences, and restores the user's chart settings. The
' overrides hook into the base window's record cycle: loading a record sets the title, documents,
' available stock and margins, clearing blanks the title, and a completed save reads the tariff
' change dates back into the grid before resetting the modified flag. The validation handlers set
' or clear ErrorProvider messages on text boxes and combos, and error text on grid cells. All
' preference-driven setup is skipped in the designer.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Maestros.Facturacion
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Maestros
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits BaseWindow
#Region "Properties"

#Region "Componentes"
    Protected Friend WithEvents TAtributos As Atributos
    Protected Friend WithEvents ClAtributo As DGVTextBoxColumn
    Protected Friend WithEvents ClNombreAtributo As DGVTextBoxColumn
    Protected Friend WithEvents LblOpciones As DgvTitle
    Protected Friend WithEvents FlowLayoutPanelOpciones As FlowLayoutPanel
    Protected Friend WithEvents ClValorAtributo As DGVTextBoxColumn
    Protected Friend WithEvents TxtDescripcionWeb As BaseControls.TextBox
    Protected Friend WithEvents LblDescripcionWeb As DgvTitle
    Protected Friend WithEvents TbpOtrosDatos As TabPage
    Protected Friend WithEvents TlpOtrosDatos As TableLayoutPanel
    Protected Friend WithEvents TableLayoutPF As TableLayoutPanel
    Protected Friend WithEvents TxtComentarioCtaVentas As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaVentas As BaseControls.TextBox
    Protected Friend WithEvents LblComentarioCtaVentas As BaseControls.Label
    Protected Friend WithEvents LblNombreCtaVentas As BaseControls.Label
    Protected Friend WithEvents LblCtaVentas As BaseControls.Label
    Protected Friend WithEvents TxtCtaVentas As BaseControls.TextBox
    Protected Friend WithEvents TPgc As PGC
    Protected Friend WithEvents CmdSearchCtaVentas As SearchButton
    Protected Friend WithEvents LblContabilidad As DgvTitle
    Protected Friend WithEvents LblCtaCompras As BaseControls.Label
    Protected Friend WithEvents TxtCtaCompras As BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCtaCompras As SearchButton
    Protected Friend WithEvents TxtNombreCtaCompras As BaseControls.TextBox
    Protected Friend WithEvents LblNombreCtaCompras As BaseControls.Label
    Protected Friend WithEvents TxtComentarioCtaCompras As BaseControls.TextBox
    Protected Friend WithEvents LblComentarioCtaCompras As BaseControls.Label
    Protected Friend WithEvents ClEtqNombre As DGVTextBoxColumn
    Protected Friend WithEvents TsSubirImagenesCarpeta As ToolStripMenuItem
    Protected Friend WithEvents ClVarianteReferencia As ColumnHeader
    ''' <summary>
    ''' Created with the article label template as part of constructing the form, before the
    ''' constructor body calls InitializeComponent.
    ''' </summary>
    Protected WithEvents PrintHelper As New PrintHelper(TipoPlantillas.EtiquetaArticulo)
#End Region

#End Region

#Region "Constructors"

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LstImagenes.AllowRemove = True

        ' Everything below reads GlobalCompoments preferences, so in the designer only
        ' InitializeComponent runs.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then

            ' Moves the secondary toolbar's items into the main toolbar.
            ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

            'Configuración de campos dinámicos para el usuario
            TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed

            TPgc.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars

            ' MaxLength on both account boxes equals the chart of accounts ID length given to
            ' TPgc, so a typed account code cannot exceed it.
            TxtCtaVentas.AutoFill = True
            TxtCtaVentas.MaxLength = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
            TxtCtaCompras.AutoFill = True
            TxtCtaCompras.MaxLength = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars

            ' ClUdMedida is loaded once from UnidMedidas and its items are copied into the other
            ' unit columns and combos, so those copies must stay after this load or they start
            ' empty.
            CmbIVA.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Impuestos", "Nombre")
            ClUdMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ClCodBarrasUdMedida.Items.AddRange(ClUdMedida.Items)
            ClTarifaUdMedida.Items.AddRange(ClUdMedida.Items)
            ClFidUdMedida.Items.AddRange(ClUdMedida.Items)
            CmbUdMedida.Items.AddRange(ClUdMedida.Items.ToArray)
            CmbUdMedidaCompra.Items.AddRange(ClUdMedida.Items.ToArray)
            CmbUdMedidaVenta.Items.AddRange(ClUdMedida.Items.ToArray)

            ' Unit columns use the company's unit decimals and price columns its sales decimals.
            ClCodBarrasUds.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ClTarifaUds.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ClTarifaPrecio.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            ClTarifaNeto.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            ClUdsMinimas.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ClUdsMaximas.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ClFidUnidades.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' The conversion factor is forced to whole numbers only when units have no decimals;
            ' otherwise it keeps its designer setting.
            If GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades = 0 Then
                ClFactorConversion.Decimals = 0
            End If

            ' Columns for disabled features are removed from the stock list, not hidden, so later
            ' code cannot assume they are present.
            If Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes Then LstStock.Columns.Remove(Me.ClStockLote)
            If Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad Then LstStock.Columns.Remove(Me.ClStockCaducidad)
            If Not GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas Then LstStock.Columns.Remove(Me.ClStockUbicacion)
            If Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                LstStock.Columns.Remove(Me.ClStockVariante)
                LstStock.Columns.Remove(Me.ClStockNombreVar)
            End If

            ' Without unit-of-measure management the unit columns stay read-only and the purchase
            ' and sale unit combos are disabled.
            ClCodBarrasUdMedida.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            ClTarifaUdMedida.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            ClFidUdMedida.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida

            CmbUdMedidaCompra.Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            CmbUdMedidaVenta.Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida


            ' Options 1 to 3 of RbgLote require batch management; option 0 keeps its designer
            ' state.
            RbgLote.Items(1).Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            RbgLote.Items(2).Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            RbgLote.Items(3).Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes

            'Habilito el botón de gestión de variantes
            TsAddVariante.Enabled = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            ' The tariff and bar code grids hold the article's own lines (Variante NULL), not its variants' (DlgVariantes).
            TTarifasArt.FieldCollection("Variante").IsFilter = True
            TCodBarras.FieldCollection("Variante").IsFilter = True

            'Si no se gestiona precio por cantidad en tarifas el campo es de solo lectura
            ClTarifaUds.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.PrecioPorCantidad

            ' The chart starts at the current year and takes year count, content, style, 3D and
            ' view angles from the current user's preferences.
            TxtEjercicioInicial.Value = Today.Year
            TxtEjerciciosAComparar.Value = GlobalCompoments.Preferences.CurrentUser.ChartYears
            RbgChartContent.SelectedIndex = GlobalCompoments.Preferences.CurrentUser.ChartValue
            RbgChartStyle.SelectedIndex = GlobalCompoments.Preferences.CurrentUser.ChartStyle
            ChkChart3D.Checked = GlobalCompoments.Preferences.CurrentUser.Chart3D
            ' Chart properties are only touched when ConGrafico is set.
            If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Inclination = GlobalCompoments.Preferences.CurrentUser.ChartInclination
            If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Rotation = GlobalCompoments.Preferences.CurrentUser.ChartRotation

            ' An X interval of 1 puts a label on every category.
            If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisX.Interval = 1
            If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisY.IntervalAutoMode = IntervalAutoMode.VariableCount

        End If
    End Sub

#End Region

#Region "Overrides Methods"

    ''' <summary>
    ''' Form-specific values are filled before the base handler runs; for ID 0042 and name Tornillo
    ''' the title reads "0042: Tornillo".
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        LblTitulo.Text = String.Format("{0}: {1}", TArticulos.ID, TArticulos.Nombre)
        LoadDocuments()
        TxtStockDisponible.Value = TArticulos.GetStock(StockKind.Disponible)
        LoadMargenes()
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(e As EventArgs)
        LblTitulo.Text = String.Empty
        MyBase.OnDBClearFields(e)
    End Sub

    ''' <summary>
    ''' After a save, the database's change dates for the tariff lines are copied into the grid so
    ''' it shows the stored values.
    ''' </summary>
    Protected Overrides Sub OnDBSaveCompleted(e As EventArgs)

        ' Reads only the article's own tariff lines (Variante NULL), the same set the tariff grid
        ' is filtered to.
        Dim Sql = $"SELECT ID, FechaUltimoCambio FROM {TTarifasArt.SQLTableName} WHERE Articulo = @Articulo AND Variante IS NULL"
        Dim ParamId As New SqlClient.SqlParameter("@Articulo", TArticulos.ID)
        Dim Fechas As New Dictionary(Of String, DateTime)
        Using dr As SqlClient.SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(Sql, ParamId)
            ' With no reader the method returns without resetting Modified or calling the base
            ' handler.
            If dr Is Nothing Then Exit Sub
            While dr.Read
                ' Keyed by tariff line ID, so each grid row can look up its own date.
                Fechas(dr("ID")) = dr("FechaUltimoCambio")
            End While
        End Using

        For Each Row In DGVTarifas.Rows
            ' The new-row placeholder and rows without an ID are skipped.
            If Not Row.IsNewRow AndAlso Row.GetID IsNot Nothing Then
                Row.Cells(ClTarifaFecha).DataValue = Fechas(Row.GetID)
            End If
        Next
        ' Estableciendo a false la propiedad modified establece a false la modificación 
        ' de también de todos las tablas hijo dentro de su mismo objeto DataSet
        Modified = False
        ' The base handler runs only after the dates are copied and Modified is cleared.
        MyBase.OnDBSaveCompleted(e)
    End Sub

    ''' <summary>
    ''' The document list is reloaded every time the window becomes visible.
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        If Visible Then
            LoadDocuments()
        End If
        MyBase.OnVisibleChanged(e)
    End Sub

#End Region

#Region "Validations"

    ''' <summary>
    ''' A control that passes validation loses any error icon left by an earlier failure.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles _
        TxtReferencia.Validated, TxtLineaNegocio.Validated, TxtMarca.Validated,
        TxtTipo.Validated, TxtModelo.Validated, TxtFamilia.Validated, TxtCodSubFamilia.Validated,
        TxtCodProveedor.Validated, CmbIVA.Validated, CmbUdMedida.Validated, TxtWeb.Validated,
        TxtNombre.Validated, TxtCtaVentas.Validated, TxtCtaCompras.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' The same account-not-found message serves both the sales and purchase account boxes; padding
    ''' -20 draws the icon inside the control.
    ''' </summary>
    Private Sub TxtContrapartida_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCtaCompras.ValidationFails, TxtCtaVentas.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El Código de cuenta que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Clears the error text on the validated cell in any of the listed grids; sender is used
    ''' late-bound, so every grid here must expose Rows.
    ''' </summary>
    Private Sub CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvProvArt.CellValidated, DGVTarifas.CellValidated,
        DgvCodBarras.CellValidated, DgvFidelizacion.CellValidated, DgvImpEsp.CellValidated, DgvArticAlmacen.CellValidated, DgvAtributos.CellValidated, DgvUdMedida.CellValidated
        sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Padding -20 draws the icon inside the control, as with the account boxes.
    ''' </summary>
    Private Sub TxtLineaNegocio_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtLineaNegocio.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "La línea de negocio proporcionada no existe en la base de datos")
    End Sub

    ''' <summary>
    ''' Only a missing name gets a message; other failure reasons leave the error unchanged. With a
    ''' 16-pixel icon the padding is -18.
    ''' </summary>
    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = ValidationFailsReason.ReqFail Then
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width + 2) * -1)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Artículo.")
        End If
    End Sub

    ''' <summary>
    ''' Fires for both the VAT and unit combos; SelectedIndex below 0 means nothing was chosen, and
    ''' cancelling keeps focus on the combo. With a 16-pixel icon the padding is -32.
    ''' </summary>
    Private Sub CmbIVA_Validating(sender As Object, e As CancelEventArgs) Handles CmbIVA.Validating, CmbUdMedida.Validating
        If sender.SelectedIndex < 0 Then
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), (ErrorProvider.Icon.Width + 16) * -1)
            e.Cancel = True
            ' The message is picked by which combo raised the event.
            ErrorProvider.SetError(DirectCast(sender, Control), If(sender Is CmbIVA, "Debe indicar un Tipo de IVA.", "Debe seleccionar la unidad de medida"))
        End If
    End Sub

    ''' <summary>
    ''' The unit column is checked first, so it gets the unit message whatever the failure reason;
    ''' other columns get the price or tariff message by reason.
    ''' </summary>
    Private Sub DGTarifas_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DGVTarifas.CellValidationFails
        If e.ColumnIndex = ClTarifaUdMedida.ColumnIndex Then
            DGVTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una unidad de medida a la que aplicar esta tarifa."
        ElseIf e.FailReason = ValidationFailsReason.ReqFail Then
            DGVTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Precio es un campo obligatorio."
        ElseIf e.FailReason = ValidationFailsReason.FkNotFound Then
            DGVTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Tarifa que ha indicado no existe en la base de datos."
        End If
    End Sub

    ''' <summary>
    ''' A missing warehouse gets the not-found message, an empty one the required message; other
    ''' reasons set nothing.
    ''' </summary>
    Private Sub DgvArticAlmacen_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvArticAlmacen.CellValidationFails
        If e.FailReason = ValidationFailsReason.FkNotFound Then
            DgvArticAlmacen.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén que ha indicado no existe en la base de datos."
        ElseIf e.FailReason = ValidationFailsReason.ReqFail Then
            DgvArticAlmacen.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es obligatorio. Indique un número de almacén o elimine la fila."
        End If
    End Sub

#End Region

End Class
End Namespace
