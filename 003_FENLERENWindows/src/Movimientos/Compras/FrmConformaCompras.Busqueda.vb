' Builds and runs the search for purchase delivery notes and returns still waiting to be
' conformed, and shows the results grouped in LstAlbaranes. The constructor creates the report
' definition RD through CreateReportDefinition, and DoSearch later queries through it. DoSearch
' loads the result table into the list in virtual mode and groups rows by supplier and VAT regime.
' It then empties Origenes and calls RecalculaBases, so that work always sees the newly loaded
' list and no mappings left from the earlier result.
Imports Pribeza.Data, Pribeza.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports System.ComponentModel

Namespace Movimientos.Compras
Partial Public Class FrmConformaCompras
    Inherits FENLEREN.Windows.Components.BaseDialog

    Protected Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClBaseImponible As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNumeroVto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClFechaVto As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClImporteVto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocPdte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocConforma As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClConformar As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClReferencia As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ChkDeducible As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents DgvDetalle As Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClIDIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClBase As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpReq As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClRetencion As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpIRPF As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImpTotal As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClNoDeducible As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPortes As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDtoPp As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClCCoste As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TProveedores As Data.Maestros.Clientes.Proveedores
    Protected Friend WithEvents TFPagos As Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents ClTipo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDocImpIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocImpReq As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocImpIRPF As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocPorte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocIDIVA As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDocIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPrcIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPrcReq As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocReq As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClDocIRPF As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPrcIRPF As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TCCoste As Data.Maestros.Contabilidad.CCoste
    Protected Friend WithEvents TsEdit As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TDetalleFactRecb As Data.Movimientos.Contabilidad.DetalleFactRecb
    Protected Friend WithEvents TRecibosPago As Data.Movimientos.Tesoreria.RecibosPago
    Protected Friend WithEvents TConformacion As Data.Movimientos.Contabilidad.Conformacion
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents TGruposCompra As Data.Maestros.Clientes.GruposCompra
    Protected Friend WithEvents CmbTipoFactura As BaseControls.ComboBox
    Protected Friend WithEvents LblTipoFactura As BaseControls.Label
    Protected Friend WithEvents ChkDatosProveedor As Pribeza.WinForms.CheckBox

    ''' <summary>
    ''' Maps each list item to the grid rows linked to it. DoSearch clears it on every successful
    ''' search, because the items it was keyed on belong to the replaced result.
    ''' </summary>
    Protected Origenes As New Dictionary(Of System.Windows.Forms.ListViewItem, List(Of Pribeza.WinForms.DGVRow))
    Protected IgnoreCheck As Boolean = False
    Protected IgnoreValue As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If LicenseManager.UsageMode = LicenseUsageMode.Runtime Then
            CreateReportDefinition()
            ' Needs CmbTipoFactura to already hold items from InitializeComponent; on an empty
            ' combo, setting index 0 throws.
            CmbTipoFactura.SelectedIndex = 0
        End If
    End Sub

    Protected Overridable Sub CreateReportDefinition()
        ' The alias "A" given here names the custom query as a whole, which is why the columns
        ' added below are written as "A.*".
        RD = New Pribeza.Data.ReportDefinition(Global.FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, _
                                                      "Comando", Global.FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "A")
        RD.Title = "Búsqueda de albaranes y devoluciones a conformar"

        ' Only documents with Conformado = 0 and NoConformar = 0 are returned. Pendiente is what
        ' is left to conform, so Neto 1000 with NetoConformado 400 gives 600. In the UNION ALL,
        ' SuDevolucion appears under the SuAlbaran column name, because the first SELECT names the
        ' columns. Grupo joins the supplier code with the first character of the regime, so
        ' supplier "P001" with regime 2 gives "P0012". Both placeholders receive the same schema.
        RD.CustomQuery = String.Format("SELECT 'Alb' AS Tipo, ID, SuAlbaran, Fecha, Neto, Neto - NetoConformado AS Pendiente, NetoConformado, Referencia, EsAcreedor, Proveedor, PrNombreFiscal," & vbNewLine & _
                                       "                                         RegimenIva, Proveedor + CAST(RegimenIVA as nchar(1)) AS Grupo, Main.GetNameFromRegimenIVA(RegimenIva) AS NombreRegimen, Version" & vbNewLine & _
                                       "		                            FROM {0}.AlbaranesCompra WHERE Conformado = 0 AND NoConformar = 0" & vbNewLine & _
                                       "	                             UNION ALL" & vbNewLine & _
                                       "	                             SELECT 'Dev' AS Tipo, ID, SuDevolucion, Fecha, Neto, Neto - NetoConformado AS Pendiente, NetoConformado, Referencia, EsAcreedor, Proveedor, PrNombreFiscal," & vbNewLine & _
                                       "                                         RegimenIva, Proveedor + CAST(RegimenIVA as nchar(1)) AS Grupo, Main.GetNameFromRegimenIVA(RegimenIva) AS NombreRegimen, Version" & vbNewLine & _
                                       "		                            FROM {1}.DevolucionesCompra WHERE Conformado = 0 AND NoConformar = 0", Global.FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, Global.FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        ' The inner join matches on both supplier code and EsAcreedor, so a document whose
        ' supplier row has a different creditor flag is dropped from the results.
        RD.AddRelation(Global.FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Proveedores", New String() {"Proveedor", "EsAcreedor"}, New String() {"ID", "EsAcreedor"}, Pribeza.Data.RelationType.Inner, "P")
        RD.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualThanDateOf, "Fecha")
        RD.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqualThanDateOf, "Fecha")
        RD.AddTextFilter("Proveedor", SearchCondition.EqualTo, "Proveedor")
        RD.AddTextFilter("Nombre Fiscal", SearchCondition.StartWith, "PrNombreFiscal")
        ' Filters on the supplier's purchase group through the "P" alias of the Proveedores
        ' relation above.
        RD.AddTextFilter("Grupo compras", SearchCondition.EqualTo, True, 3, "P.GrupoCompras").RelatedTable = TGruposCompra
        ' The columns of the custom query come first and P.NombreFiscal is appended after them, so
        ' the column indexes used for grouping in DoSearch follow the SELECT order above.
        RD.AddColumn("A.*")
        RD.AddColumn("P.NombreFiscal")
    End Sub

    Protected Overridable Sub DoSearch(ShowDialog As Boolean)
        ' The list is emptied before querying, so a failed search leaves it empty rather than
        ' showing stale rows.
        ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
        If Not LstAlbaranes.VirtualMode Then LstAlbaranes.Items.Clear()
        Dim Dt As System.Data.DataTable = RD.CreateDataTable(ShowDialog, Me)
        ' The code treats a Nothing result as a database error. It shows the error and leaves the
        ' list empty, with Origenes and the bases untouched.
        If Dt Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If

        LstAlbaranes.SetVirtualData(Dt)
        ' Rows are grouped by the Grupo column, one group per supplier and regime. In the SELECT
        ' order, indexes 9, 10 and 13 are Proveedor, PrNombreFiscal and NombreRegimen, so each
        ' header reads as supplier code, fiscal name and regime name.
        LstAlbaranes.EnableVirtualGroups("Grupo", "Proveedor {9}: {10} ({13})", "Grupo")

        Origenes.Clear()

        ' Runs only after the new data is in place and Origenes has been emptied, so it works from
        ' the fresh result alone.
        RecalculaBases()
    End Sub

End Class
End Namespace
