' Maps warehouse movements and captured signatures onto database tables and adds two plain holder
' classes for other code. MovimientosAlmacen declares its columns in the constructor, takes some
' defaults from the global preferences, and on search joins line, article, variant, barcode and
' warehouse tables so that filters can reach line-level data. FirmaDigital stores a signature
' image as PNG bytes beside the signer's details and can find its record by the value of any
' column. CheckStock formats a query from resources and runs it on the current connection, sending
' screen lines as a table parameter.
Imports System.Drawing
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.SqlDataTypes

Namespace Movimientos.Almacen

    <Auditable("Movimiento de Almacén", "Movimientos de Almacén", "MovimientosAlmacen")>
    Public Class MovimientosAlmacen
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Columns must be registered before defaults are attached, because the defaults are set
        ''' through FieldCollection.Item by column name.
        ''' </summary>
        Sub New()
            MaxIdLenght = 10
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "MovimientosAlmacen"

            FieldCollection.AddDate("Fecha")
            FieldCollection.AddText("Almacen", 2)
            FieldCollection.AddText("Referencia", 100)
            FieldCollection.AddText("TipoMovimiento", 4)
            FieldCollection.AddText("Vendedor", 3)
            FieldCollection.AddText("Observaciones", 2000)

            ' Defaults are attached only when UserPreferences is set; otherwise Fecha, Almacen and
            ' Vendedor get no default from this constructor.
            If GlobalCompoments.Preferences.UserPreferences IsNot Nothing Then
                ' A lambda runs each time the default is taken, so a WorkDate change after
                ' construction is seen, while the two DefaultValue assignments below copy the
                ' warehouse and seller values as they are now.
                FieldCollection.Item("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
                FieldCollection.Item("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
                FieldCollection.Item("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
            End If

            ' These three columns make up the quick search result list.
            QuickSearchResults.Add(New SearchResult("Fecha"))
            QuickSearchResults.Add(New SearchResult("Almacen"))
            QuickSearchResults.Add(New SearchResult("Vendedor"))
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Fecha As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                Me("fecha") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Almacen As String
            Get
                Return Me("Almacen")
            End Get
            Set(ByVal value As String)
                Me("Almacen") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Referencia As String
            Get
                Return Me("Referencia")
            End Get
            Set(ByVal value As String)
                Me("Referencia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Vendedor As String
            Get
                Return Me("Vendedor")
            End Get
            Set(ByVal value As String)
                Me("Vendedor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Observaciones As String
            Get
                Return Me("Observaciones")
            End Get
            Set(ByVal value As String)
                Me("Observaciones") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoMovimiento As String
            Get
                Return Me("TipoMovimiento")
            End Get
            Set(ByVal value As String)
                Me("TipoMovimiento") = value
            End Set
        End Property

        ''' <summary>
        ''' Fills in the search definition: title, joins with aliases, filters and result columns.
        ''' Only then does it hand off to the base handler.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar movimientos de almacén"

            ' These instances serve only as the RelatedTable of the two Like filters at the end of
            ' the method.
            Dim Almacenes As New Maestros.Articulos.Almacenes
            Dim Articulos As New Maestros.Articulos.Articulos

            ' Nested relation: the lines table gets alias L, pairing fields ID and Movimiento.
            ' Inside it, Articulos gets alias A, and Variantes and CodBarras hang off the article
            ' as V and CB. The filters below refer to these aliases, so renaming one breaks them.
            Call e.AddRelation(Schema, "LineasMovimientosAlmacen", "ID", "Movimiento", RelationType.Cmp, "L",
                               New SearchRelation(Schema, "Articulos", "Articulo", "ID", RelationType.Cmp, "A",
                                                  New SearchRelation(Schema, "Variantes", "ID", "Articulo", RelationType.Cmp, "V"),
                                                  New SearchRelation(Schema, "CodBarras", "ID", "Articulo", RelationType.Cmp, "CB")))


            ' Alias AM supplies the warehouse name shown in the Almacén result column.
            Call e.AddRelation(Schema, "Almacenes", "Almacen", "ID", RelationType.Cmp, "AM")


            Call e.AddTextFilter("Descripción del Artículo", SearchCondition.Contains, "L.Descripcion")
            ' A single filter covers barcode, variant reference and article reference through the
            ' CB, V and A aliases.
            Call e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Contains, "CB.CodBarras", "V.Referencia", "A.Referencia")
            Call e.AddTextFilter("Referencia del movimiento de almacén", SearchCondition.Contains, TableName & ".Referencia")
            ' The Desde/Hasta pair gives an inclusive date range: GreaterEqualThan and
            ' LesserEqualThan both keep the boundary dates.
            Call e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualThan, TableName & ".Fecha")
            Call e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LesserEqualThan, TableName & ".Fecha")
            ' ID bounds are inclusive too, and both are text filters on the table's ID.
            Call e.AddTextFilter("Desde Nº movimiento de almacén", SearchCondition.GreaterEqualThan, TableName & ".ID")
            Call e.AddTextFilter("Hasta Nº movimiento de almacén", SearchCondition.LesserEqualThan, TableName & ".ID")
            ' The filter is returned by the call, so RelatedTable is set on that same filter
            ' object.
            e.AddTextFilter("Código de Almacén", SearchCondition.Like, TableName & ".Almacen").RelatedTable = Almacenes
            e.AddTextFilter("Contiene el Artículo", SearchCondition.Like, "L.Articulo").RelatedTable = Articulos

            Call e.AddColumn("Fecha", TableName & ".Fecha")
            Call e.AddColumn("Referencia", TableName & ".Referencia")
            Call e.AddColumn("Almacén", "AM.Nombre")

            Call MyBase.OnSearchBegin(e)
        End Sub

        Public Shared Function CheckStock(ByVal DT As LinesOnScreen, ByVal ID As String) As SqlClient.SqlDataReader
            Dim Query As String

            Query = String.Format(My.Resources.DbQueriesAlmacen.CheckMinimoAlmacen, GlobalCompoments.Preferences.CurrentSchema, "LineasMovimientosAlmacen", "Movimiento")
            Return GlobalCompoments.Preferences.CurrentConection.ExecuteRead(Query, New SqlClient.SqlParameter("@Albaran", ID), DT.ToSqlParameter("@MiTabla"))
        End Function

    End Class

    ''' <summary>
    ''' Plain settings holder. Albaranes is ReadOnly, so the list reference is fixed but its
    ''' contents can change.
    ''' </summary>
    Public Class FactItem
        Public ReadOnly Albaranes As New ListaDocumentos
        Public Property Cliente As String
        Public Property UsarDatosFiscalesCliente As Boolean
        Public Property UsarCondicionesCliente As Boolean
        Public Property CopiarObservaciones As Boolean
        Public Property Delegacion As String
        Public Property Serie As String
    End Class

    <Auditable("Movimiento de Almacén", "Capturar firma", "FirmaDigital")>
    Public Class FirmaDigital
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Uses the global preferences; the other constructor lets a caller supply a different
        ''' preferences object.
        ''' </summary>
        Sub New()
            Me.New(GlobalCompoments.Preferences)
        End Sub

        Public Sub New(ByVal Preferences As FENLEREN.Data.Singleton.AppPreferences)
            ' The base class receives the connection from the given preferences, not from the
            ' global ones.
            MyBase.New(Preferences.CurrentConection)
            FixedLenght = True
            MaxIdLenght = 10
            Schema = Preferences.CurrentSchema
            TableName = "FirmaDigital"

            FieldCollection.AddText("Albaran", 10, True)
            FieldCollection.AddDate("Fecha", True)
            FieldCollection.AddText("Nombre", 200)
            FieldCollection.AddText("Dni", 20)
            FieldCollection.AddBinary("Firma")
            FieldCollection.AddBinary("DatosFirma")

            ' Now includes the time of day, unlike the WorkDate default used for movements, and is
            ' evaluated when the default is applied.
            FieldCollection.Item("Fecha").DefaultFunction = Function() Now
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Fecha As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                Me("fecha") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Albaran As String
            Get
                Return Me("Albaran")
            End Get
            Set(ByVal value As String)
                Me("Albaran") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Nombre As String
            Get
                Return Me("Nombre")
            End Get
            Set(ByVal value As String)
                Me("Nombre") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Dni As String
            Get
                Return Me("Dni")
            End Get
            Set(ByVal value As String)
                Me("Dni") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Firma As Image
            Get
                ' Nothing or a zero-length array both read as no signature. Any other value is
                ' decoded into a new Image on each get. The MemoryStream is left open because
                ' Image.FromStream needs its stream for the image's lifetime.
                If Me("Firma") Is Nothing OrElse CType(Me("Firma"), Byte()).Length = 0 Then
                    Return Nothing
                Else
                    Return Image.FromStream(New System.IO.MemoryStream(CType(Me("Firma"), Byte())))
                End If
            End Get
            Set(ByVal Value As Image)
                If Value Is Nothing Then
                    Me("Firma") = Nothing
                Else
                    ' Whatever the source format, the stored bytes are always PNG.
                    Using Memory As New System.IO.MemoryStream
                        Value.Save(Memory, System.Drawing.Imaging.ImageFormat.Png)
                        Me("Firma") = Memory.ToArray
                    End Using
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same column as Firma, but with no decoding, so writing here replaces the image that
        ''' Firma returns.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property FirmaRawData As Byte()
            Get
                Return Me("Firma")
            End Get
            Set(ByVal value As Byte())
                Me("Firma") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property DatosFirma As Byte()
            Get
                Return Me("DatosFirma")
            End Get
            Set(ByVal value As Byte())
                Me("DatosFirma") = value
            End Set
        End Property

        ''' <summary>
        ''' Finds a signature by the value of any column. An empty Value, or one with no match,
        ''' clears the record, puts Value into that column and returns True. Otherwise it returns
        ''' whatever Read gives for the ID found.
        ''' </summary>
        Public Overloads Function ReadByDocument(ByVal Campo As String, ByVal Value As String) As Boolean
            Dim ID As Object

            If String.IsNullOrEmpty(Value) Then
                Call Clear()
                Me(Campo) = Value
                Return True
            End If

            Dim ParamValor As New SqlClient.SqlParameter("@ID", Value)
            ' Value goes in as a parameter. The column name goes inside brackets with any ]
            ' doubled so it cannot close the identifier, and a Nothing Campo becomes an empty
            ' name.
            ID = ICONN.ExecuteScalar(String.Format("SELECT ID FROM {0}.Firmadigital WHERE [{1}] = @ID", Schema, If(Campo, "").Replace("]", "]]")), ParamValor)
            ' No row and a DBNull ID count alike. For example, Campo "Albaran" with a value that
            ' matches no row leaves a cleared record whose Albaran holds that value.
            If IsDBNull(ID) OrElse String.IsNullOrEmpty(ID) Then
                Call Clear()
                Me(Campo) = Value
                Return True
            Else
                Return Read(CStr(ID))
            End If
        End Function
    End Class

    ''' <summary>
    ''' Settings holder whose constructor sets a few defaults. The other value properties start at
    ''' False, zero or Nothing.
    ''' </summary>
    Public Class BasesRequiredValues

        Public Sub New()
            AcumulaPuntos = False
            Regimen = Maestros.Clientes.RegimenesDeIva.RegimenGeneral
            Portes = 0
            OtrosPortes = 0
            TipoPortes = TiposDePortes.Debidos
            ' Today carries no time part, unlike Now.
            Fecha = Today
        End Sub

        Public Property IvaIncluido As Boolean
        Public Property DGV As DGV
        Public Property AcumulaPuntos As Boolean
        Public Property Regimen As Maestros.Clientes.RegimenesDeIva
        Public Property Portes As Decimal
        Public Property OtrosPortes As Decimal
        Public Property TipoPortes As TiposDePortes
        Public Property IvaPortes As String
        Public Property Fecha As Date
        Public Property DtoGral As Decimal
        Public Property DtoPp As Decimal
        Public Property Rappel As Decimal
        Public Property GasFin As Decimal
        Public Property IRPF As Decimal
        Public Property Centimo As Decimal
        ''' <summary>
        ''' References to grid columns; any not assigned stay Nothing.
        ''' </summary>
        Public Property ClArticulo As DgvColumn
        Public Property ClVariante As DgvColumn
        Public Property ClUbicacion As DgvColumn
        Public Property ClLote As DgvColumn
        Public Property ClCaducidad As DgvColumn
        Public Property ClAlmacen As DgvColumn
        Public Property ClImporte As DgvColumn
        Public Property ClIva As DgvColumn
        Public Property ClUnidades As DgvColumn
        Public Property ClUnidadesMax As DgvColumn
        Public Property ClPrecio As DgvColumn
        Public Property ClDto1 As DgvColumn
        Public Property ClDto2 As DgvColumn
        Public Property ClDto3 As DgvColumn
        Public Property ClUdMedida As DgvColumn
        Public Property ClPorte As DgvColumn
        Public Property ClCoste As DgvColumn
        Public Property ClNeto As DgvColumn
        Public Property ClFiltro As DgvColumn
        Public Property ClCancelado As DgvColumn
    End Class

End Namespace
