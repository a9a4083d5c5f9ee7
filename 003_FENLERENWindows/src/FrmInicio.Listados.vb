' Two menu handlers build and run list reports, and a date picker keeps the shared work date in
' sync. Each report handler creates a ReportDefinition on the default connection and current
' schema. It then adds filters, one sort selector and the columns to show, and only after that
' calls CreateDataSet. The date handler writes to the shared Preferences object.
Imports Pribeza
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN
Imports FENLEREN.Data

Partial Public Class FrmInicio
    Inherits System.Windows.Forms.Form

    Private Sub VendedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Report2 As New ReportDefinition(IConn.DefaultConnection, "Vendedores", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Report2.Title = "Informe de Vendedores"
        ' The GreaterOrEqual and LessthanOrEqual filters on ID form an inclusive range: Desde 5
        ' and Hasta 20 keep IDs 5 through 20.
        Report2.AddTextFilter("Desde Codigo", SearchCondition.GreaterOrEqual, True, 3, "ID")
        Report2.AddTextFilter("Hasta Codigo", SearchCondition.LessthanOrEqual, True, 3, "ID")
        Report2.AddTextFilter("Poblacion", SearchCondition.Equals, "Poblacion")
        Report2.AddTextFilter("CP", SearchCondition.Equals, "CP")
        Report2.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.ASC))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Domicilio"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Poblacion"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("CP"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Telfs"))
        ' Index 0 is Codigo, so the report starts sorted by ID in ascending order.
        Report2.SortBy(0).DefaultIndex = 0
        Report2.AddColumn("ID")
        Report2.AddColumn("Tlf")
        Report2.AddColumn("Domicilio")
        Report2.AddColumn("Poblacion")
        Report2.AddColumn("CP")
        ' CreateDataSet runs last, after every filter, sort item and column has been added.
        Report2.CreateDataSet(True, Nothing, True)
    End Sub

    Private Sub ClientesPorRutaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Builds the report over the Articulos table, with inclusive ranges on both ID and Nombre.
        Dim Report2 As New ReportDefinition(IConn.DefaultConnection, "Articulos", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Report2.Title = "Informe de Articulos"
        Report2.AddTextFilter("Desde Codigo", SearchCondition.GreaterOrEqual, True, 3, "ID")
        Report2.AddTextFilter("Hasta Codigo", SearchCondition.LessthanOrEqual, True, 3, "ID")
        Report2.AddTextFilter("Desde Nombre", SearchCondition.GreaterOrEqual, True, 3, "Nombre")
        Report2.AddTextFilter("Hasta Nombre", SearchCondition.LessthanOrEqual, True, 3, "Nombre")
        Report2.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.ASC))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Proveedor"))
        Report2.SortBy(0).Items.Add(New ExtendedComboItem("Familia"))
        Report2.SortBy(0).DefaultIndex = 0
        Report2.AddColumn("ID")
        Report2.AddColumn("Nombre")
        Report2.AddColumn("Familia")
        Report2.AddColumn("CodProveedor")
        ' As with the Vendedores report, the data set is built only once the whole definition is
        ' in place.
        Report2.CreateDataSet(True, Nothing, True)
    End Sub

    Private Sub TxtFechaTrabajo_DateChanged(sender As Object, e As EventArgs) Handles TxtFechaTrabajo.DateChanged
        ' A cleared date has no value, so the previous WorkDate stays in place and is not
        ' overwritten.
        If TxtFechaTrabajo.DateValue.HasValue Then
            FENLEREN.Data.GlobalCompoments.Preferences.WorkDate = TxtFechaTrabajo.DateValue.Value
        End If
    End Sub

End Class
