' Defines two table classes on the FENLEREN DataTable base: FormulasEscandallo, which holds
' production formulas for an article, and ConsumiblesMaquina, which holds consumables per machine
' with their hourly usage. Each constructor registers the table name, schema and fields. The typed
' properties read and write those fields through the indexer, using the same name strings.
' FormulasEscandallo also turns the current formula into quantity tables: it queries the
' MateriasEscandallo and SubProductoEscandallo rows whose Formula equals its ID, scales each line
' by the requested units, and resolves variant and warehouse from a work centre. Its search hooks
' join Articulos under the alias AR, and both the quick-search and the custom-search columns rely
' on that alias.
Imports FENLEREN.Data.Maestros.Articulos
Imports System.Data.Common
Imports System.Data.SqlClient

Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Maestros.Produccion
    ''' <summary>
    ''' Tabla de formulas de escandallo.
    ''' </summary>
    <Auditable("Maestros de Producción", "Definición de Escandallos", "FormulasEscandallo")>
    Public Class FormulasEscandallo
        Inherits FENLEREN.Data.Common.DataTable


        ''' <summary>
        ''' Se inicializa la tabla
        ''' </summary>
        Public Sub New()
            ' Schema is read from Preferences.CurrentSchema here, once. Unless Schema is
            ' reassigned later, every schema-qualified query and search relation this instance
            ' builds uses that value.
            TableName = "FormulasEscandallo"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 6


            ' The field names registered here are the same strings the typed properties below pass
            ' to the indexer, so renaming a field means changing both places.
            FieldCollection.AddText("Articulo", 50)
            FieldCollection.AddText("Variante", 4, True)
            FieldCollection.AddText("UndMedida", 4)
            FieldCollection.AddText("Nombre", 200)
            'Si se puede modificar la variante 
            FieldCollection.AddBoolean("VarianteVariable")
            'Si imprime ofertas
            FieldCollection.AddBoolean("Imprimir")

            FieldCollection.AddText("CategoriaOperario", 4, True)
            FieldCollection.AddNumeric("PzHora", 3, True)
            FieldCollection.AddText("TipoMaquina", 4, True)

            FieldCollection.AddText("Observaciones")

            ' AR.Nombre only resolves because the Articulos join added below is given the alias
            ' AR, so the alias and these strings must stay in step.
            QuickSearchFields.Add("FormulasEscandallo.Nombre")
            QuickSearchFields.Add("FormulasEscandallo.Articulo")
            QuickSearchFields.Add("AR.Nombre")

            'Relacionamos con Articulos
            QuickJoins.Add(New Pribeza.Data.SearchRelation(Schema, "Articulos", "Articulo", "ID", RelationType.Inner, "AR"))

            QuickSortFields.Add("FormulasEscandallo.Nombre ASC")

            ' Each result pairs a caption with a column expression. The Articulo caption shows the
            ' article's name through AR, not the code stored in this table.
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre", "FormulasEscandallo.Nombre"))
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Articulo", "AR.Nombre"))
        End Sub


        ''' <summary>
        ''' The Browsable and ReadOnly attributes only hide the property from designers and property
        ''' grids. Code can still assign through the setter, which stores the value under the field
        ''' name registered in the constructor.
        ''' </summary>
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Articulo() As String
            Get
                Return CType(Me("Articulo"), String)
            End Get
            Set(ByVal Value As String)
                Me("Articulo") = Value
            End Set
        End Property


        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Variante() As String
            Get
                Return CType(Me("Variante"), String)
            End Get
            Set(ByVal Value As String)
                Me("Variante") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property UndMedida() As String
            Get
                Return CType(Me("UndMedida"), String)
            End Get
            Set(ByVal Value As String)
                Me("UndMedida") = Value
            End Set
        End Property


        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property VarianteVariable() As Boolean
            Get
                Return CType(Me("VarianteVariable"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("VarianteVariable") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Imprimir() As Boolean
            Get
                Return CType(Me("Imprimir"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("Imprimir") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property CategoriaOperario() As String
            Get
                Return CType(Me("CategoriaOperario"), String)
            End Get
            Set(ByVal Value As String)
                Me("CategoriaOperario") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property PzHora() As Decimal?
            Get
                ' PzHora is read as Decimal?, which matches its registration with True as the
                ' third argument, unlike the plain Decimal UnidadesHora in ConsumiblesMaquina.
                Return CType(Me("PzHora"), Decimal?)
            End Get
            Set(ByVal Value As Decimal?)
                Me("PzHora") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property TipoMaquina() As String
            Get
                Return CType(Me("TipoMaquina"), String)
            End Get
            Set(ByVal Value As String)
                Me("TipoMaquina") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Observaciones() As String
            Get
                Return CType(Me("Observaciones"), String)
            End Get
            Set(ByVal Value As String)
                Me("Observaciones") = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns True when Variante is empty and False when a variant is set. Because VB string
        ''' comparison treats Nothing as equal to an empty string, a null Variante also yields True.
        ''' </summary>
        Public Function VarianteModificable()
            If Variante <> "" Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Builds the planned consumption for producing Uds units of this formula: one row per
        ''' MateriasEscandallo line whose Formula matches this instance's ID, with Consumidas fixed
        ''' at 0. Unlike GetConsumo, it has no lot, expiry, location or cost columns.
        ''' </summary>
        Public Function GetEstimacionConsumo(ByVal Centro As String, ByVal Variante As String, ByVal Uds As Decimal) As System.Data.DataTable
            Dim cntr As New CentrosTrabajo
            ' Starts empty so that a work centre that is not found still yields a parameter value,
            ' instead of reading AlmacenMatPrima from a record that was not loaded.
            Dim AlmMatPrim As String = ""

            cntr.Read(Centro)
            If cntr.Found Then
                AlmMatPrim = cntr.AlmacenMatPrima
            End If
            ' Only the schema is formatted into the SQL text, the same value in all four
            ' placeholders, and every caller value goes through parameters. The LEFT JOINs keep a
            ' material line even when its article, variant or warehouse has no match, leaving that
            ' name null, except NombreVariante, which ISNULL turns into an empty string. Example:
            ' a line with Unidades 2.5 and Uds 40 gives Unidades 100. With CopiaVariante 1 the row
            ' takes the requested Variante, otherwise it keeps the line's own variante.
            Dim SqlStr As String = String.Format("SELECT
	                                E.Articulo AS Articulo,
                                    A.Nombre AS NombreArticulo,
	                                IIF(E.CopiaVariante = 1, @Variante, E.variante) AS Variante, --Calculamos la Variante que le tocaría
	                                ISNULL(V.Nombre, '') AS NombreVariante,
                                    @AlmMatPrim AS Almacen,
                                    AL.Nombre AS NombreAlmacen,
	                                E.UndMedida AS UndMedida,
	                                E.Unidades * @Uds AS Unidades,
                                    0 AS Consumidas
                                FROM {0}.MateriasEscandallo E
                                LEFT JOIN {1}.Articulos A ON A.ID = E.Articulo
                                LEFT JOIN {2}.Variantes V ON V.Articulo = E.Articulo AND V.ID = IIF(E.CopiaVariante = 1, @Variante, E.variante)
                                LEFT JOIN {3}.Almacenes AL ON AL.ID = @AlmMatPrim
                                WHERE Formula = @Formula", Schema, Schema, Schema, Schema)
            ' @Formula is bound to this instance's ID, so the wanted formula must be loaded before
            ' calling.
            Return ICONN.ExecuteReadToTable(SqlStr,
                                      New DbParameter() {
                                          New SqlParameter("@AlmMatPrim", AlmMatPrim),
                                         New SqlParameter("@Variante", Variante),
                                    New SqlParameter("@Uds", Uds),
                                    New SqlParameter("@Formula", ID)
                                })
        End Function
        ''' <summary>
        ''' Devuelce una tabla con los CONSUMOS previsto para la produccion de esta formula.
        ''' </summary>
        ''' <param name="Centro">Centro de trabajo</param>
        ''' <param name="Variante">Variante del articulo a producir</param>
        ''' <param name="Uds">Cantidad a producir.</param>
        Public Function GetConsumo(ByVal Centro As String, ByVal Variante As String, ByVal Uds As Decimal) As System.Data.DataTable
            ' Uses the same query shape as GetEstimacionConsumo, but adds an empty Lote and
            ' Ubicacion, a null Caducidad and a Coste of 0 in place of Consumidas.
            Dim cntr As New CentrosTrabajo
            cntr.Read(Centro)

            Dim SqlStr As String = String.Format("SELECT
	                                E.Articulo AS Articulo,
                                    A.Nombre AS NombreArticulo,
	                                IIF(E.CopiaVariante = 1, @Variante, E.variante) AS Variante, --Calculamos la Variante que le tocaría
	                                ISNULL(V.Nombre, '') AS NombreVariante,
                                    @AlmMatPrim AS Almacen,
                                    AL.Nombre AS NombreAlmacen,
	                                E.UndMedida AS UndMedida,
                                    '' AS Lote,
                                    NULL AS Caducidad,
                                    '' AS Ubicacion,
	                                E.Unidades * @Uds AS Unidades,
                                    0 AS Coste
                                FROM {0}.MateriasEscandallo E
                                LEFT JOIN {1}.Articulos A ON A.ID = E.Articulo
                                LEFT JOIN {2}.Variantes V ON V.Articulo = E.Articulo AND V.ID = IIF(E.CopiaVariante = 1, @Variante, E.variante)
                                LEFT JOIN {3}.Almacenes AL ON AL.ID = @AlmMatPrim
                                WHERE Formula = @Formula", Schema, Schema, Schema, Schema)
            Return ICONN.ExecuteReadToTable(SqlStr,
                                      New DbParameter() {
                                          New SqlParameter("@AlmMatPrim", cntr.AlmacenMatPrima),
                                          New SqlParameter("@Variante", Variante),
                                    New SqlParameter("@Uds", Uds),
                                              New SqlParameter("@Formula", ID)
                                })
        End Function
        ''' <summary>
        ''' Devuelve la lista de subproductos y reciclaje para esta formula
        ''' </summary>
        ''' <param name="Centro">Centro en el que se produce.</param>
        ''' <param name="Variante">Variante producida.</param>
        ''' <param name="Uds">Unidades a producir</param>
        Public Function GetSubProductos(ByVal Centro As String, ByVal Variante As String, ByVal Uds As Decimal) As System.Data.DataTable
            ' Lists the by-product and recycling lines of SubProductoEscandallo for this formula,
            ' scaled by Uds like the consumption queries, with each line's destination warehouse
            ' chosen from the work centre.
            Dim cntr As New CentrosTrabajo
            cntr.Read(Centro)
            ' Both candidate warehouses are joined under separate aliases, so the IIF on
            ' E.Reciclaje can pick the name that matches the chosen code. Example: a line with
            ' Reciclaje 1 goes to AlmacenReciclaje and shows ALRC.Nombre, while any other
            ' Reciclaje value sends it to AlmacenSubProd with ALSP.Nombre. All five placeholders
            ' are filled with Schema.
            Dim SqlStr As String = String.Format("SELECT
	                                E.Articulo AS Articulo,
                                    A.Nombre AS NombreArticulo,
	                                IIF(E.CopiaVariante = 1, @Variante, E.variante) AS Variante, --Calculamos la Variante que le tocaría
	                                ISNULL(V.Nombre, '') AS NombreVariante,
                                    IIF(E.Reciclaje = 1, @AlmReciclaje, @AlmSubProducto) AS Almacen,
                                    IIF(E.Reciclaje = 1, ALRC.Nombre, ALSP.Nombre) AS NombreAlmacen,
	                                E.UndMedida AS UndMedida,
                                    '' AS Lote,
                                    NULL AS Caducidad,
                                    '' AS Ubicacion,
	                                E.Unidades * @Uds AS Unidades,
                                    0 AS Coste
                                FROM {0}.SubProductoEscandallo E
                                LEFT JOIN {1}.Articulos A ON A.ID = E.Articulo
                                LEFT JOIN {2}.Variantes V ON V.Articulo = E.Articulo AND V.ID = IIF(E.CopiaVariante = 1, @Variante, E.variante)
                                LEFT JOIN {3}.Almacenes ALSP ON ALSP.ID = @AlmSubProducto
                                LEFT JOIN {4}.Almacenes ALRC ON ALRC.ID = @AlmReciclaje
                                WHERE Formula = @Formula", Schema, Schema, Schema, Schema, Schema)
            ' SqlClient matches these parameters by name, so their order in the array need not
            ' follow their order in the SQL.
            Return ICONN.ExecuteReadToTable(SqlStr,
                                      New DbParameter() {
                                          New SqlParameter("@AlmSubProducto", cntr.AlmacenSubProd),
                                          New SqlParameter("@Variante", Variante),
                                          New SqlParameter("@Uds", Uds),
                                          New SqlParameter("@Formula", ID),
                                          New SqlParameter("@AlmReciclaje", cntr.AlmacenReciclaje)
                                })
        End Function


        ''' <summary>
        ''' Devuelve un motor de búsqueda personalizado
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            ' Configures the full search screen: an inner join to Articulos as AR, a left join to
            ' Variantes as VA, prefix filters on names, an article-code filter and the result
            ' columns. Because the Articulos join is inner, formulas with no matching Articulos
            ' row are left out of the results.
            e.Title = "Búsqueda de fórmulas de escandallo"

            ' tmpArt is not queried here. It is handed to the article-code filter below as its
            ' RelatedTable.
            Dim tmpArt As New Articulos.Articulos
            e.AddRelation(Schema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.Inner, "AR")
            Dim rel As SearchRelation
            ' Variantes is matched on two columns at once: Articulo to Articulo and Variante to
            ' ID; a formula of an article without variants is listed too (LeftJoin).
            rel = e.AddRelation(Schema, "Variantes", RelationType.LeftJoin, "VA")
            rel.LeftFields.Add(New SearchRelationField("Articulo"))
            rel.LeftFields.Add(New SearchRelationField("Variante"))
            rel.RightFields.Add(New SearchRelationField("Articulo"))
            rel.RightFields.Add(New SearchRelationField("ID"))

            e.AddTextFilter("Nombre fórmula", SearchCondition.Starts, TableName + ".Nombre")
            e.AddTextFilter("Nombre Artículo", SearchCondition.Starts, "AR.Nombre")

            ' Uses the Rellen condition on AR.ID with the current company's CdArFixed and
            ' CdArChars settings, so how a typed code is matched depends on that company's
            ' configuration.
            e.AddTextFilter("Código de Artículo", SearchCondition.Rellen, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "AR.ID").RelatedTable = tmpArt

            e.AddColumn("Nombre Fórmula", TableName + ".Nombre")
            e.AddColumn("Articulo", "AR.ID")
            e.AddColumn("Descripción", "AR.Nombre")
            ' VA.Nombre is null when the left join finds no matching variant, and ISNULL shows an
            ' empty string instead.
            e.AddColumn("Variante", "ISNULL(VA.Nombre, '')")

            ' The base handler runs last, after the title, relations, filters and columns have
            ' been set on e.
            MyBase.OnSearchBegin(e)
        End Sub
        Protected Overrides Sub OnCopyRow(ByVal e As DbCancelEventArgs)


            MyBase.OnCopyRow(e)

        End Sub

        Protected Overrides Sub OnAfterCopyRow(ByVal e As AfterCopyEventArgs)

            Dim destID As New SqlParameter("@DestID", e.DestinationID)
            Dim IDOrigen As New SqlParameter("@SourceID", e.SourceID)


            MyBase.OnAfterCopyRow(e)
        End Sub
    End Class

    ''' <summary>
    ''' Tabla de detalle de consumibles de maquinaria.
    ''' </summary>
    <Auditable("Maestros de Producción", "Detalle de consumibles por máquina", "ConsumiblesMaquina")>
    Public Class ConsumiblesMaquina
        Inherits FENLEREN.Data.Common.DataTable


        ''' <summary>
        ''' Se inicializa la tabla
        ''' </summary>
        Public Sub New()
            ' Uses the same schema source and six-character ID limit as FormulasEscandallo.
            ' Maquina is the field flagged as a foreign key.
            TableName = "ConsumiblesMaquina"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 6
            FieldCollection.AddText("Maquina", 6).IsForeignKey = True
            FieldCollection.AddText("Articulo", 50)
            FieldCollection.AddText("Variante", 4, True)
            ' UndMedida is registered with length 2 here, against 4 in FormulasEscandallo, so unit
            ' codes stored in this table must fit two characters.
            FieldCollection.AddText("UndMedida", 2)

            'Unidades de este consumible que se usan por hora cuando está en marcha la maquina
            FieldCollection.AddNumeric("UnidadesHora", 3)
        End Sub

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Maquina() As String
            Get
                Return CStr(Me("Maquina"))
            End Get
            Set(ByVal Value As String)
                Me("Maquina") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(ByVal Value As String)
                Me("Articulo") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(ByVal Value As String)
                Me("Variante") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(ByVal Value As String)
                Me("UndMedida") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property UnidadesHora() As Decimal
            Get
                Return CDec(Me("UnidadesHora"))
            End Get
            Set(ByVal Value As Decimal)
                Me("UnidadesHora") = Value
            End Set
        End Property

    End Class

End Namespace
