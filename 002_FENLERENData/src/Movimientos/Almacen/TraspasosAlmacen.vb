' Describes the header of a transfer between warehouses. The constructor registers the
' TraspasosAlmacen columns, sets defaults from user preferences when they exist and lists the
' columns shown by quick search. Its properties read and write those columns by name through the
' base DataTable indexer. OnSearchBegin joins the lines, their articles, variants and barcodes,
' and both warehouses, so that filters can match on any of them. CheckStock is shared and runs a
' stock query held in resources against the lines currently on screen, passing them as a table
' parameter together with the transfer ID.
Imports Pribeza.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports GlobalCompoments


Namespace Movimientos.Almacen


    <FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Traspasos entre almacenes", "TraspasosAlmacen")> Public Class TraspasosAlmacen
        Inherits FENLEREN.Data.Common.DataTable


        Public Sub New()

            ' Transfer IDs allow 10 characters, matching the Movimiento column that lines use to
            ' refer to them.
            MaxIdLenght = 10
            Schema = Preferences.CurrentSchema
            TableName = "TraspasosAlmacen"

            With FieldCollection
                .AddDate("Fecha")
                .AddText("AlmacenOrigen", 2)
                .AddText("AlmacenDestino", 2)
                .AddText("Referencia", 100)
                .AddText("Vendedor", 3)
                .AddText("Observaciones", 2000)
                .AddText("QuienCarga", 40)
                .AddText("QuienRevisa", 40)
                .AddText("Cliente", 6, True)
                .AddText("Delegacion", 4, True)
                .AddText("Tarifa", 2, True)
                .AddText("Transporte", 6, True)
                .AddNumeric("Paquetes")
                .AddNumeric("Peso", 3)
                .AddText("DomicilioEnvio", 100)
                .AddText("CPEnvio", 10)
                .AddText("PoblacionEnvio", 40)
                .AddText("ProvinciaEnvio", 40)
                .AddText("PaisEnvio", 2, True)
            End With

            ' Defaults come from user preferences only when these are loaded, and otherwise none
            ' are set here.
            If Preferences.UserPreferences IsNot Nothing Then
                ' The date default is a function, so the work date is read whenever the default is
                ' taken, while the warehouse and seller defaults below are copied once, at
                ' construction.
                FieldCollection("Fecha").DefaultFunction = Function()
                                                               Return Preferences.WorkDate
                                                           End Function

                FieldCollection("AlmacenOrigen").DefaultValue = Preferences.CurrentAlmacen
                FieldCollection("Vendedor").DefaultValue = Preferences.CurrentVendedor
            End If

            ' Quick search columns are registered whether or not preferences are loaded.
            QuickSearchResults.Add(New SearchResult("Fecha"))
            QuickSearchResults.Add(New SearchResult("AlmacenOrigen"))
            QuickSearchResults.Add(New SearchResult("AlmacenDestino"))
            QuickSearchResults.Add(New SearchResult("Referencia"))
            QuickSearchResults.Add(New SearchResult("Vendedor"))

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

        <Browsable(False), [ReadOnly](True)> Public Property AlmacenOrigen As String
            Get
                Return Me("AlmacenOrigen")
            End Get
            Set(value As String)
                Me("AlmacenOrigen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property AlmacenDestino As String
            Get
                Return Me("AlmacenDestino")
            End Get
            Set(value As String)
                Me("AlmacenDestino") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Referencia As String
            Get
                Return Me("Referencia")
            End Get
            Set(value As String)
                Me("Referencia") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Vendedor As String
            Get
                Return Me("Vendedor")
            End Get
            Set(value As String)
                Me("Vendedor") = value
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

        <Browsable(False), [ReadOnly](True)> Public Property QuienCarga As String
            Get
                Return Me("QuienCarga")
            End Get
            Set(value As String)
                Me("QuienCarga") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property QuienRevisa As String
            Get
                Return Me("QuienRevisa")
            End Get
            Set(value As String)
                Me("QuienRevisa") = value
            End Set
        End Property

#End Region

        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)

            e.Title = "Buscar Traspaso de almacén"
            ' Both tables are attached as RelatedTable to the warehouse and article filters below.
            Dim dtArticulos As New Maestros.Articulos.Articulos
            Dim dtAlmacenes As New Maestros.Articulos.Almacenes

            ' Lines are joined as L, their articles as A, and under each article its variants (V)
            ' and barcodes (CB). The filters below use these aliases. Variants and barcodes are left
            ' joins, so a transfer is found even when its articles have none of them.
            e.AddRelation(Schema, "LineasTraspasosAlmacen", "ID", "Movimiento", RelationType.InnerJoin, "L",
                          New SearchRelation(Schema,
                                             "Articulos",
                                             "Articulo",
                                             "ID",
                                             RelationType.InnerJoin,
                                             "A",
                                          New SearchRelation(Schema,
                                                             "Variantes",
                                                             "ID",
                                                             "Articulo",
                                                             RelationType.LeftJoin,
                                                             "V"),
                                          New SearchRelation(Schema,
                                                             "CodBarras",
                                                             "ID",
                                                             "Articulo",
                                                             RelationType.LeftJoin,
                                                             "CB")
                                            )
                         )

            ' Almacenes is joined twice, as AO for the origin and AD for the destination, so the
            ' results can show both names. Because these are inner joins, a transfer whose
            ' warehouse has no row in Almacenes is dropped.
            e.AddRelation(Schema, "Almacenes", "AlmacenOrigen", "ID", RelationType.InnerJoin, "AO")
            e.AddRelation(Schema, "Almacenes", "AlmacenDestino", "ID", RelationType.InnerJoin, "AD")

            e.AddTextFilter("Descripción del Artículo", SearchCondition.Contains, {"L.Descripcion"})
            ' A single search box is tested against the barcode, the variant reference and the
            ' article reference, reached through the CB, V and A aliases joined above.
            e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Contains, {"CB.CodBarras", "V.Referencia", "A.Referencia"})
            ' Header columns are qualified with TableName because joined tables have columns of
            ' the same name, such as Referencia in Articulos and Variantes.
            e.AddTextFilter("Referencia del movimiento de almacén", SearchCondition.Contains, {TableName & ".Referencia"})
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorOIgual, {TableName & ".Fecha"})
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.MenorOIgual, {TableName & ".Fecha"})
            ' The transfer number range compares the header ID with greater-or-equal and
            ' less-or-equal, so both bounds are included.
            e.AddTextFilter("Desde Nº movimiento de almacén", SearchCondition.MayorOIgual, {TableName & ".ID"})
            e.AddTextFilter("Hasta Nº movimiento de almacén", SearchCondition.MenorOIgual, {TableName & ".ID"})
            ' The same warehouse code is checked against both the origin and destination columns
            ' of the header.
            e.AddTextFilter("Código de Almacén", SearchCondition.Equals, {TableName & ".AlmacenOrigen", TableName & ".AlmacenDestino"}).RelatedTable = dtAlmacenes
            ' Matching on L.Articulo, through the inner join with the lines, finds transfers that
            ' have at least one line for that article.
            e.AddTextFilter("Contiene el Artículo", SearchCondition.Equals, {"L.Articulo"}).RelatedTable = dtArticulos
            e.AddColumn("Fecha", TableName & ".Fecha")
            e.AddColumn("Referencia", TableName & ".Referencia")
            ' The warehouse names come from the AO and AD joins added above.
            e.AddColumn("Almacén origen", "AO.Nombre")
            e.AddColumn("Almacén destino", "AD.Nombre")

            ' The base handler runs only after all relations, filters and columns are in place.
            MyBase.OnSearchBegin(e)
        End Sub

        Public Shared Function CheckStock(ByVal DT As FENLEREN.Data.SqlDataTypes.LinesOnScreen, ByVal ID As String) As SqlDataReader
            ' The query text is a format string. Its placeholders take the schema, the lines
            ' table and the column that links lines to the header, in that order.
            Dim CommandText As String = String.Format(My.Resources.DbQueriesAlmacen.CheckMinimoAlmacen, Preferences.CurrentSchema, "LineasTraspasosAlmacen", "Movimiento")
            ' The parameter names @Albaran and @MiTabla must match the names used in the
            ' CheckMinimoAlmacen query text.
            Return Preferences.CurrentConection.ExecuteRead(CommandText, New SqlParameter("@Albaran", ID), DT.ToSqlParameter("@MiTabla"))
        End Function


    End Class

End Namespace
