' Keeps an in-memory cache of per-article data: stock and surcharge flags, freight flag, tax code,
' base unit, unit weight, lot type, minimum margin, special taxes, unit factors, loyalty rules and
' warehouse locations. Every public lookup goes through GetData, which on a miss has an Articulos
' reader read the ID and then serves whatever entry DATA holds. Entries are written only by the
' two FillCache overloads. One takes a single already-read article row; the other loads many
' articles in one batch from a table parameter. GetCaducidad adds expiry dates per lot on demand,
' and ClearCache drops everything so the next lookup reads again.
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Singleton
Imports Pribeza.Data
Imports FENLEREN.Data.SqlDataTypes
Imports System.Data.Common
Imports System.Data.SqlClient
Imports FENLEREN.Data.Maestros.Otros

Namespace Cache

    Public Class CacheArticulos
        ''' <summary>
        ''' Maps article ID to its cached data. FillCache replaces entries whole, so a refill also
        ''' discards any expiry dates GetCaducidad had stored for that article.
        ''' </summary>
        Private DATA As New Dictionary(Of String, Articulo)
        ''' <summary>
        ''' Supplies the schema, the current company's UbicacionesCaoticas switch and the connection
        ''' GetCaducidad queries on.
        ''' </summary>
        Private Preferences As AppPreferences

        Public Sub New(Preferences As AppPreferences)
            Me.Preferences = Preferences
        End Sub

        ''' <summary>
        ''' Default property, so cache(ID) reads it. It inverts NoControlStock, so an ID that cannot
        ''' be found (a blank Articulo) reports True; SujetoaRecargo behaves the same way.
        ''' </summary>
        Default Public ReadOnly Property ControlaStock(ID As String) As Boolean
            Get
                Return Not GetData(ID).NoControlStock
            End Get
        End Property
        Public ReadOnly Property SujetoaRecargo(ID As String) As Boolean
            Get
                Return Not GetData(ID).NoReq
            End Get
        End Property
        Public ReadOnly Property EsPorte(ID As String) As Boolean
            Get
                Return GetData(ID).Porte
            End Get
        End Property
        Public ReadOnly Property CDIV(ID As String) As String
            Get
                Return GetData(ID).CDIV
            End Get
        End Property
        Public ReadOnly Property TipoLote(ID As String) As TiposPartida
            Get
                Return GetData(ID).TipoLote
            End Get
        End Property
        Public ReadOnly Property DCEsp(ID As String) As Dictionary(Of String, Decimal)
            Get
                Return GetData(ID).DCEsp
            End Get
        End Property
        Public ReadOnly Property MargenMinimo(ID As String) As Decimal?
            Get
                Return GetData(ID).MargenMinimo
            End Get
        End Property
        ''' <summary>
        ''' Gives the factor of UdMedida relative to the article's base unit. It falls back to 1
        ''' when the unit is Nothing, is the base unit itself, has no DcUdm row, or has a zero or
        ''' negative factor. For example, a unit whose DcUdm factor is 12 gives 12, and an unlisted
        ''' unit gives 1.
        ''' </summary>
        Public ReadOnly Property FactorConversion(ID As String, UdMedida As String) As Decimal
            Get
                If UdMedida Is Nothing Then
                    Return 1

                ElseIf UdMedida = GetData(ID).UdMedida Then
                    Return 1

                ElseIf GetData(ID).DcUdm.ContainsKey(UdMedida) = False Then
                    Return 1

                ElseIf GetData(ID).DcUdm(UdMedida) <= 0 Then
                    Return 1

                Else
                    Return GetData(ID).DcUdm(UdMedida)

                End If
            End Get
        End Property
        ''' <summary>
        ''' Weight of one UdMedida: the base weight scaled by the conversion factor, so a 12-unit
        ''' pack of an item weighing 0.5 gives 6.
        ''' </summary>
        Public ReadOnly Property PesoUnidad(ID As String, UdMedida As String) As Decimal
            Get
                Return FactorConversion(ID, UdMedida) * GetData(ID).PesoUnidad
            End Get
        End Property
        ''' <summary>
        ''' Ubicaciones is only filled when the company uses UbicacionesCaoticas, so otherwise every
        ''' warehouse yields an empty string.
        ''' </summary>
        Public ReadOnly Property Ubicacion(ID As String, Almacen As String) As String
            Get
                Dim DATA As Articulo = Me.GetData(ID)

                If DATA.Ubicaciones.ContainsKey(Almacen) Then
                    Return DATA.Ubicaciones(Almacen)

                Else
                    Return String.Empty
                End If
            End Get
        End Property

        ''' <summary>
        ''' Reads DATA directly, without the load that GetData would trigger on a miss.
        ''' </summary>
        Public ReadOnly Property IsCached(ID As String) As Boolean
            Get
                Return DATA.ContainsKey(ID)
            End Get
        End Property

        Public Sub ClearCache()
            Me.DATA.Clear()
        End Sub
        ''' <summary>
        ''' Caches one article from an already-read Articulos row, then fetches its child rows in
        ''' one batch on that row's own connection and schema. The item is stored before the query
        ''' runs, so if the reader comes back Nothing the article stays cached with only its main
        ''' fields. An existing entry for the same ID is overwritten.
        ''' </summary>
        Friend Sub FillCache(Tabla As Articulos, TRS As DbTransaction)
            Dim Item As New Articulo With {
                .NoControlStock = Tabla.NoControlStock, .NoReq = Tabla.NoREQ, .Porte = Tabla.Porte, .CDIV = Tabla.IVA, .UdMedida = Tabla.UndMedida, .PesoUnidad = Tabla.Peso, .MargenMinimo = Tabla.MargenMinimo, .TipoLote = Tabla.Partida
            }
            Me.DATA(Tabla.ID) = Item

            ' Produces three or four result sets, read back in exactly this order. The location
            ' query is appended only with UbicacionesCaoticas, and the same switch later decides
            ' whether a fourth NextResult is taken.
            Dim SQL As String = "SELECT Impuesto, Importe FROM {0}.ImpuestosEspArt WHERE Articulo = @Articulo" & vbNewLine & _
                                "SELECT UdMedida, Factor FROM {0}.ArticulosUdMedida WHERE Articulo = @Articulo" & vbNewLine &
                                "SELECT Desde, Hasta, ISNULL(UdMedida, '') AS UdMedida, Unidades, Puntos FROM {0}.ArticulosFidelizacion WHERE Articulo = @Articulo" & vbNewLine &
                                If(Me.Preferences.CurrentEmpresa.UbicacionesCaoticas, "SELECT Almacen, Ubicacion FROM {0}.ArticulosAlmacen WHERE Articulo = @Articulo", "")
            Using DR As DbDataReader = Tabla.ICONN.ExecuteRead(String.Format(SQL, Tabla.Schema), TRS, New DbParameter() {New SqlParameter("@Articulo", Tabla.ID)})
                If DR Is Nothing Then Return

                While DR.Read
                    Item.DCEsp(DR("Impuesto")) = DR("Importe")
                End While

                DR.NextResult()
                While DR.Read
                    Item.DcUdm(DR("UdMedida")) = DR("Factor")
                End While

                DR.NextResult()
                While DR.Read
                    ' A null unit arrives as an empty string through ISNULL and Trim, which
                    ' GetPuntos treats as applying to any unit. Hasta stays Nothing when null,
                    ' meaning the rule has no end.
                    Dim Tmp As New Fidelizacion With {.Desde = DR("Desde"), .Puntos = DR("Puntos"), .UdMedida = DR("UdMedida").ToString.Trim, .Unidades = DR("Unidades")}
                    If Not IsDBNull(DR("Hasta")) Then
                        Tmp.Hasta = DR("Hasta")
                    End If

                    Item.Puntos.Add(Tmp)
                End While

                If Me.Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                    DR.NextResult()
                    While DR.Read
                        Item.Ubicaciones(DR("Almacen")) = DR("Ubicacion")
                    End While
                End If
            End Using
        End Sub
        ''' <summary>
        ''' Bulk loader that caches every article referenced by Tabla in one round trip, passing the
        ''' lines as a table-valued parameter and reading four or five result sets. The first set
        ''' creates each entry. The later sets look entries up by Articulo, so they depend on that
        ''' first set having returned the parent row. Unlike the single-row overload, it uses
        ''' Preferences.CurrentSchema and the connection passed in.
        ''' </summary>
        Public Sub FillCache(CNN As IConn, Tabla As LinesOnScreen, TRS As DbTransaction)
            Dim SQL As String = String.Format("SELECT ID, NoControlStock, NoREQ, Porte, IVA, UndMedida, Peso, MargenMinimo, Partida FROM {0}.Articulos WHERE ID IN (SELECT Articulo FROM @Tabla)" & vbNewLine & _
                    "                    SELECT Articulo, Impuesto, Importe FROM {1}.ImpuestosEspArt WHERE Articulo IN (SELECT Articulo FROM @Tabla)" & vbNewLine & _
                    "                    SELECT Articulo, UdMedida, Factor FROM {2}.ArticulosUdMedida WHERE Articulo IN (SELECT Articulo FROM @Tabla)" & vbNewLine & _
                    "                    SELECT Articulo, Desde, Hasta, ISNULL(UdMedida, '') AS UdMedida, Unidades, Puntos FROM {3}.ArticulosFidelizacion WHERE Articulo IN (SELECT Articulo FROM @Tabla)", Me.Preferences.CurrentSchema, Me.Preferences.CurrentSchema, Me.Preferences.CurrentSchema, Me.Preferences.CurrentSchema)

            If Me.Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                SQL &= vbNewLine & String.Format("SELECT Articulo, Almacen, Ubicacion FROM {0}.ArticulosAlmacen WHERE Articulo IN (SELECT Articulo FROM @Tabla)", Me.Preferences.CurrentSchema)
            End If

            Using DR As DbDataReader = CNN.ExecuteRead(SQL, TRS, New DbParameter() {Tabla.ToSqlParameter("@Tabla")})
                If DR Is Nothing Then Return

                While DR.Read
                    Me.DATA(DR("ID")) = New Articulo With {
                        .NoControlStock = DR("NoControlStock"),
                        .NoReq = DR("NoREQ"),
                        .Porte = DR("Porte"),
                        .CDIV = DR("IVA"),
                        .UdMedida = DR("UndMedida"),
                        .PesoUnidad = DR("Peso"),
                        .TipoLote = CType(DR("Partida"), TiposPartida)
                    }
                    ' MargenMinimo is nullable in Articulo, so a null column leaves it Nothing.
                    If Not IsDBNull(DR("MargenMinimo")) Then Me.DATA(DR("ID")).MargenMinimo = DR("MargenMinimo")
                End While

                ' Each NextResult must follow the SQL order: special taxes, units, loyalty rules,
                ' then locations.
                DR.NextResult()
                While DR.Read
                    Me.DATA(DR("Articulo")).DCEsp(DR("Impuesto")) = DR("Importe")
                End While

                DR.NextResult()
                While DR.Read
                    Me.DATA(DR("Articulo")).DcUdm(DR("UdMedida")) = DR("Factor")
                End While

                DR.NextResult()
                While DR.Read
                    Dim Tmp As New Fidelizacion With {.Desde = DR("Desde"), .Puntos = DR("Puntos"), .UdMedida = DR("UdMedida").ToString.Trim, .Unidades = DR("Unidades")}
                    If Not IsDBNull(DR("Hasta")) Then
                        Tmp.Hasta = DR("Hasta")
                    End If

                    Me.DATA(DR("Articulo")).Puntos.Add(Tmp)
                End While

                ' This is the same switch used when the SQL was built, so the location set is read
                ' only when it was requested.
                If Me.Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                    DR.NextResult()
                    While DR.Read
                        Me.DATA(DR("Articulo")).Ubicaciones(DR("Almacen")) = DR("Ubicacion")
                    End While
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Returns a lot's expiry date, cached per article in Caducidades. A lot already cached is
        ''' served without a query unless UpdateCache is True, which forces a fresh read on
        ''' Preferences.CurrentConection outside any transaction. A DBNull result is cached as
        ''' Nothing, so a lot with no expiry date is not queried again.
        ''' </summary>
        Public Function GetCaducidad(ID As String, Lote As String, UpdateCache As Boolean) As Date?
            Dim DATA As Articulo = Me.GetData(ID)

            If UpdateCache OrElse DATA.Caducidades.ContainsKey(Lote) = False Then
                Dim SQL As String = String.Format("SELECT Caducidad FROM {0}.Caducidades WHERE Articulo = @Articulo AND Lote = @Lote", Me.Preferences.CurrentSchema)
                Dim Tmp As Object = CType(Me.Preferences.CurrentConection, IConn).ExecuteScalar(SQL, New DbParameter() {New SqlParameter("@Articulo", ID), New SqlParameter("@Lote", Lote)})
                DATA.Caducidades(Lote) = If(IsDBNull(Tmp), Nothing, Tmp)
            End If

            Return DATA.Caducidades(Lote)
        End Function
        ''' <summary>
        ''' Adds up points from every loyalty rule in force on Fecha whose unit is blank or equals
        ''' UdMedida. Each rule awards its Puntos once per complete block of its Unidades: a rule of
        ''' 2 points per 6 units gives Int(14 / 6) * 2 = 4 points for 14 units. Several matching
        ''' rules add together, and with none the result is 0.
        ''' </summary>
        Public Function GetPuntos(ID As String, Fecha As Date, UdMedida As String, Unidades As Decimal) As Integer
            For Each ITM In Me.GetData(ID).Puntos
                If ITM.Desde <= Fecha Then
                    ' Hasta is inclusive, so a rule ending on Fecha still counts.
                    If ITM.Hasta IsNot Nothing Then
                        If ITM.Hasta.Value < Fecha Then Continue For
                    End If

                    If ITM.UdMedida = "" OrElse ITM.UdMedida = UdMedida Then
                        GetPuntos += Int(Unidades / ITM.Unidades) * ITM.Puntos
                    End If
                End If
            Next
        End Function

        ''' <summary>
        ''' A null ID or an unknown ID yields a fresh default Articulo that is never stored. Callers
        ''' always get an object, and a missing article is read again on each call.
        ''' </summary>
        Private Function GetData(ID As String) As Articulo
            If ID Is Nothing Then Return New Articulo

            If Me.DATA.ContainsKey(ID) = False Then
                ' On a miss, an Articulos reader is given this cache and reads the ID. Afterwards
                ' DATA is checked again rather than assumed to be filled.
                Using Tmp As New Articulos(Me.Preferences, Me)
                    Tmp.Read(ID)
                End Using
            End If

            If Me.DATA.ContainsKey(ID) = False Then
                Return New Articulo
            End If

            Return Me.DATA(ID)
        End Function

        ''' <summary>
        ''' Holds the cached view of one article. Its dictionaries and list start empty, so a partly
        ''' loaded entry simply finds no rows.
        ''' </summary>
        Private Class Articulo
            Public NoControlStock As Boolean
            Public NoReq As Boolean
            Public Porte As Boolean
            Public CDIV As String
            Public UdMedida As String
            Public PesoUnidad As Decimal
            Public TipoLote As TiposPartida
            Public MargenMinimo As Decimal?

            Public DCEsp As New Dictionary(Of String, Decimal)
            Public DcUdm As New Dictionary(Of String, Decimal)
            Public Caducidades As New Dictionary(Of String, Date?)
            Public Ubicaciones As New Dictionary(Of String, String)
            Public Puntos As New List(Of Fidelizacion)
        End Class
        ''' <summary>
        ''' One loyalty rule, valid from Desde through Hasta (Nothing means no end), awarding Puntos
        ''' per Unidades of UdMedida (empty means any unit).
        ''' </summary>
        Private Class Fidelizacion
            Public Property Desde As Date
            Public Property Hasta As Date?
            Public Property UdMedida As String
            Public Property Unidades As Decimal
            Public Property Puntos As Integer
        End Class
    End Class

End Namespace
