' Maps received supplier and creditor invoices onto a table in the current schema, on top of
' Common.DataTable. The constructor registers every column. The typed properties then read and
' write those columns by name through the base indexer Me(name), converting enums to bytes and
' handling nullable values. OnSearchBegin builds the search dialog: it joins detail and
' conformation tables, adds range and option filters and picks the result columns, with extra
' fixed filters when SearchKey is "DUA". The two NumeroRepetido overloads and ListaFacturas run
' SQL directly and depend on Ejercicio being set first.
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Every column name registered in the constructor is repeated as a string in the property
    ''' accessors and the SQL below. Renaming a column means changing all of those strings together.
    ''' </summary>
    <Auditable("Movimiento de Contabilidad", "Facturas Recibidas", "FacturasRecibidas")>
    Public Class FacturasRecibidas
        Inherits Common.DataTable

        ''' <summary>
        ''' Schema is read from the preferences once, when the object is built. An instance created
        ''' before the current schema changes keeps pointing at the old one. The shared
        ''' NumeroRepetido reads the schema again on each call instead.
        ''' </summary>
        Sub New()
            FixedLenght = True
            MaxIdLenght = 6
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "FacturasRecibidas"
            ' ************************************************************
            ' Definición columnas y enlace con propiedades de la clase  *
            ' ************************************************************
            FieldCollection.AddNumeric("Ejercicio").IsKey = True
            ' The defaults are lambdas, so WorkDate is read each time a default is requested, not
            ' when the table is constructed. The three date fields therefore follow the work date
            ' that is current at that moment.
            FieldCollection.AddDate("FechaFactura").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            FieldCollection.AddDate("FechaValor").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            FieldCollection.AddDate("FechaContable").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            ' Nfra and PrNif together, within one Ejercicio, are the pair that NumeroRepetido
            ' checks for repeats.
            FieldCollection.AddText("Nfra", 32)
            FieldCollection.AddText("NumDocumento", 10)
            ' TipoIva and TipoFactura are stored as plain numbers. Their properties convert them
            ' to and from enums through CByte.
            FieldCollection.AddNumeric("TipoIva")
            FieldCollection.AddNumeric("TipoFactura")
            FieldCollection.AddText("Comentario", 200)
            FieldCollection.AddText("Observaciones", 200)
            ' The amount fields take two decimal places, matching the two decimals used by the
            ' "Desde/Hasta Importe" filters on ImporteTotal.
            FieldCollection.AddNumeric("ImporteTotal", 2)
            FieldCollection.AddNumeric("ImporteBase", 2)
            FieldCollection.AddNumeric("ImporteIVA", 2)
            FieldCollection.AddNumeric("ImporteReq", 2)
            FieldCollection.AddNumeric("NoDeducible", 2)
            FieldCollection.AddNumeric("Suplidos", 2)
            FieldCollection.AddNumeric("Aranceles", 2)
            FieldCollection.AddBoolean("Gestion")
            ' New records default to creditor. The search column "Tipo" and ListaFacturas show any
            ' non-zero EsAcreedor as 'Acreedor' and only 0 as 'Proveedor'.
            FieldCollection.AddBoolean("EsAcreedor").DefaultValue = True
            ' Proveedor is text of width 6, the same width the supplier range filters in
            ' OnSearchBegin use.
            FieldCollection.AddText("Proveedor", 6)
            FieldCollection.AddText("PrNif", 15)
            ' PrTipoNIF, EjercicioAsiento and EjModelo303 are numeric columns registered with a
            ' trailing True. Their properties are the ones that map Nothing to an empty nullable.
            FieldCollection.AddNumeric("PrTipoNIF", True)
            FieldCollection.AddText("PrNombre", 200)
            FieldCollection.AddText("PrApellido1", 100)
            FieldCollection.AddText("PrApellido2", 100)
            FieldCollection.AddText("PrNombreFiscal", 200)
            FieldCollection.AddText("PrNombreComercial", 200)
            FieldCollection.AddText("PrDomicilio", 200)
            FieldCollection.AddText("PrPoblacion", 100)
            FieldCollection.AddText("PrProvincia", 100)
            FieldCollection.AddText("PrCP", 10)
            FieldCollection.AddText("PrTelfs", 25)
            FieldCollection.AddText("Pais", 2, True)
            ' The default is given as 1 rather than True. Either way, new records start as
            ' contabilizable until cleared.
            FieldCollection.AddBoolean("Contabilizable").DefaultValue = 1
            FieldCollection.AddNumeric("EjercicioAsiento", True)
            ' NumeroAsiento is text, so the "Número Asiento" range filters compare it as a string.
            FieldCollection.AddText("NumeroAsiento", 6, True)
            FieldCollection.AddText("Inmueble", 6, True)
            FieldCollection.AddNumeric("EjModelo303", True)
            FieldCollection.AddText("IdModelo303", 4, True)
        End Sub

        ' ************************************************************
        ' Creación de las propiedades que enlazan con los campos de *
        ' la base de datos.                                         *
        ' ************************************************************
        Private _Ejercicio As Short
        ''' <summary>
        ''' The getter returns the private cache _Ejercicio, not the column. A value that reaches
        ''' the column any way other than this setter is not seen here, and the SQL built by
        ''' NumeroRepetido and ListaFacturas would use the stale cached value, which is 0 on a fresh
        ''' instance.
        ''' </summary>
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Shadows Property Ejercicio As Short
            Get
                Return _Ejercicio
            End Get
            Set(value As Short)
                ' The column is written before the cache. If the indexer throws, the cache keeps
                ' its previous value.
                Me("Ejercicio") = value
                _Ejercicio = value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property FechaFactura As Date
            Get
                Return Me("FechaFactura")
            End Get
            Set(ByVal Value As Date)
                Me("FechaFactura") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property FechaValor As Date
            Get
                Return Me("FechaValor")
            End Get
            Set(ByVal Value As Date)
                Me("FechaValor") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property FechaContable As Date
            Get
                Return Me("FechaContable")
            End Get
            Set(ByVal Value As Date)
                Me("FechaContable") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Nfra As String
            Get
                Return Me("Nfra")
            End Get
            Set(ByVal Value As String)
                Me("Nfra") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property NumDocumento As String
            Get
                Return Me("NumDocumento")
            End Get
            Set(ByVal Value As String)
                Me("NumDocumento") = Value
            End Set
        End Property
        ''' <summary>
        ''' The getter relies on the stored number converting implicitly back to RegimenesDeIva.
        ''' </summary>
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property TipoIva As Maestros.Clientes.RegimenesDeIva
            Get
                Return Me("TipoIva")
            End Get
            Set(ByVal Value As Maestros.Clientes.RegimenesDeIva)
                ' The enum is stored as a byte. A member whose value is outside 0 to 255 would
                ' make CByte throw an OverflowException instead of saving.
                Me("TipoIva") = CByte(Value)
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property TipoFactura As TiposFacturasRecibidas
            Get
                Return Me("TipoFactura")
            End Get
            Set(ByVal Value As TiposFacturasRecibidas)
                ' Same byte conversion as TipoIva. TiposFacturasRecibidas values must stay within
                ' 0 to 255.
                Me("TipoFactura") = CByte(Value)
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Comentario As String
            Get
                Return Me("Comentario")
            End Get
            Set(ByVal Value As String)
                Me("Comentario") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property ImporteTotal As Decimal
            Get
                Return Me("ImporteTotal")
            End Get
            Set(ByVal Value As Decimal)
                Me("ImporteTotal") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property ImporteBase As Decimal
            Get
                Return Me("ImporteBase")
            End Get
            Set(ByVal Value As Decimal)
                Me("ImporteBase") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property ImporteIVA As Decimal
            Get
                Return Me("ImporteIVA")
            End Get
            Set(ByVal Value As Decimal)
                Me("ImporteIVA") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property ImporteReq As Decimal
            Get
                Return Me("ImporteReq")
            End Get
            Set(ByVal Value As Decimal)
                Me("ImporteReq") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property NoDeducible As Decimal
            Get
                Return Me("NoDeducible")
            End Get
            Set(ByVal Value As Decimal)
                Me("NoDeducible") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Suplidos As Decimal
            Get
                Return Me("Suplidos")
            End Get
            Set(ByVal Value As Decimal)
                Me("Suplidos") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Aranceles As Decimal
            Get
                Return Me("Aranceles")
            End Get
            Set(ByVal Value As Decimal)
                Me("Aranceles") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Gestion As Boolean
            Get
                Return Me("Gestion")
            End Get
            Set(ByVal Value As Boolean)
                Me("Gestion") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property EsAcreedor As Boolean
            Get
                Return Me("EsAcreedor")
            End Get
            Set(ByVal Value As Boolean)
                Me("EsAcreedor") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Proveedor As String
            Get
                Return Me("Proveedor")
            End Get
            Set(ByVal Value As String)
                Me("Proveedor") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrNif As String
            Get
                Return Me("PrNif")
            End Get
            Set(ByVal Value As String)
                Me("PrNif") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrTipoNIF As TiposDeDocumentoIVA?
            Get
                ' A column holding Nothing becomes an empty nullable. Any other value is cast to
                ' the enum, so a stored 2 comes back as the member whose value is 2.
                If Me("PrTipoNIF") Is Nothing Then
                    Return Nothing
                Else
                    Return CType(Me("PrTipoNIF"), TiposDeDocumentoIVA)
                End If
            End Get
            Set(ByVal Value As TiposDeDocumentoIVA?)
                ' An empty nullable writes Nothing to the column. A set value is narrowed with
                ' CByte, following the same 0 to 255 rule as TipoIva.
                If Value.HasValue Then Me("PrTipoNIF") = CByte(Value.Value) Else Me("PrTipoNIF") = Nothing
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrNombre As String
            Get
                Return Me("PrNombre")
            End Get
            Set(ByVal Value As String)
                Me("PrNombre") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrApellido1 As String
            Get
                Return Me("PrApellido1")
            End Get
            Set(ByVal Value As String)
                Me("PrApellido1") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrApellido2 As String
            Get
                Return Me("PrApellido2")
            End Get
            Set(ByVal Value As String)
                Me("PrApellido2") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrNombreFiscal As String
            Get
                Return Me("PrNombreFiscal")
            End Get
            Set(ByVal Value As String)
                Me("PrNombreFiscal") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrNombreComercial As String
            Get
                Return Me("PrNombreComercial")
            End Get
            Set(ByVal Value As String)
                Me("PrNombreComercial") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrDomicilio As String
            Get
                Return Me("PrDomicilio")
            End Get
            Set(ByVal Value As String)
                Me("PrDomicilio") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrPoblacion As String
            Get
                Return Me("PrPoblacion")
            End Get
            Set(ByVal Value As String)
                Me("PrPoblacion") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrProvincia As String
            Get
                Return Me("PrProvincia")
            End Get
            Set(ByVal Value As String)
                Me("PrProvincia") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property PrCp As String
            Get
                Return Me("PrCp")
            End Get
            Set(ByVal Value As String)
                Me("PrCp") = Value
            End Set
        End Property
        ''' <summary>
        ''' The property name differs from its column "PrTelfs", so the two must be renamed
        ''' together. It also has no Browsable(False) or ReadOnly(True) attributes, so property
        ''' grids and designers show it as editable, unlike the others.
        ''' </summary>
        Public Property PrTelefonos As String
            Get
                Return Me("PrTelfs")
            End Get
            Set(ByVal Value As String)
                Me("PrTelfs") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Pais As String
            Get
                Return Me("Pais")
            End Get
            Set(ByVal Value As String)
                Me("Pais") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Contabilizable As Boolean
            Get
                Return Me("Contabilizable")
            End Get
            Set(ByVal Value As Boolean)
                Me("Contabilizable") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property EjercicioAsiento As Short?
            Get
                ' The Nothing check runs before CShort. Without it, CShort would turn Nothing into
                ' 0 and the getter could not distinguish 0 from not set.
                If Me("EjercicioAsiento") Is Nothing Then Return Nothing

                Return CShort(Me("EjercicioAsiento"))
            End Get
            Set(ByVal Value As Short?)
                ' The nullable is written as it is. A Short? without a value boxes to Nothing,
                ' which is what the getter tests for.
                Me("EjercicioAsiento") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property NumeroAsiento As String
            Get
                Return Me("NumeroAsiento")
            End Get
            Set(ByVal Value As String)
                Me("NumeroAsiento") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Inmueble As String
            Get
                Return Me("Inmueble")
            End Get
            Set(ByVal Value As String)
                Me("Inmueble") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property EjModelo303 As Short?
            Get
                ' Same pattern as EjercicioAsiento: Nothing in the column stays an empty nullable
                ' instead of becoming 0.
                If Me("EjModelo303") Is Nothing Then Return Nothing

                Return CShort(Me("EjModelo303"))
            End Get
            Set(ByVal Value As Short?)
                ' As with EjercicioAsiento, an empty value reaches the column as Nothing.
                Me("EjModelo303") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property IdModelo303 As String
            Get
                Return Me("IdModelo303")
            End Get
            Set(ByVal Value As String)
                Me("IdModelo303") = Value
            End Set
        End Property


        ''' <summary>
        ''' The search definition is filled completely (relations, filters, columns) before
        ''' MyBase.OnSearchBegin runs, so the base receives the finished configuration.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            e.Title = "Búsqueda de Facturas Recibidas"
            ' Detail lines are joined under alias DT, matching Ejercicio and, through the
            ' left/right field lists, this table's ID against
            ' DetalleFacturasRecibidas.FacturaRecibida. Conformacion is nested under that relation
            ' with alias CF, joined by DT.ID = DetalleFactura. The Conformada filter below refers
            ' to CF.
            With e.AddRelation(Schema, "DetalleFacturasRecibidas", "Ejercicio",
                            "Ejercicio", RelationType.Inner, "DT")
                .LeftFields.Add(New SearchRelationField("ID"))
                .RightFields.Add(New SearchRelationField("FacturaRecibida"))
                .Relations.Add(New SearchRelation(Schema, "Conformacion", "ID", "DetalleFactura", RelationType.LeftJoin, "CF"))
            End With

            ' Every "Desde" filter uses GreaterOrEqual, so the lower bound is inclusive, as is
            ' "Hasta". For example, Desde 01/03 and Hasta 31/03 return invoices dated 01/03
            ' through 31/03. The supplier, entry-number and amount ranges below follow the same
            ' rule.
            e.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.GreaterOrEqual, String.Format("{0}.FechaFactura", TableName))
            ' Every filter column is prefixed with TableName because the joined detail and
            ' conformation tables are also in the query.
            e.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.LessOrEqual, String.Format("{0}.FechaFactura", TableName))

            e.AddDatePickerFilter("Desde Fecha Valor", SearchCondition.GreaterOrEqual, String.Format("{0}.FechaValor", TableName))
            e.AddDatePickerFilter("Hasta Fecha Valor", SearchCondition.LessOrEqual, String.Format("{0}.FechaValor", TableName))

            ' Like matching on the invoice number. The two name columns on the next filter are
            ' both searched with the same Like text.
            e.AddTextFilter("Número Factura", SearchCondition.Like, False, 40, String.Format("{0}.NFra", TableName))
            e.AddTextFilter("Nombre del Proveedor / Acreedor", SearchCondition.Like, String.Format("{0}.PrNombreFiscal", TableName),
                            String.Format("{0}.PrNombreComercial", TableName))

            ' The list order is Proveedor and then Acreedor, matching EsAcreedor = 0 showing as
            ' 'Proveedor' in the "Tipo" column. Reordering the items would need the same care
            ' there.
            Dim AcreedorFilter = e.AddComboBoxFilter("Acreedor o Proveedor",
                                             SearchCondition.Equal,
                                             {"Proveedor", "Acreedor"},
                                             String.Format("{0}.EsAcreedor", TableName))

            ' CanDelete lets the user remove this filter, so by default both suppliers and
            ' creditors can be listed.
            AcreedorFilter.CanDelete = True
            AcreedorFilter.ResultType = DbContentType.BooleanValue

            ' Proveedor and NumeroAsiento are text, so these ranges compare strings. Codes of
            ' equal width such as 000009 and 000010 sort numerically, while unequal widths such as
            ' 9 and 10 do not, because "9" sorts after "10".
            e.AddTextFilter("Desde Nº Proveedor / Acreedor", SearchCondition.GreaterOrEqual, True, 6, String.Format("{0}.Proveedor", TableName))
            e.AddTextFilter("Hasta Nº Proveedor / Acreedor", SearchCondition.LessOrEqual, True, 6, String.Format("{0}.Proveedor", TableName))
            e.AddTextFilter("Desde Número Asiento", SearchCondition.GreaterOrEqual, True, 6, String.Format("{0}.NumeroAsiento", TableName))
            e.AddTextFilter("Hasta Número Asiento", SearchCondition.LessOrEqual, True, 6, String.Format("{0}.NumeroAsiento", TableName))
            ' The amount range applies to ImporteTotal only, not to the base or VAT amounts.
            e.AddNumericFilter("Desde Importe", SearchCondition.GreaterOrEqual, 2, String.Format("{0}.ImporteTotal", TableName))
            e.AddNumericFilter("Hasta Importe", SearchCondition.LessOrEqual, 2, String.Format("{0}.ImporteTotal", TableName))

            ' The test is on CF.Albaran from the left-joined Conformacion relation. A detail line
            ' with no conformation row has a null Albaran there, so it falls under the NO item,
            ' not SI.
            Dim ConformadaFilter = e.AddComboBoxFilter("¿Ha sido conformada?",
                                           SearchCondition.IsNull,
                                           New String() {},
                                           "CF.Albaran")
            ' Each item pairs the visible label with the NULL or NOT NULL text applied to
            ' CF.Albaran.
            With ConformadaFilter.ComboBoxItems
                .Add(New ExtendedComboItem("SI", "NOT NULL"))
                .Add(New ExtendedComboItem("NO", "NULL"))
            End With

            With ConformadaFilter
                .ResultType = DbContentType.Options
                .CanDelete = True
            End With

            ' These six labels run from index 0 to 5, so index 4 is "Extranjero, Importación".
            Dim RegimenIvaFilter = e.AddComboBoxFilter("Régimen de IVA",
                                            SearchCondition.Equal,
                                            {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"},
                                            String.Format("{0}.TipoIva", TableName))

            With RegimenIvaFilter
                .ResultType = DbContentType.BooleanValue
                ' In a "DUA" search the régimen filter cannot be removed and starts on index 4.
                ' Only "Extranjero, Importación" invoices are offered.
                .CanDelete = SearchKey <> "DUA"
                If SearchKey = "DUA" Then
                    .SelectedIndex = 4
                End If
            End With

            ' Only "DUA" searches get this extra filter. It is hidden and fixed at 0, so the user
            ' never sees it and cannot change it; it always limits results to rows whose
            ' Nacionalizada equals 0.
            If SearchKey = "DUA" Then
                Dim NacionalizadaFilter = e.AddNumericFilter("No nacionalizada",
                                             SearchCondition.Equal,
                                             {"Nacionalizada"})

                NacionalizadaFilter.Result = 0
                NacionalizadaFilter.Hidden = True
            End If

            e.AddColumn(Columns:="Número Factura",
                            Content:=String.Format("{0}.NFra", TableName))
            e.AddColumn(Columns:="Fecha Factura",
                        Content:=String.Format("{0}.FechaFactura", TableName))
            e.AddColumn(Columns:="Fecha Valor",
                        Content:=String.Format("{0}.FechaValor", TableName))
            ' Same CASE expression as in ListaFacturas. Any non-zero EsAcreedor is shown as
            ' 'Acreedor'.
            e.AddColumn(Columns:="Tipo",
                        Content:=String.Format("CASE WHEN {0}.EsAcreedor = 0 THEN 'Proveedor' ELSE 'Acreedor' END", TableName))
            e.AddColumn(Columns:="Código",
                                Content:=String.Format("{0}.Proveedor", TableName))
            e.AddColumn(Columns:="Nombre Fiscal",
                                Content:=String.Format("{0}.PrNombreFiscal", TableName))
            ' The four amount columns and TOTAL are right-aligned so the decimals line up in the
            ' grid.
            e.AddColumn(Columns:="Base Imponible",
                        Content:=String.Format("{0}.ImporteBase", TableName)).Align = System.Windows.Forms.HorizontalAlignment.Right
            e.AddColumn(Columns:="Importe IVA",
                        Content:=String.Format("{0}.ImporteIVA", TableName)).Align = System.Windows.Forms.HorizontalAlignment.Right
            e.AddColumn(Columns:="Importe Recargo",
                        Content:=String.Format("{0}.ImporteReq", TableName)).Align = System.Windows.Forms.HorizontalAlignment.Right
            e.AddColumn(Columns:="TOTAL",
                            Content:=String.Format("{0}.ImporteTotal", TableName)).Align = System.Windows.Forms.HorizontalAlignment.Right
            e.AddColumn(Columns:="Asiento",
                            Content:=String.Format("{0}.NumeroAsiento", TableName))
            e.AddColumn(Columns:=String.Format("{0}.Comentario", TableName))

            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Counts the other invoices in the cached Ejercicio that have the same invoice number and
        ''' NIF, leaving out the row whose ID equals this record's ID. If two other saved rows share
        ''' invoice number and NIF within that Ejercicio, it returns 2. A return of 0 means no
        ''' repeat.
        ''' </summary>
        Public Function NumeroRepetido(Factura As String, Nif As String) As Integer
            ' Ejercicio is inserted with String.Format because it is a Short. The invoice number,
            ' NIF and ID travel as SQL parameters.
            Dim Sql = String.Format("SELECT Count(*) FROM {0} " &
                                    "WHERE Nfra = @Factura AND PrNif = @Nif AND Ejercicio = {1} " &
                                    "AND ID <> @ID",
                                    SQLTableName, Ejercicio)

            Dim ParamFactura As New SqlClient.SqlParameter("@Factura", Factura)
            Dim ParamNif As New SqlClient.SqlParameter("@Nif", Nif)
            Dim ParamID As New SqlClient.SqlParameter("@ID", ID)
            ' The scalar count from ExecuteScalar is converted implicitly to the Integer return
            ' value.
            Return ICONN.ExecuteScalar(Sql, ParamFactura, ParamNif, ParamID)
        End Function

        ''' <summary>
        ''' Unlike the instance overload, this one does not exclude any ID, so an already saved
        ''' invoice counts itself. It returns True when at least one matching row exists, which
        ''' suits checking before a record is stored.
        ''' </summary>
        Public Shared Function NumeroRepetido(Factura As String, Nif As String, Ejercicio As Short) As Boolean
            ' The table name is fixed as FacturasRecibidas and the schema is read from the
            ' preferences at call time, not from an instance.
            Dim Sql = String.Format("SELECT Count(*) FROM {0}.FacturasRecibidas " &
                                    "WHERE Nfra = @Factura AND PrNif = @Nif AND Ejercicio = {1}",
                                    GlobalCompoments.Preferences.CurrentSchema, Ejercicio)

            Dim ParamFactura As New SqlClient.SqlParameter("@Factura", Factura)
            Dim ParamNif As New SqlClient.SqlParameter("@Nif", Nif)
            ' The current connection must implement IConn. Otherwise CType throws
            ' InvalidCastException before the query runs.
            Return CType(GlobalCompoments.Preferences.CurrentConection, IConn).ExecuteScalar(Sql, ParamFactura, ParamNif) > 0
        End Function

        ''' <summary>
        ''' Returns the newest HowMany invoices of the cached Ejercicio, taking the highest ID as
        ''' the newest. With HowMany 20 it returns the 20 largest IDs in descending order. Because
        ''' HowMany is UInt16 it cannot be negative, and 0 yields an empty table with the same
        ''' columns.
        ''' </summary>
        Public Function ListaFacturas(HowMany As UInt16) As System.Data.DataTable
            ' The column list repeats the search result columns plus ID, and computes
            ' TipoProveedor with the same CASE used by the "Tipo" search column.
            Dim Sql = String.Format("SELECT TOP({0}) ID, Nfra, FechaFactura, FechaValor, CASE EsAcreedor WHEN 0 THEN 'Proveedor' ELSE 'Acreedor' END AS TipoProveedor,
                                    Proveedor, PrNombreFiscal, ImporteBase, ImporteIVA, ImporteReq, ImporteTotal, NumeroAsiento, Comentario
	                                    FROM {1} WHERE Ejercicio = {2} ORDER BY ID DESC",
                                    HowMany.ToString, SQLTableName, Ejercicio.ToString)

            ' The whole result is loaded into a DataTable in memory through ICONN, the same
            ' connection the instance NumeroRepetido uses.
            Return ICONN.ExecuteReadToTable(Sql)
        End Function

    End Class
End Namespace
