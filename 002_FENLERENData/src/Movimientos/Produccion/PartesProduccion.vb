Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Movimientos.Produccion

    ''' <summary>
    ''' Production reports: what a work centre made for a production order, with the lot produced,
    ''' the time of operator and machine and their hourly costs. Materials used are in
    ''' ConsumosPartesProduccion and by-products in SubProductosProduccion.
    ''' </summary>
    <Auditable("Movimiento de Almacén", "Partes de producción", "PartesProduccion")>
    Public Class PartesProduccion : Inherits FENLEREN.Data.Common.DataTable
        ''' <summary>
        ''' Defines the report columns in the current schema with 10-character IDs. Fecha's default
        ''' is a lambda, so Preferences.WorkDate is read each time a default is needed rather than
        ''' once here. Orden, Centro, Articulo, Variante and UndMedida describe what was made, and
        ''' Almacen, Lote, Caducidad and Ubicacion describe where the output goes.
        ''' </summary>
        Sub New()
            TableName = "PartesProduccion"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10
            Me.FieldCollection.AddDate("Fecha").DefaultFunction = Function() Preferences.WorkDate
            Me.FieldCollection.AddText("Orden", 10)
            Me.FieldCollection.AddText("Centro", 4)
            Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Variante", 4, True)
            Me.FieldCollection.AddText("UndMedida", 4)
            Me.FieldCollection.AddText("Almacen", 2)
            Me.FieldCollection.AddText("Lote", 25)
            Me.FieldCollection.AddDate("Caducidad", False, True)
            Me.FieldCollection.AddText("Ubicacion", 10)
            ' Fabricadas and Rechazadas keep three decimals. UndMedida here is four characters
            ' wide, against two in SubProductosProduccion.
            Me.FieldCollection.AddNumeric("Fabricadas", 3)
            Me.FieldCollection.AddNumeric("Rechazadas", 3)
            Me.FieldCollection.AddText("Operario", 6, True)
            ' Operator and machine each have their own start time, end time and hourly cost with
            ' two decimals. CosteNeto keeps six decimals.
            Me.FieldCollection.AddTime("InicioOperario", "InicioOperario", True)
            Me.FieldCollection.AddTime("FinOperario", "FinOperario", True)
            Me.FieldCollection.AddNumeric("CosteHoraOperario", 2)
            Me.FieldCollection.AddText("Maquina", 6, True)
            Me.FieldCollection.AddTime("InicioMaquina", "InicioMaquina", True)
            Me.FieldCollection.AddTime("FinMaquina", "FinMaquina", True)
            Me.FieldCollection.AddNumeric("CosteHoraMaquina", 2)
            Me.FieldCollection.AddNumeric("CosteNeto", 6)
            Me.FieldCollection.AddText("Observaciones")
        End Sub

        ''' <summary>
        ''' Sets up the search dialog: a date range on Fecha, an exact production order, an article
        ''' prefix and a lot substring. The columns shown are date, order, article, lot and the
        ''' right-aligned quantity made. The base handler is called only after all of these are
        ''' added.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de partes de producción"
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.MoreOrEqual, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqual, "Fecha")
            e.AddTextFilter("Orden de producción", SearchCondition.Equal, "Orden")
            e.AddTextFilter("Artículo", SearchCondition.StartsWith, "Articulo")
            e.AddTextFilter("Lote", SearchCondition.Contains, "Lote")
            e.AddColumn("Fecha", "Fecha")
            e.AddColumn("Orden", "Orden")
            e.AddColumn("Artículo", "Articulo")
            e.AddColumn("Lote", "Lote")
            e.AddColumn("Fabricadas", "Fabricadas", HorizontalAlignment.Right)
            MyBase.OnSearchBegin(e)
        End Sub

    End Class

    ''' <summary>
    ''' By-products a production report gives besides the main article, with their lot, location,
    ''' quantity and cost.
    ''' </summary>
    <Auditable("Movimiento de Almacén", "Subproductos en partes de producción", "SubProductosProduccion")>
    Public Class SubProductosProduccion : Inherits FENLEREN.Data.Common.DataTable
        ''' <summary>
        ''' Columns of the by-product lines. Each line is tied to its report through the Parte
        ''' foreign key, which is 10 characters wide like the report IDs.
        ''' </summary>
        Sub New()
            TableName = "SubProductosProduccion"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10
            Me.FieldCollection.AddText("Parte", 10).IsForeignKey = True
            Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Variante", 4, True)
            Me.FieldCollection.AddText("UndMedida", 2)
            Me.FieldCollection.AddText("Almacen", 2)
            Me.FieldCollection.AddText("Lote", 25)
            Me.FieldCollection.AddDate("Caducidad", False, True)
            Me.FieldCollection.AddText("Ubicacion", 10)
            ' The decimals of Unidades come from the current company's DecimalesUnidades at the
            ' moment this object is built. A later change to that setting only applies to objects
            ' created afterwards.
            Me.FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
            Me.FieldCollection.AddNumeric("Coste", 6)
        End Sub

    End Class

End Namespace
