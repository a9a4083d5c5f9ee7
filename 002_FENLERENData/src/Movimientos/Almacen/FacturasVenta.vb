' Maps one row of the FacturasVenta table in the current schema to typed properties, sets up its
' search dialog, and keeps a linked FacturasEmitidas record and its detail rows in step with it.
' The constructor declares every column and its defaults, and the Shadows properties read and
' write those columns through the base indexer, converting nullable numbers and enums on the way.
' UpdateFactEmi is the write path: it reads or creates the FacturasEmitidas record keyed by the
' year of Fecha, recomputes its totals from BasesFacturasVenta, rebuilds its detail rows and, on
' first creation, stores the new link back into this row. LoadAlbaranes, GetBases, GetLineas and
' GetRecibos are read-only queries keyed on this row's ID. OnCopyRow clears the link fields so
' that a copied row gets its own FacturasEmitidas record.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Pribeza.Data

Namespace Movimientos.Almacen

    ''' <summary>
    ''' Auditable tags the class with the labels and table name passed to it. The class is a
    ''' Common.DataTable whose row storage, Read and Update come from the base; this type adds the
    ''' column set, typed accessors, search setup and the queries below.
    ''' </summary>
    <Common.Auditable("Movimiento de Almacén", "Facturas de Venta", "FacturasVenta")>
    Public Class FacturasVenta
        Inherits Common.DataTable

        ''' <summary>
        ''' Declares every column before any accessor is used. The property getters below index Me
        ''' by these names, so renaming a column here also means renaming it in its property and in
        ''' every SQL string that names it.
        ''' </summary>
        Sub New()
            MyBase.New()

            ' The Desde/Hasta Nº Factura filters in OnSearchBegin pass this same length of 10 for
            ' the ID column, so the two values should change together.
            MyBase.MaxIdLenght = 10
            ' Schema is taken once, at construction, and most SQL strings below are prefixed with
            ' it. LoadAlbaranes is the exception: it reads CurrentSchema again at call time.
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.TableName = "FacturasVenta"
            MyBase.FieldCollection.AddDate("Fecha")
            MyBase.FieldCollection.AddText("Referencia", 100)
            MyBase.FieldCollection.AddText("Vendedor", 3, True)
            MyBase.FieldCollection.AddText("ObsPantalla", 2000)
            MyBase.FieldCollection.AddText("ObsImprimir", 2000)
            MyBase.FieldCollection.AddNumeric("Ejercicio")
            ' FactEmi and Ejercicio together identify the linked FacturasEmitidas record.
            ' UpdateFactEmi fills both on first creation, EnModelo303 queries by both, and
            ' OnCopyRow clears both.
            MyBase.FieldCollection.AddText("FactEmi", 6, True)
            ' EjercicioAsiento and NumeroAsiento are written in this class only by OnCopyRow,
            ' which clears them.
            MyBase.FieldCollection.AddNumeric("EjercicioAsiento", True)
            MyBase.FieldCollection.AddText("NumeroAsiento", 6, True)

            ' The Cliente width of 6 agrees with the six-character Código de Cliente filter. The
            ' Cl-prefixed columns hold the customer data on this row itself, and UpdateFactEmi
            ' copies them as they stand into the FacturasEmitidas record.
            MyBase.FieldCollection.AddText("Cliente", 6)
            MyBase.FieldCollection.AddText("Delegacion", 4, True)
            MyBase.FieldCollection.AddNumeric("RegimenIVA")
            MyBase.FieldCollection.AddText("ClNif", 15)
            MyBase.FieldCollection.AddNumeric("ClTipoNIF", True)
            MyBase.FieldCollection.AddText("ClNombre", 200)
            MyBase.FieldCollection.AddText("ClApellido1", 100)
            MyBase.FieldCollection.AddText("ClApellido2", 100)
            MyBase.FieldCollection.AddText("ClNombreFiscal", 200)
            MyBase.FieldCollection.AddText("ClNombreComercial", 200)
            MyBase.FieldCollection.AddText("ClDomicilio", 200)
            MyBase.FieldCollection.AddText("ClPoblacion", 100)
            MyBase.FieldCollection.AddText("ClProvincia", 100)
            MyBase.FieldCollection.AddText("ClCP", 10)
            MyBase.FieldCollection.AddText("ClTelfs", 25)
            ' Pais is copied to the record's Pais and is also passed as @ClPais to
            ' CreateDetalleFactEmi.
            MyBase.FieldCollection.AddText("Pais", 2, True)
            MyBase.FieldCollection.AddText("IBAN", 40, False)
            MyBase.FieldCollection.AddText("Banco", 4, True)

            MyBase.FieldCollection.AddText("DomicilioEnvio", 200)
            MyBase.FieldCollection.AddText("PoblacionEnvio", 100)
            MyBase.FieldCollection.AddText("ProvinciaEnvio", 100)
            MyBase.FieldCollection.AddText("CPEnvio", 10)
            MyBase.FieldCollection.AddText("PaisEnvio", 2, True)
            MyBase.FieldCollection.AddText("FPago", 3)
            MyBase.FieldCollection.AddNumeric("DiaVcto1", True)
            MyBase.FieldCollection.AddNumeric("DiaVcto2", True)
            MyBase.FieldCollection.AddNumeric("DiaVcto3", True)
            MyBase.FieldCollection.AddText("Tarifa", 2, True)
            MyBase.FieldCollection.AddNumeric("Rappel", 2)
            MyBase.FieldCollection.AddNumeric("IRPF", 2)
            MyBase.FieldCollection.AddNumeric("GasFinan", 2)
            MyBase.FieldCollection.AddNumeric("DtoGen", 2)
            MyBase.FieldCollection.AddNumeric("DtoPp", 2)
            MyBase.FieldCollection.AddNumeric("Portes", 2)
            MyBase.FieldCollection.AddNumeric("TipoPortes")
            MyBase.FieldCollection.AddText("IvaPortes", 2)
            ' Bruto through Centimo are stored amounts. This class reads and writes them through
            ' the properties and does not compute any of them itself.
            MyBase.FieldCollection.AddNumeric("Bruto", 2)
            MyBase.FieldCollection.AddNumeric("TotalDtoGen", 2)
            MyBase.FieldCollection.AddNumeric("TotalDtoPp", 2)
            MyBase.FieldCollection.AddNumeric("TotalRappel", 2)
            MyBase.FieldCollection.AddNumeric("TotalIRPF", 2)
            MyBase.FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
            MyBase.FieldCollection.AddNumeric("Neto", 2)
            MyBase.FieldCollection.AddNumeric("Impuestos", 2)
            MyBase.FieldCollection.AddNumeric("Liquido", 2)
            MyBase.FieldCollection.AddNumeric("TotalGasFinan", 2)
            MyBase.FieldCollection.AddNumeric("Coste", 2)
            MyBase.FieldCollection.AddNumeric("Centimo", 2)
            ' Tipo stores a TiposFactura value narrowed to a byte by its setter. The FraVinculada
            ' search filters on this column equalling TiposFactura.Vinculada.
            MyBase.FieldCollection.AddNumeric("Tipo")
            ' OnCopyRow resets Vinculado and Pagado to 0. Pagado also feeds the computed Pendiente
            ' property.
            MyBase.FieldCollection.AddNumeric("Vinculado", 2)
            MyBase.FieldCollection.AddNumeric("Pagado", 2)
            ' OnCopyRow also resets Exportada and FechaEnvioFrae, so a copied row starts as not
            ' exported and with no send date.
            MyBase.FieldCollection.AddBoolean("Exportada")
            MyBase.FieldCollection.AddDate("FechaEnvioFrae", False, True)

            ' These three columns are marked ReadOnly on the field. Only Pendiente has a property
            ' here, and it computes its value from Liquido and Pagado instead of reading this
            ' column.
            MyBase.FieldCollection.AddNumeric("Pendiente", 2).ReadOnly = True
            MyBase.FieldCollection.AddNumeric("TotalSinDtos", 2).ReadOnly = True
            MyBase.FieldCollection.AddNumeric("BeneficioBruto", 2).ReadOnly = True


            ' The defaults come from the current preferences. When UserPreferences is Nothing,
            ' none of the five defaults below is set, and those columns keep whatever the base
            ' gives them.
            If Not GlobalCompoments.Preferences.UserPreferences Is Nothing Then
                ' Fecha gets a function rather than a value, so WorkDate is read when the default
                ' is applied. The four values below are read once, here, so later preference
                ' changes do not reach this instance.
                MyBase.FieldCollection("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
                MyBase.FieldCollection("IvaPortes").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes
                MyBase.FieldCollection("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
                MyBase.FieldCollection("FPago").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.FPago
                MyBase.FieldCollection("Tarifa").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.Tarifa
            End If

            ' Quick search matches on these four columns and shows the six result columns below,
            ' with Líquido right-aligned as a number.
            MyBase.QuickSearchFields.Add("ClNombreFiscal")
            MyBase.QuickSearchFields.Add("ClNombreComercial")
            MyBase.QuickSearchFields.Add("ClNIF")
            MyBase.QuickSearchFields.Add("Referencia")

            MyBase.QuickSearchResults.Add(New SearchResult("Fecha"))
            MyBase.QuickSearchResults.Add(New SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
            MyBase.QuickSearchResults.Add(New SearchResult("DNI / NIF", "ClNIF"))
            MyBase.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "ClNombreFiscal"))
            MyBase.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "ClNombreComercial"))
            MyBase.QuickSearchResults.Add(New SearchResult("Referencia"))

        End Sub

        ''' <summary>
        ''' Browsable(False) and ReadOnly(True), here and on the properties below, only hide the
        ''' property from property grids and lock it there; code can still set it. The value lives
        ''' in the base row under the column name, not in a field of this class.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Fecha() As Date
            Get
                ' UpdateFactEmi uses the year of Fecha to select the FacturasEmitidas record. If
                ' the date moves to another year, that lookup no longer finds the linked record.
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                Me("fecha") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Referencia() As String
            Get
                Return Me("Referencia")
            End Get
            Set(ByVal value As String)
                Me("Referencia") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Vendedor() As String
            Get
                Return Me("Vendedor")
            End Get
            Set(ByVal value As String)
                Me("Vendedor") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ObsImprimir() As String
            Get
                Return Me("ObsImprimir")
            End Get
            Set(ByVal value As String)
                Me("ObsImprimir") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ObsPantalla() As String
            Get
                Return Me("ObsPantalla")
            End Get
            Set(ByVal value As String)
                Me("ObsPantalla") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Ejercicio() As Short?
            Get
                ' Returns Nothing when the column holds Nothing; otherwise the stored number is
                ' narrowed to Short. The setter writes a cleared value straight through as
                ' Nothing.
                If Me("Ejercicio") Is Nothing Then Return Nothing
                Return CShort(Me("Ejercicio"))
            End Get
            Set(ByVal value As Short?)
                Me("Ejercicio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property FactEmi() As String
            Get
                Return Me("FactEmi")
            End Get
            Set(ByVal value As String)
                Me("FactEmi") = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same Nothing-or-Short conversion as Ejercicio.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property EjercicioAsiento() As Short?
            Get
                If Me("EjercicioAsiento") Is Nothing Then Return Nothing
                Return CShort(Me("EjercicioAsiento"))
            End Get
            Set(ByVal value As Short?)
                Me("EjercicioAsiento") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property NumeroAsiento() As String
            Get
                Return Me("NumeroAsiento")
            End Get
            Set(ByVal value As String)
                Me("NumeroAsiento") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Cliente() As String
            Get
                Return Me("Cliente")
            End Get
            Set(ByVal value As String)
                Me("Cliente") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Delegacion() As String
            Get
                Return Me("Delegacion")
            End Get
            Set(ByVal value As String)
                Me("Delegacion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property RegimenIVA() As Maestros.Clientes.RegimenesDeIva
            Get
                ' CType converts the stored number to the enum without a range check, so a stored
                ' value outside RegimenesDeIva still converts. UpdateFactEmi copies this value to
                ' TipoIva.
                Return CType(Me("RegimenIVA"), Maestros.Clientes.RegimenesDeIva)
            End Get
            Set(ByVal value As Maestros.Clientes.RegimenesDeIva)
                Me("RegimenIVA") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClNif() As String
            Get
                Return Me("ClNif")
            End Get
            Set(ByVal value As String)
                Me("ClNif") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClTipoNIF As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?
            Get
                If Me("ClTipoNIF") Is Nothing Then Return Nothing
                ' Reverses the setter's conversion. For example, a stored 2 comes back as the
                ' TiposDeDocumentoIVA member whose value is 2.
                Return CType(Me("ClTipoNIF"), FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA)
            End Get
            Set(value As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?)
                ' The enum is stored as a Byte, so the column gets the same type for every member.
                ' A nullable with no value stores Nothing.
                If value.HasValue Then
                    Me("ClTipoNIF") = CByte(value.Value)
                Else
                    Me("ClTipoNIF") = Nothing
                End If
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClNombre() As String
            Get
                Return Me("ClNombre")
            End Get
            Set(ByVal value As String)
                Me("ClNombre") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClApellido1() As String
            Get
                Return Me("ClApellido1")
            End Get
            Set(ByVal value As String)
                Me("ClApellido1") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClApellido2() As String
            Get
                Return Me("ClApellido2")
            End Get
            Set(ByVal value As String)
                Me("ClApellido2") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClNombreFiscal() As String
            Get
                Return Me("ClNombreFiscal")
            End Get
            Set(ByVal value As String)
                Me("ClNombreFiscal") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClNombreComercial() As String
            Get
                Return Me("ClNombreComercial")
            End Get
            Set(ByVal value As String)
                Me("ClNombreComercial") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClDomicilio() As String
            Get
                Return Me("ClDomicilio")
            End Get
            Set(ByVal value As String)
                Me("ClDomicilio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClPoblacion() As String
            Get
                Return Me("ClPoblacion")
            End Get
            Set(ByVal value As String)
                Me("ClPoblacion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClProvincia() As String
            Get
                Return Me("ClProvincia")
            End Get
            Set(ByVal value As String)
                Me("ClProvincia") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ClCp() As String
            Get
                Return Me("ClCp")
            End Get
            Set(ByVal value As String)
                Me("ClCp") = value
            End Set
        End Property

        ''' <summary>
        ''' The property is named ClTelefonos but its column is ClTelfs. Unlike its neighbours it
        ''' has no Browsable or ReadOnly attributes, so property grids show it and allow editing.
        ''' </summary>
        Public Shadows Property ClTelefonos() As String
            Get
                Return Me("ClTelfs")
            End Get
            Set(ByVal value As String)
                Me("ClTelfs") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Pais() As String
            Get
                Return Me("Pais")
            End Get
            Set(ByVal value As String)
                Me("Pais") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property IBAN() As String
            Get
                Return Me("IBAN")
            End Get
            Set(ByVal value As String)
                Me("IBAN") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Banco() As String
            Get
                Return Me("Banco")
            End Get
            Set(ByVal value As String)
                Me("Banco") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DomicilioEnvio() As String
            Get
                Return Me("DomicilioEnvio")
            End Get
            Set(ByVal value As String)
                Me("DomicilioEnvio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property PoblacionEnvio() As String
            Get
                Return Me("PoblacionEnvio")
            End Get
            Set(ByVal value As String)
                Me("PoblacionEnvio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ProvinciaEnvio() As String
            Get
                Return Me("ProvinciaEnvio")
            End Get
            Set(ByVal value As String)
                Me("ProvinciaEnvio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property CPEnvio() As String
            Get
                Return Me("CPEnvio")
            End Get
            Set(ByVal value As String)
                Me("CPEnvio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property PaisEnvio() As String
            Get
                Return Me("PaisEnvio")
            End Get
            Set(ByVal value As String)
                Me("PaisEnvio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property FPago() As String
            Get
                Return Me("Fpago")
            End Get
            Set(ByVal value As String)
                Me("Fpago") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DiaVcto1() As Byte?
            Get
                If Me("DiaVcto1") Is Nothing Then Return Nothing
                ' CByte throws OverflowException for stored values outside 0 to 255. An empty
                ' column returns Nothing before the conversion is reached.
                Return CByte(Me("DiaVcto1"))
            End Get
            Set(ByVal value As Byte?)
                Me("DiaVcto1") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DiaVcto2() As Byte?
            Get
                If Me("DiaVcto2") Is Nothing Then Return Nothing
                Return CByte(Me("DiaVcto2"))
            End Get
            Set(ByVal value As Byte?)
                Me("DiaVcto2") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DiaVcto3() As Byte?
            Get
                If Me("DiaVcto3") Is Nothing Then Return Nothing
                Return CByte(Me("DiaVcto3"))
            End Get
            Set(ByVal value As Byte?)
                Me("DiaVcto3") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Tarifa() As String
            Get
                Return Me("Tarifa")
            End Get
            Set(ByVal value As String)
                Me("Tarifa") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Rappel() As Decimal
            Get
                ' The stored object is converted to Decimal implicitly. If the indexer returns
                ' Nothing, Visual Basic converts it to 0.
                Return Me("Rappel")
            End Get
            Set(ByVal value As Decimal)
                Me("Rappel") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property IRPF() As Decimal
            Get
                Return Me("IRPF")
            End Get
            Set(ByVal value As Decimal)
                Me("IRPF") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property GasFinan() As Decimal
            Get
                Return Me("GasFinan")
            End Get
            Set(ByVal value As Decimal)
                Me("GasFinan") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DtoGen() As Decimal
            Get
                Return Me("DtoGen")
            End Get
            Set(ByVal value As Decimal)
                Me("DtoGen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property DtoPp() As Decimal
            Get
                Return Me("DtoPp")
            End Get
            Set(ByVal value As Decimal)
                Me("DtoPp") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property IvaPortes() As String
            Get
                Return Me("IvaPortes")
            End Get
            Set(ByVal value As String)
                Me("IvaPortes") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Portes() As Decimal
            Get
                Return Me("Portes")
            End Get
            Set(ByVal value As Decimal)
                Me("Portes") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TipoPortes() As TiposDePortes
            Get
                Return CType(Me("TipoPortes"), TiposDePortes)
            End Get
            Set(ByVal value As TiposDePortes)
                Me("TipoPortes") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Bruto() As Decimal
            Get
                Return Me("Bruto")
            End Get
            Set(ByVal value As Decimal)
                Me("Bruto") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TotalDtoGen() As Decimal
            Get
                Return Me("TotalDtoGen")
            End Get
            Set(ByVal value As Decimal)
                Me("TotalDtoGen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TotalDtoPp() As Decimal
            Get
                Return Me("TotalDtoPp")
            End Get
            Set(ByVal value As Decimal)
                Me("TotalDtoPp") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TotalRappel() As Decimal
            Get
                Return Me("TotalRappel")
            End Get
            Set(ByVal value As Decimal)
                Me("TotalRappel") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TotalIRPF() As Decimal
            Get
                Return Me("TotalIRPF")
            End Get
            Set(ByVal value As Decimal)
                Me("TotalIRPF") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property ImpuestosEspeciales() As Decimal
            Get
                Return Me("ImpuestosEspeciales")
            End Get
            Set(value As Decimal)
                Me("ImpuestosEspeciales") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Neto() As Decimal
            Get
                Return Me("Neto")
            End Get
            Set(ByVal value As Decimal)
                Me("Neto") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Impuestos() As Decimal
            Get
                Return Me("Impuestos")
            End Get
            Set(ByVal value As Decimal)
                Me("Impuestos") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Liquido() As Decimal
            Get
                Return Me("Liquido")
            End Get
            Set(ByVal value As Decimal)
                Me("liquido") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property TotalGasFinan() As Decimal
            Get
                Return Me("TotalGasFinan")
            End Get
            Set(ByVal value As Decimal)
                Me("TotalGasFinan") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Coste() As Decimal
            Get
                Return Me("Coste")
            End Get
            Set(ByVal value As Decimal)
                Me("Coste") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Centimo() As Decimal
            Get
                Return Me("Centimo")
            End Get
            Set(ByVal value As Decimal)
                Me("Centimo") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Tipo() As TiposFactura
            Get
                Return Me("Tipo")
            End Get
            Set(ByVal value As TiposFactura)
                ' The setter narrows the enum to Byte before storing it, and the getter above
                ' converts the stored value back to TiposFactura implicitly.
                Me("tipo") = CByte(value)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Vinculado() As Decimal
            Get
                Return Me("Vinculado")
            End Get
            Set(ByVal value As Decimal)
                Me("Vinculado") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows ReadOnly Property Pendiente() As Decimal
            Get
                ' Computed on every read from the two properties, not from the Pendiente column.
                ' For example, Liquido 121.00 and Pagado 50.00 give 71.00, and an overpayment
                ' gives a negative result.
                Return Liquido - Pagado
            End Get
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Pagado() As Decimal
            Get
                Return Me("Pagado")
            End Get
            Set(ByVal value As Decimal)
                Me("Pagado") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property Exportada() As Boolean
            Get
                Return Me("Exportada")
            End Get
            Set(value As Boolean)
                Me("Exportada") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Shadows Property FechaEnvioFrae() As Date?
            Get
                Return Me("FechaEnvioFrae")
            End Get
            Set(value As Date?)
                Me("FechaEnvioFrae") = value
            End Set
        End Property

        ''' <summary>
        ''' Reports whether the linked FacturasEmitidas record has an IdModelo303 value. With no
        ''' FactEmi link it returns False without touching the database; otherwise it reads that
        ''' column by Ejercicio and ID and returns True when the scalar is not DBNull. Pass TRS to
        ''' run the query inside a caller's transaction.
        ''' </summary>
        Public Shadows ReadOnly Property EnModelo303(Optional ByVal TRS As SqlClient.SqlTransaction = Nothing) As Boolean
            Get
                If String.IsNullOrEmpty(FactEmi) Then
                    Return False
                Else
                    ' Ejercicio is written into the SQL text while the ID goes in as a parameter.
                    ' Ejercicio.Value throws when Ejercicio is Nothing, so Ejercicio must be set
                    ' whenever FactEmi is; UpdateFactEmi keeps this by setting both together.
                    Dim SQL As String = String.Format( _
                                "SELECT IdModelo303 FROM {0}.FacturasEmitidas WHERE Ejercicio = {1} AND ID = @ID", _
                                Schema, Ejercicio.Value.ToString)
                    Return Not IsDBNull(ICONN.ExecuteScalar(SQL, TRS, New SqlClient.SqlParameter("@ID", FactEmi)))
                End If
            End Get
        End Property

        ''' <summary>
        ''' Adds joins, filters and result columns to e, with extra setup when SearchKey is
        ''' FraVinculada. The base handler is called last, so it receives the finished arguments.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)

            e.Title = "Buscar Facturas de Venta"

            ' These instances are used only as RelatedTable on the client, warehouse and article
            ' code filters below.
            Dim clientes As New Maestros.Clientes.Clientes
            Dim almacenes As New Maestros.Articulos.Almacenes
            Dim articulos As New Maestros.Articulos.Articulos

            Dim RelDelegacion As SearchRelation

            ' Delegaciones is joined on two columns at once: this row's Cliente and Delegacion
            ' must equal the delegation's Cliente and ID. The left join keeps rows that have no
            ' delegation. Alias D is what the delegation-name filter and the Delegación column
            ' refer to.
            RelDelegacion = e.AddRelation(MyBase.Schema, "Delegaciones", RelationType.Left, "D")
            RelDelegacion.LeftFields.Add(New SearchRelationField("Cliente"))
            RelDelegacion.LeftFields.Add(New SearchRelationField("Delegacion"))
            RelDelegacion.RightFields.Add(New SearchRelationField("Cliente"))
            RelDelegacion.RightFields.Add(New SearchRelationField("ID"))

            ' Joins the lines as L on L.Factura = this table's ID, then each line's article as A.
            ' From A it joins both Variantes (V) and CodBarras (CB) on their Articulo column. All
            ' are left joins, so the article filters below can search descriptions, codes,
            ' references and barcodes through L, A, V and CB.
            e.AddRelation(MyBase.Schema, "LineasFacturasVenta", "ID", "Factura", RelationType.Left, "L", New SearchRelation(MyBase.Schema, "Articulos", "Articulo", "ID", RelationType.Left, "A", New SearchRelation(MyBase.Schema, "Variantes", "ID", "Articulo", RelationType.Left, "V"), New SearchRelation(MyBase.Schema, "CodBarras", "ID", "Articulo", RelationType.Left, "CB")))


            ' A text filter can take several qualified columns. Here the client-name filter
            ' matches on either the fiscal name or the commercial name.
            e.AddTextFilter("Nombre del Cliente", SearchCondition.Contains, New String() {MyBase.TableName & ".ClNombreFiscal", MyBase.TableName & ".ClNombreComercial"})
            e.AddTextFilter("Nombre de la Delegación", SearchCondition.Contains, New String() {"D.Nombre"})
            e.AddTextFilter("NIF/CIF", SearchCondition.Contains, New String() {MyBase.TableName & ".clNif"})
            e.AddTextFilter("Descripción del Artículo", SearchCondition.Contains, New String() {"L.Descripcion"})
            e.AddTextFilter("Código del artículo", SearchCondition.StartWith, New String() {"L.Articulo"})
            ' One box searches the barcode, the variant reference and the article reference
            ' together through the joined aliases.
            e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Contains, New String() {"CB.CodBarras", "V.Referencia", "A.Referencia"})
            e.AddTextFilter("Referencia Factura", SearchCondition.Contains, New String() {MyBase.TableName & ".Referencia"})
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, New String() {MyBase.TableName & ".Fecha"})
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, New String() {MyBase.TableName & ".Fecha"})
            ' The ID range filters use width 10, matching MaxIdLenght, and the client code filter
            ' below uses 6, matching the Cliente column width.
            e.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, MyBase.TableName & ".ID")
            e.AddTextFilter("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, MyBase.TableName & ".ID")
            e.AddTextFilter("Código de Cliente", SearchCondition.Equal, True, 6, MyBase.TableName & ".Cliente").RelatedTable = clientes
            e.AddTextFilter("Código de Almacén", SearchCondition.Equal, True, 2, "L.Almacen").RelatedTable = almacenes
            e.AddTextFilter("Contiene el Artículo", SearchCondition.Equal, "L.Articulo").RelatedTable = articulos

            e.AddColumn("Fecha", MyBase.TableName & ".Fecha")
            e.AddColumn("Código Cliente", MyBase.TableName & ".Cliente")
            e.AddColumn("Nombre Fiscal", MyBase.TableName & ".ClNombreFiscal")
            e.AddColumn("Delegación", "D.Nombre")
            e.AddColumn("Importe Líquido", MyBase.TableName & ".Liquido", HorizontalAlignment.Right)
            e.AddColumn("Referencia", MyBase.TableName & ".Referencia")

            ' Opened with the FraVinculada key, the same search is used to pick a row of type
            ' Vinculada. The title changes, ID range fields move to the front of the field list, a
            ' hidden filter fixes Tipo, and the Vinculado amount is added as a column.
            If MyBase.SearchKey = "FraVinculada" Then
                e.Title = "Seleccione la factura Vinculada"
                ' Inserting at positions 0 and 1 puts the range fields first. These fields name
                ' the table literally as FacturasVenta rather than through TableName.
                e.SearchFields.Insert(0, New SearchTextField("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, "FacturasVenta.ID"))
                e.SearchFields.Insert(1, New SearchTextField("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, "FacturasVenta.ID"))
                ' The filter is hidden and its Result is preset to TiposFactura.Vinculada.
                ' Decimals is 0 because Tipo holds whole enum values.
                With e.AddNumericFilter("Tipo Factura", SearchCondition.Equal, New String() {"FacturasVenta.Tipo"})
                    .Hidden = True
                    .Decimals = 0
                    .Result = TiposFactura.Vinculada
                End With
                e.AddColumn("Importe Vinculado", "FacturasVenta.Vinculado")
            End If

            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Clears every field that ties the row to a FacturasEmitidas record, an accounting entry,
        ''' payments or a send state, then calls the base. The copied row therefore does not point
        ''' at the original's records.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(ByVal e As Pribeza.Data.DbCancelEventArgs)

            ' With FactEmi empty, the next UpdateFactEmi creates a new FacturasEmitidas record
            ' instead of rewriting the original's. Ejercicio is cleared as well, because
            ' UpdateFactEmi sets the two together.
            Ejercicio = Nothing
            FactEmi = String.Empty
            EjercicioAsiento = Nothing
            NumeroAsiento = String.Empty
            Vinculado = 0
            Pagado = 0
            Exportada = False
            FechaEnvioFrae = Nothing

            MyBase.OnCopyRow(e)

        End Sub

        ''' <summary>
        ''' Fills ListView with the AlbaranesVenta rows whose Factura equals this row's ID: one item
        ''' per row, with nine subitems. Delegation and Vendedores names come from left joins.
        ''' Subitems are added in SELECT order, so the ListView columns must follow that order.
        ''' </summary>
        Public Sub LoadAlbaranes(ByVal ListView As ListView)

            ' The list is cleared first, so after a read error it is left empty rather than
            ' showing earlier contents.
            ListView.Items.Clear()

            ' ISNULL turns missing delegation or vendedor names into empty strings, which
            ' GetString at ordinals 6 and 7 requires. Ordinals 2 to 5 have no such guard, so those
            ' columns must not be NULL.
            Dim SQL As String = _
                "SELECT A.ID, Fecha, Referencia, A.Cliente, ClNombre, ClTelfs, ISNULL(B.Nombre, ''), ISNULL(C.Nombre, ''), Liquido, Pendiente" & vbNewLine & _
                "FROM {0}.AlbaranesVenta A LEFT JOIN {0}.Delegaciones B ON A.Cliente = B.Cliente AND A.Delegacion = B.ID" & vbNewLine & _
                "LEFT JOIN {0}.Vendedores C ON A.Vendedor = C.ID WHERE A.Factura = {1}"

            ' The ID is formatted into the SQL text by DbFieldText.ToSqlString rather than passed
            ' as a parameter.
            SQL = String.Format(SQL, GlobalCompoments.Preferences.CurrentSchema, DbFieldText.ToSqlString(ID))

            Using Dr As IDataReader = ICONN.ExecuteRead(SQL)

                ' A Nothing reader is treated as a failed query, and the message shows the
                ' connection's LastErrorMsg. Returning here, before BeginUpdate, means there is no
                ' BeginUpdate left without its EndUpdate.
                If Dr Is Nothing Then
                    MessageBox.Show("Ha ocurrido un error recuperando los datos de Albaranes asociados a la factura." & vbNewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error al leer en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ListView.BeginUpdate()
                Do While Dr.Read

                    Dim Li As New ListViewItem(Dr.GetString(0))
                    ' Dates are shown as dd/MM/yyyy whatever the culture, while the two amounts go
                    ' through CStr, which formats with the current culture.
                    Li.SubItems.Add(Format(Dr.GetDateTime(1), "dd/MM/yyyy"))
                    Li.SubItems.Add(Dr.GetString(2))
                    Li.SubItems.Add(Dr.GetString(3))
                    Li.SubItems.Add(Dr.GetString(4))
                    Li.SubItems.Add(Dr.GetString(5))
                    Li.SubItems.Add(Dr.GetString(6))
                    Li.SubItems.Add(Dr.GetString(7))
                    Li.SubItems.Add(CStr(Dr.GetDecimal(8)))
                    Li.SubItems.Add(CStr(Dr.GetDecimal(9)))
                    ListView.Items.Add(Li)

                Loop

            End Using

            ' Both resizes run after the reader is closed and before EndUpdate. The header-size
            ' pass runs last, so it decides the final widths.
            ListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ListView.EndUpdate()

        End Sub

        ''' <summary>
        ''' Creates or refreshes the FacturasEmitidas record for this row inside TRS and returns
        ''' False at the first failing step. For its own two checks it leaves the error in
        ''' ICONN.LastErrorMsg. The local FactEmi object hides the FactEmi property: Me.FactEmi is
        ''' the stored link, and FactEmi is the record being written.
        ''' </summary>
        Public Function UpdateFactEmi(ByVal TRS As SqlClient.SqlTransaction) As Boolean

            ' The Using blocks dispose both objects on every early Return as well.
            Using FactEmi As New Movimientos.Contabilidad.FacturasEmitidas
            Using Detalle As New Movimientos.Contabilidad.DetalleFactEmi

                ' The year is set before Read because the lookup is by year plus ID. A row whose
                ' Fecha has moved to another year will not find its record, which is the case the
                ' not-found message describes.
                FactEmi.Ejercicio = Fecha.Year

                ' An empty link means no record exists yet. The checks are skipped, and the ID the
                ' record has after Update is written back at the end.
                If Me.FactEmi <> String.Empty Then

                    If Not FactEmi.Read(Me.FactEmi, TRS) Then
                        Return False
                    End If

                    If Not FactEmi.Found Then
                        ICONN.LastErrorMsg = New InvalidOperationException("No se ha podido localizar el registro de factura emitida. Asegúrese de no haber cambiado el ejercicio en la fecha de la factura.")
                        Return False
                    End If

                    ' A record that already has a NumeroAsiento is refused, so this method does
                    ' not rewrite its totals or detail rows.
                    If FactEmi.NumeroAsiento <> String.Empty Then
                        ICONN.LastErrorMsg = New InvalidOperationException("No se puede moficar la factura. Ya ha sido contabilizada.")
                        Return False
                    End If

                End If

                ' Header data is copied from this row on every call, so changes to the date,
                ' client or address reach the record. Nfra and Factura both take this row's ID.
                FactEmi.Fecha = Fecha
                FactEmi.FechaOperacion = Fecha
                FactEmi.Nfra = ID
                FactEmi.Factura = ID
                FactEmi.Pais = Pais
                FactEmi.Cliente = Cliente
                FactEmi.TipoIva = RegimenIVA
                FactEmi.Tipo340 = Movimientos.Contabilidad.TiposFacturasEmitidas.FacturaVenta
                FactEmi.ClNif = ClNif
                FactEmi.ClNombre = ClNombre
                FactEmi.ClApellido1 = ClApellido1
                FactEmi.ClApellido2 = ClApellido2
                FactEmi.ClNombreFiscal = ClNombreFiscal
                FactEmi.ClNombreComercial = ClNombreComercial
                FactEmi.ClTelefonos = ClTelefonos
                FactEmi.ClDomicilio = ClDomicilio
                FactEmi.ClCp = ClCp
                FactEmi.ClPoblacion = ClPoblacion
                FactEmi.ClProvincia = ClProvincia
                FactEmi.ClTipoNIF = ClTipoNIF

                FactEmi.Contabilizable = True

                If Not FactEmi.Update(TRS) Then
                    Return False
                End If

                ' Recomputes the totals in SQL from the BasesFacturasVenta rows whose Albaran
                ' column holds this row's ID: ImporteTotal = Neto + IVA + REQ − IRPF. For example,
                ' bases summing to 100.00 net, 21.00 IVA, 5.20 REQ and 15.00 IRPF give 111.20.
                ' With no base rows the SUMs are NULL, and so are the four amounts. The record's
                ' year and ID select the row updated.
                Dim SQL As String = String.Format("UPDATE {0}.FacturasEmitidas SET ImporteTotal = Neto + IVA + REQ - IRPF, ImporteBase = Neto, ImporteIVA = IVA, ImporteReq = REQ
	                                    FROM {1}.FacturasEmitidas A
	                                    OUTER APPLY ( SELECT SUM(Neto) AS Neto, SUM(ImpIva) AS IVA, SUM(ImpReq) AS REQ, SUM(ImpIRPF) AS IRPF
				                                    FROM {2}.BasesFacturasVenta WHERE Albaran = @ID) B WHERE A.Ejercicio = @EjercicioFE AND A.ID = @IdFactEmi", Schema, Schema, Schema)
                If Not ICONN.ExecuteNonQuery(SQL, TRS, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID), New SqlClient.SqlParameter("@EjercicioFE", FactEmi.Ejercicio), New SqlClient.SqlParameter("@IdFactEmi", FactEmi.ID)}) Then
                    Return False
                End If

                ' Existing detail rows for this record are deleted before the stored procedure
                ' rebuilds them, so repeated calls replace rows instead of adding more.
                Detalle.DeleteRange(TRS, New SearchField() {New SearchNumericField("Ejercicio", SearchCondition.Equal, "Ejercicio", FactEmi.Ejercicio),
                    New SearchTextField("Factura", FactEmi.ID, SearchCondition.Equal, New String() {"FacturaEmitida"})})

                Dim Parameters As New List(Of SqlClient.SqlParameter)
                Parameters.Add(New SqlClient.SqlParameter("@Factura", ID))
                Parameters.Add(New SqlClient.SqlParameter("@Fecha", Fecha))
                Parameters.Add(New SqlClient.SqlParameter("@IdFactEmi", FactEmi.ID))
                Parameters.Add(New SqlClient.SqlParameter("@ClPais", Pais))

                ' CreateDetalleFactEmi receives this row's ID, its date, the record ID and the
                ' country. It runs after the totals update and the delete, inside the same TRS.
                If Not ICONN.ExecuteNonQuery(String.Format("EXEC {0}.CreateDetalleFactEmi @Factura, @Fecha, @IdFactEmi, @ClPais", Schema), TRS, Parameters.ToArray) Then
                    Return False
                End If

                ' The link is written back only on first creation. FactEmi and Ejercicio are set
                ' together, with the year taken from Fecha as in the lookup above. This row is
                ' saved with TRS like every other write here, so a caller that rolls back on False
                ' undoes it along with the rest.
                If Me.FactEmi = String.Empty Then
                    Me.FactEmi = FactEmi.ID
                    Ejercicio = Fecha.Year
                    If Not Update(TRS) Then
                        Return False
                    End If
                End If

            End Using
            End Using

            Return True

        End Function

        ''' <summary>
        ''' Returns an open reader over this row's BasesFacturasVenta rows, matched by the Albaran
        ''' column holding this row's ID.
        ''' </summary>
        Public Function GetBases() As SqlClient.SqlDataReader
            Dim SQL As String
            SQL = String.Format("SELECT Neto, Iva, ImpIva, Req, ImpReq FROM {0}.BasesFacturasVenta WHERE Albaran = @Factura", Schema)
            ' The caller owns the returned reader and must close it.
            Return ICONN.ExecuteRead(SQL, New SqlClient.SqlParameter("@Factura", ID))
        End Function

        ''' <summary>
        ''' Returns an open reader with one row per LineasFacturasVenta line, plus one extra row per
        ''' base whose ImpEsp is nonzero. Both halves of the UNION ALL give twelve columns in the
        ''' same order, so a change to one half must be mirrored in the other.
        ''' </summary>
        Public Function GetLineas() As SqlClient.SqlDataReader
            Dim SQL As String
            ' Each line takes its IVA and REQ rates from the latest DetalleImpuestos entry for its
            ' tax code dated on or before this row's Fecha. REQ is zeroed when the article's NoREQ
            ' is nonzero, and also when no article matches, because a NULL NoREQ fails WHEN 0.
            ' Extra rows show article 'T' with 1 unit at price ImpEsp; for example, ImpEsp 3.50
            ' gives 3.50 with the base's IVA rate and REQ 0.
            SQL = String.Format("SELECT ISNULL(A.Albaran, '') AS Albaran, B.Fecha, A.Articulo, A.Descripcion, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe, 
                                        Z.IVA, CASE D.NoREQ WHEN 0 THEN Z.REQ ELSE 0 END AS REQ
	                                FROM {0}.LineasFacturasVenta A
	                                LEFT JOIN {1}.AlbaranesVenta B ON B.ID = A.Albaran
	                                LEFT JOIN {2}.FacturasVenta C ON C.ID = A.Factura
	                                LEFT JOIN {3}.Articulos D ON D.ID = A.Articulo
	                                OUTER APPLY (SELECT TOP(1) IVA, REQ
					                                FROM {4}.DetalleImpuestos
					                                WHERE Impuesto = A.IVA AND Fecha <= C.Fecha
					                                ORDER BY Fecha DESC) Z
	                                WHERE A.Factura = @Factura
                                UNION ALL
                                --Se añaden los impuestos especiales a las Lineas, sino no hay forma de enviarlos. (No tienen lugar especifico) (También se suman al TotalGrossAmount)
                                SELECT '' AS Albaran, B.Fecha, 'T' AS Articulo, 'Impuestos especiales' AS Descripcion, 1 AS Unidades, A.ImpEsp AS Precio, 0, 0, 0, A.ImpEsp AS Importe, A.IVA, 0 AS REQ
	                                FROM {5}.BasesFacturasVenta A
	                                LEFT JOIN {6}.FacturasVenta B ON B.ID = A.Albaran
	                                WHERE A.Albaran = @Factura AND A.ImpEsp <> 0", Schema, Schema, Schema, Schema, Schema, Schema, Schema)
            ' As in GetBases, @Factura is this row's ID, and it binds in both halves of the UNION.
            ' The caller must close the reader.
            Return ICONN.ExecuteRead(SQL, New SqlClient.SqlParameter("@Factura", ID))
        End Function

        ''' <summary>
        ''' Unlike GetBases and GetLineas, this loads the result into a DataTable, so no reader is
        ''' left open. Each RecibosCobro row for this ID gives the due date, amount, IBAN and the
        ''' TipoFacturae of its payment method's TipoPago. TipoFacturae is NULL when either left
        ''' join finds nothing.
        ''' </summary>
        Public Function GetRecibos() As System.Data.DataTable
            Dim SQL As String
            SQL = String.Format("SELECT A.FechaVcto, A.Importe, C.TipoFacturae, A.IBAN
	                                FROM {0}.RecibosCobro A
	                                LEFT JOIN {1}.FPagos B ON B.ID = A.FPago
                                    LEFT JOIN {2}.TipoPago C ON C.ID = B.TipoPago
	                                WHERE Factura = @Factura", Schema, Schema, Schema)
            Return ICONN.ExecuteReadToTable(SQL, New SqlClient.SqlParameter("@Factura", ID))
        End Function

    End Class

End Namespace
