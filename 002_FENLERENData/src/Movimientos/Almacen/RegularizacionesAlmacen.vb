' Describes the header of a warehouse regularization. The constructor registers its columns in
' RegularizacionesAlmacen and, when user preferences exist, sets defaults for the two dates and
' the warehouse. The typed properties read and write those columns by name through the base
' DataTable indexer, with TipoRegularizacion stored as a byte and read back as the
' TiposRegularizacion enum. OnSearchBegin builds the search screen, joining the header to its
' warehouse and to its lines in LineasRegularizacionesAlmacen so that filters can reach line
' columns through the alias L.
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports Pribeza.Validations
Imports System.ComponentModel
Imports GlobalCompoments

Namespace Movimientos.Almacen


    <FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Regularizaciones de Almacén", "RegularizacionesAlmacen")> Public Class RegularizacionesAlmacen
        Inherits FENLEREN.Data.Common.DataTable

        Public Sub New()
            ' Header IDs are at most 6 characters, the same length as the Regularizacion column in
            ' LRegularizacionesAlmacen that refers to them.
            MaxIdLenght = 6
            Schema = Preferences.CurrentSchema
            TableName = "RegularizacionesAlmacen"
            With FieldCollection
                .AddDate("Fecha")
                .AddDate("FechaValidez")
                .AddText("Operario", 6, True)
                .AddText("Almacen", 2)
                .AddText("Tarifa", 2, True)
                .AddNumeric("TipoRegularizacion")
                .AddText("Observaciones", 2000)
            End With

            ' Defaults are set only when user preferences are loaded, and otherwise none are set
            ' here.
            If Preferences.UserPreferences IsNot Nothing Then
                ' The default is a function rather than a value, so the work date is read each
                ' time the default is taken and follows later changes to it.
                FieldCollection("Fecha").DefaultFunction = Function()
                                                               Return Preferences.WorkDate
                                                           End Function
                FieldCollection("FechaValidez").DefaultFunction = Function()
                                                                      Return Preferences.WorkDate
                                                                  End Function
                ' Unlike the dates, the warehouse default is copied once, when the object is
                ' built.
                FieldCollection("Almacen").DefaultValue = Preferences.CurrentAlmacen
            End If

        End Sub

#Region "Campos"


        <Browsable(False), [ReadOnly](True)> Public Property Fecha As Date
            Get
                Return Me("Fecha")
            End Get
            Set(value As Date)
                Me("fecha") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property FechaValidez As Date
            Get
                Return Me("FechaValidez")
            End Get
            Set(value As Date)
                Me("fechaValidez") = value
            End Set
        End Property


        <Browsable(False), [ReadOnly](True)> Public Property Operario As String
            Get
                Return Me("Operario")
            End Get
            Set(value As String)
                Me("Operario") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Almacen As String
            Get
                Return Me("Almacen")
            End Get
            Set(value As String)
                Me("Almacen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Tarifa As String
            Get
                Return Me("Tarifa")
            End Get
            Set(value As String)
                Me("Tarifa") = value
            End Set
        End Property

        ''' <summary>
        ''' The value is written as a byte with CByte, so enum values must fit in 0 to 255. The
        ''' search column shows 0 as Absoluta and any other value as Relativa.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property TipoRegularizacion As TiposRegularizacion
            Get
                Return Me("TipoRegularizacion")
            End Get
            Set(value As TiposRegularizacion)
                Me("TipoRegularizacion") = CByte(value)
            End Set
        End Property


        <Browsable(False), [ReadOnly](True)> Public Property Observaciones As String
            Get
                Return Me("Observaciones")
            End Get
            Set(value As String)
                Me("Observaciones") = value
            End Set
        End Property

#End Region

        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            e.Title = "Buscar regularización de almacén"
            Dim DtAlmacenes As New Maestros.Articulos.Almacenes
            ' Each Desde/Hasta pair applies greater-or-equal and less-or-equal to the same column,
            ' so both bounds are included in the range.
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorOIgual, {"RegularizacionesAlmacen.Fecha"})
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.MenorOIgual, {"RegularizacionesAlmacen.Fecha"})
            e.AddDatePickerFilter("Desde Fecha Validez", SearchCondition.MayorOIgual, {"RegularizacionesAlmacen.FechaValidez"})
            e.AddDatePickerFilter("Hasta Fecha Validez", SearchCondition.MenorOIgual, {"RegularizacionesAlmacen.FechaValidez"})
            ' Article filters use the line alias L, which is defined by the relation added below.
            e.AddTextFilter("Descripción del artículo", SearchCondition.Contains, {"L.Descripcion"})
            e.AddTextFilter("Código del artículo", SearchCondition.StartsWith, {"L.Articulo"})
            ' The length of 2 matches the Almacen column, and the related Almacenes table is
            ' shared by both warehouse filters.
            e.AddTextFilter("Desde Almacén", SearchCondition.MayorOIgual, True, 2, {"RegularizacionesAlmacen.Almacen"}).RelatedTable = DtAlmacenes
            e.AddTextFilter("Hasta Almacén", SearchCondition.MenorOIgual, True, 2, {"RegularizacionesAlmacen.Almacen"}).RelatedTable = DtAlmacenes
            ' Both relations are inner joins, so a regularization with no lines, or whose
            ' warehouse has no row in Almacenes, does not appear in the results.
            e.AddRelation(Schema, "Almacenes", "Almacen", "ID", RelationType.InnerJoin, "A")
            e.AddRelation(Preferences.CurrentSchema, "LineasRegularizacionesAlmacen", "ID", "Regularizacion", RelationType.InnerJoin, "L")
            e.AddColumn("RegularizacionesAlmacen.Fecha")
            e.AddColumn("Fecha Validez", "RegularizacionesAlmacen.FechaValidez")
            e.AddColumn("Almacén", "RegularizacionesAlmacen.Almacen")
            ' The warehouse name comes from the A join added above.
            e.AddColumn("Descripción", "A.Nombre")
            e.AddColumn("Tipo", "CASE TipoRegularizacion WHEN 0 THEN 'Absoluta' ELSE 'Relativa' END")
            ' The base handler runs only after the title, filters, relations and columns are in
            ' place.
            MyBase.OnSearchBegin(e)
        End Sub

    End Class

End Namespace
