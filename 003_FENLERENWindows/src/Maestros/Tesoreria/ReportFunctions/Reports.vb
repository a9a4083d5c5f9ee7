' Builds and shows a listing of payment methods. The parameterless entry point passes Nothing as
' the parent to the overload, which describes the report over the FPagos table. That description
' covers filters, a join to TipoPago, sort choices and output columns. It is then handed, together
' with a local report layout, to a report window.
Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.WinForms
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components

Namespace Maestros.Tesoreria.ReportFunctions

    Friend Module Reports

        Public Sub ListadoFormasPago()

            ListadoFormasPago(Nothing)

        End Sub

        <BlockableReportAttribute("Clientes y Proveedores", "Listado de formas de pago")>
        Public Sub ListadoFormasPago(ByVal MdiParent As System.Windows.Forms.Form)

            Dim RD As New ReportDefinition(Preferences.CurrentConection, "FPagos", Preferences.CurrentSchema)

            RD.Title = "Listado de formas de pago"
            RD.AddTextFilter("Descripción", SearchCondition.Like, "FPagos.Nombre")
            ' This filter and the next bound FPagos.ID from both sides, so together they select an
            ' inclusive code range.
            RD.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 3, "FPagos.ID")
            RD.AddTextFilter("Hasta Codigo", SearchCondition.MinorEqual, True, 3, "FPagos.ID")
            RD.AddComboBoxFilter("Tipo de pago", SearchCondition.Equal, Preferences.CurrentSchema & ".TipoPago", "Nombre", "TipoPago")
            ' The join aliases TipoPago as "A", which the last column reads as A.Nombre, so the
            ' alias and that column must change together.
            RD.AddRelation(Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", RelationType.Inner, "A")

            RD.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Ascending))
            ' Items are added to SortBy(0), so the sort field must be added first.
            RD.SortBy(0).Items.Add(New ExtendedComboItem("Nombre", "FPagos.Nombre"))
            RD.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "FPagos.ID"))
            RD.SortBy(0).Items.Add(New ExtendedComboItem("Tipo Pago", "TipoPago"))


            RD.AddColumn("FPagos.ID")
            RD.AddColumn("FPagos.Nombre")
            RD.AddColumn("PrimerPago")
            RD.AddColumn("Cadencia")
            RD.AddColumn("Recibos")
            RD.AddColumn("Recargo")
            RD.AddColumn("A.Nombre", "TipoPago")

            Dim _Report As New FrmReportWindow()
            _Report.ReportDefinition = RD
            _Report.LocalReport = New FENLEREN.Windows.Maestros.Tesoreria.ReportFiles.FormasDePago
            _Report.ShowReport(MdiParent)

        End Sub

    End Module

End Namespace
