' Defines the header record of a sales quote, mapped to the Presupuestos table in the current
' schema. The constructor declares every column, fills defaults from the session preferences and
' sets up quick search; the typed properties then read and write those columns through the
' inherited indexer. The search dialog is extended with joins to delegations, quote lines and
' articles. Copying a quote resets its status fields and duplicates its tax breakdown rows. New
' records get an ID from a series chain. CreatePedido turns the quote into a sales order through a
' stored procedure.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Messages
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Comunes

Namespace Movimientos.Almacen

  ''' <summary>
  ''' Quote header row. Almost every property is a thin wrapper over the column of the same or a
  ''' similar name. The only values computed here are TotalSinDtos and BeneficioBruto.
  ''' </summary>
  <Auditable("Movimiento de Almacén", "Presupuestos de Venta", "Presupuestos")> _
  Public Class Presupuestos
    Inherits Common.DataTable

    ''' <summary>
    ''' Builds the column layout, defaults and quick-search setup. This must run before any property
    ''' is read or written, because every property goes through the field collection filled here.
    ''' </summary>
    Public Sub New()
      ' Caps IDs at 10 characters. This matches the 10-character Pedido and Albaran columns and
      ' the 10-character ID range filters in OnSearchBegin.
      Me.MaxIdLenght = 10
      ' The schema is captured once at construction, so a quote object keeps the schema that was
      ' current when it was created. OnAfterCopyRow, however, rereads CurrentSchema each time.
      Me.Schema = GlobalCompoments.Preferences.CurrentSchema
      Me.TableName = "Presupuestos"

      ' Text widths here match the lengths used by the search filters: Cliente 6, Almacen 2, IDs
      ' 10. Change them together.
      With Me.FieldCollection
        'Estructura de la tabla de Presupuestos
        .AddDate("Fecha")
        .AddDate("Validez", False, True)
        .AddText("Almacen", 2)
        .AddText("Referencia", 100)
        .AddNumeric("Estado")
        .AddText("Vendedor", 3)
        .AddText("ObsPantalla", 2000)
        .AddText("ObsImprimir", 2000)
        .AddText("Pedido", 10, True)
        .AddText("Albaran", 10, True)
        .AddText("Cliente", 6)
        .AddText("Delegacion", 4, True)
        .AddText("ClNif", 15)
        .AddNumeric("ClTipoNIF", True)
        .AddText("ClNombre", 200)
        .AddText("ClApellido1", 100)
        .AddText("ClApellido2", 100)
        .AddText("ClNombreFiscal", 200)
        .AddText("ClNombreComercial", 200)
        .AddText("ClDomicilio", 200)
        .AddText("ClPoblacion", 100)
        .AddText("ClProvincia", 100)
        .AddText("ClCP", 10)
        .AddText("ClTelfs", 25)
        .AddText("Pais", 2, True)
        .AddText("Periodo", 2, True)
        .AddNumeric("RegimenIVA")
        .AddText("IBAN", 40, False)
        .AddText("Banco", 4, True)
        .AddText("DomicilioEnvio", 200)
        .AddText("CPEnvio", 10)
        .AddText("PoblacionEnvio", 100)
        .AddText("ProvinciaEnvio", 100)
        .AddText("PaisEnvio", 2, True)
        .AddText("Tarifa", 2)
        .AddNumeric("DtoGen", 2)
        .AddNumeric("DtoPp", 2)
        .AddNumeric("Rappel", 2)
        .AddText("FPago", 3)
        .AddNumeric("DiaVcto1", True)
        .AddNumeric("DiaVcto2", True)
        .AddNumeric("DiaVcto3", True)
        .AddNumeric("GasFinan", 2)
        .AddNumeric("IRPF", 2)
        .AddNumeric("Portes", 2)
        .AddNumeric("TipoPortes")
        .AddText("IvaPortes", 2, True)
        .AddText("Transporte", 6, True)
        .AddNumeric("Paquetes")
        .AddNumeric("Peso", 3)
        .AddNumeric("Bruto", 2)
        .AddNumeric("TotalDtoGen", 2)
        .AddNumeric("TotalDtoPp", 2)
        .AddNumeric("TotalRappel", 2)
        .AddNumeric("TotalGasFinan", 2)
        .AddNumeric("ImpuestosEspeciales", 2)
        .AddNumeric("Centimo", 2)
        .AddNumeric("Neto", 2)
        .AddNumeric("Impuestos", 2)
        .AddNumeric("TotalIRPF", 2)
        .AddNumeric("Liquido", 2)
        .AddNumeric("Coste", 2)
        ' These two columns are flagged read-only because the properties of the same name below
        ' compute their values from other totals instead of storing them.
        .AddNumeric("TotalSinDtos", 2).ReadOnly = True
        .AddNumeric("BeneficioBruto", 2).ReadOnly = True

        ' Valores por defecto
        If Not (GlobalCompoments.Preferences.UserPreferences Is Nothing) Then
          ' Fecha and Validez use functions, so they are evaluated each time a default is
          ' requested. The other defaults below copy the preference value once, when this object
          ' is constructed.
          .Item("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
          ' With DiasValidezPresupuestos = 30, validity becomes today plus 30 days. Note that this
          ' counts from Today, not WorkDate. Without a configured number of days, the default is
          ' Date.MinValue.
          .Item("Validez").DefaultFunction = Function() If(GlobalCompoments.Preferences.CurrentEmpresa.DiasValidezPresupuestos.HasValue, DateAdd(DateInterval.Day, GlobalCompoments.Preferences.CurrentEmpresa.DiasValidezPresupuestos.Value, Today), Date.MinValue)
          .Item("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
          .Item("IvaPortes").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes
          .Item("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
          .Item("FPago").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.FPago
          .Item("Tarifa").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.Tarifa
        End If
      End With

      ' Quick search matches typed text against these four columns.
      Me.QuickSearchFields.Add("ClNombreFiscal")
      Me.QuickSearchFields.Add("ClNombreComercial")
      Me.QuickSearchFields.Add("ClNIF")
      Me.QuickSearchFields.Add("Referencia")
      ' Columns shown in the quick-search result list. The amount column is right-aligned, and
      ' captions differ from column names where a second argument is given.
      Me.QuickSearchResults.Add(New SearchResult("Fecha"))
      Me.QuickSearchResults.Add(New SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
      Me.QuickSearchResults.Add(New SearchResult("DNI / NIF", "ClNIF"))
      Me.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "ClNombreFiscal"))
      Me.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "ClNombreComercial"))
      Me.QuickSearchResults.Add(New SearchResult("Referencia"))
    End Sub
    ''' <summary>
    ''' Browsable(False) and ReadOnly(True) hide the property from property grids and mark it
    ''' read-only for designers. Code can still set it.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property Fecha As Date
      Get
        Return Me("Fecha")
      End Get
      Set
        Me("fecha") = Value
      End Set
    End Property
    ''' <summary>
    ''' Nullable wrapper over the Validez column. OnCopyRow sets it to Nothing so a copied quote
    ''' carries no validity date.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property ValidoHasta As Date?
      Get
        Return Me("Validez")
      End Get
      Set
        Me("Validez") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Almacen As String
      Get
        Return Me("Almacen")
      End Get
      Set
        Me("Almacen") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Referencia As String
      Get
        Return Me("Referencia")
      End Get
      Set
        Me("Referencia") = Value
      End Set
    End Property
    ''' <summary>
    ''' Stored as an integer. The search column in OnSearchBegin shows 0 as Creado, 1 as Aceptado
    ''' and any other value as Rechazado.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property Estado As EstadoPresupuestos
      Get
        Return Me("Estado")
      End Get
      Set
        Me("Estado") = CInt(Value)
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Vendedor As String
      Get
        Return Me("Vendedor")
      End Get
      Set
        Me("Vendedor") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ObsPantalla As String
      Get
        Return Me("ObsPantalla")
      End Get
      Set
        Me("ObsPantalla") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ObsImprimir As String
      Get
        Return Me("ObsImprimir")
      End Get
      Set
        Me("ObsImprimir") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Pedido As String
      Get
        Return Me("Pedido")
      End Get
      Set
        Me("Pedido") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Albaran As String
      Get
        Return Me("Albaran")
      End Get
      Set
        Me("Albaran") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Cliente As String
      Get
        Return Me("Cliente")
      End Get
      Set
        Me("Cliente") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Delegacion As String
      Get
        Return Me("Delegacion")
      End Get
      Set
        Me("Delegacion") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClNif As String
      Get
        Return Me("ClNif")
      End Get
      Set
        Me("ClNif") = Value
      End Set
    End Property
    ''' <summary>
    ''' Stored as a Byte. An empty column reads back as Nothing, and assigning Nothing clears the
    ''' column, so the null state round-trips.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property ClTipoNIF As TiposDeDocumentoIVA?
      Get
        Return If(Me("ClTipoNIF") Is Nothing, Nothing, New TiposDeDocumentoIVA?(CType(Me("ClTipoNIF"), TiposDeDocumentoIVA)))
      End Get
      Set(value As TiposDeDocumentoIVA?)
        If value.HasValue Then
          Me("ClTipoNIF") = CByte(value.Value)
        Else
          Me("ClTipoNIF") = Nothing
        End If
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombre As String
      Get
        Return Me("ClNombre")
      End Get
      Set
        Me("ClNombre") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClApellido1 As String
      Get
        Return Me("ClApellido1")
      End Get
      Set
        Me("ClApellido1") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClApellido2 As String
      Get
        Return Me("ClApellido2")
      End Get
      Set
        Me("ClApellido2") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombreFiscal As String
      Get
        Return Me("ClNombreFiscal")
      End Get
      Set
        Me("ClNombreFiscal") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombreComercial As String
      Get
        Return Me("ClNombreComercial")
      End Get
      Set
        Me("ClNombreComercial") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClDomicilio As String
      Get
        Return Me("ClDomicilio")
      End Get
      Set
        Me("ClDomicilio") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClPoblacion As String
      Get
        Return Me("ClPoblacion")
      End Get
      Set
        Me("ClPoblacion") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClProvincia As String
      Get
        Return Me("ClProvincia")
      End Get
      Set
        Me("ClProvincia") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ClCp As String
      Get
        Return Me("ClCp")
      End Get
      Set
        Me("ClCp") = Value
      End Set
    End Property
    ''' <summary>
    ''' Has no Browsable attribute, so unlike its neighbours it is visible in property grids. It
    ''' maps to the shorter column name ClTelfs.
    ''' </summary>
    Public Property ClTelefonos As String
      Get
        Return Me("ClTelfs")
      End Get
      Set
        Me("ClTelfs") = Value
      End Set
    End Property
    ''' <summary>
    ''' The enum is written as an integer. On read, the stored number is converted back to
    ''' RegimenesDeIva.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property RegimenIVA As RegimenesDeIva
      Get
        Return Me("RegimenIVA")
      End Get
      Set
        Me("RegimenIVA") = CInt(Value)
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Pais As String
      Get
        Return Me("Pais")
      End Get
      Set
        Me("Pais") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Periodo As String
      Get
        Return Me("Periodo")
      End Get
      Set
        Me("Periodo") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property IBAN As String
      Get
        Return Me("IBAN")
      End Get
      Set
        Me("IBAN") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Banco As String
      Get
        Return Me("Banco")
      End Get
      Set
        Me("Banco") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property DomicilioEnvio As String
      Get
        Return Me("DomicilioEnvio")
      End Get
      Set
        Me("DomicilioEnvio") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property CPEnvio As String
      Get
        Return Me("CPEnvio")
      End Get
      Set
        Me("CPEnvio") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property PoblacionEnvio As String
      Get
        Return Me("PoblacionEnvio")
      End Get
      Set
        Me("PoblacionEnvio") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ProvinciaEnvio As String
      Get
        Return Me("ProvinciaEnvio")
      End Get
      Set
        Me("ProvinciaEnvio") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property PaisEnvio As String
      Get
        Return Me("PaisEnvio")
      End Get
      Set
        Me("PaisEnvio") = Value
      End Set
    End Property
    ''' <summary>
    ''' Browsable by default. Its default comes from the company tariff set in the constructor.
    ''' </summary>
    Public Property Tarifa As String
      Get
        Return Me("Tarifa")
      End Get
      Set
        Me("Tarifa") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property DtoGen As Decimal
      Get
        Return Me("DtoGen")
      End Get
      Set
        Me("DtoGen") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property DtoPp As Decimal
      Get
        Return Me("DtoPp")
      End Get
      Set
        Me("DtoPp") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Rappel As Decimal
      Get
        Return Me("Rappel")
      End Get
      Set
        Me("Rappel") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property FPago As String
      Get
        Return Me("Fpago")
      End Get
      Set
        Me("Fpago") = Value
      End Set
    End Property
    ''' <summary>
    ''' Each due-day property returns Nothing for an empty column and otherwise converts the stored
    ''' number to Byte. A stored value above 255 would fail that conversion.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto1 As Byte?
      Get
        Return If(Me("DiaVcto1") Is Nothing, Nothing, New Byte?(CByte(Me("DiaVcto1"))))
      End Get
      Set
        Me("DiaVcto1") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto2 As Byte?
      Get
        Return If(Me("DiaVcto2") Is Nothing, Nothing, New Byte?(CByte(Me("DiaVcto2"))))
      End Get
      Set
        Me("DiaVcto2") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto3 As Byte?
      Get
        Return If(Me("DiaVcto3") Is Nothing, Nothing, New Byte?(CByte(Me("DiaVcto3"))))
      End Get
      Set
        Me("DiaVcto3") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property GasFinan As Decimal
      Get
        Return Me("GasFinan")
      End Get
      Set
        Me("GasFinan") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property IRPF As Decimal
      Get
        Return Me("IRPF")
      End Get
      Set
        Me("IRPF") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Portes As Decimal
      Get
        Return Me("Portes")
      End Get
      Set
        Me("Portes") = Value
      End Set
    End Property
    ''' <summary>
    ''' Unlike Estado and RegimenIVA, the enum value is assigned as is, without an explicit CInt.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property TipoPortes As TiposDePortes
      Get
        Return Me("TipoPortes")
      End Get
      Set
        Me("TipoPortes") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property IvaPortes As String
      Get
        Return Me("IvaPortes")
      End Get
      Set
        Me("IvaPortes") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Paquetes As Short
      Get
        Return Me("Paquetes")
      End Get
      Set
        Me("Paquetes") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Peso As Decimal
      Get
        Return Me("Peso")
      End Get
      Set
        Me("Peso") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Transporte As String
      Get
        Return Me("Transporte")
      End Get
      Set
        Me("Transporte") = Value
      End Set
    End Property
    ''' <summary>
    ''' Bruto and the totals that follow are stored values. No method here recalculates them; they
    ''' are only read by TotalSinDtos and BeneficioBruto.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property Bruto As Decimal
      Get
        Return Me("Bruto")
      End Get
      Set
        Me("Bruto") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TotalDtoGen As Decimal
      Get
        Return Me("TotalDtoGen")
      End Get
      Set
        Me("TotalDtoGen") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TotalDtoPp As Decimal
      Get
        Return Me("TotalDtoPp")
      End Get
      Set
        Me("TotalDtoPp") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TotalRappel As Decimal
      Get
        Return Me("TotalRappel")
      End Get
      Set
        Me("TotalRappel") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TotalGasFinan As Decimal
      Get
        Return Me("TotalGasFinan")
      End Get
      Set
        Me("TotalGasFinan") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property ImpuestosEspeciales As Decimal
      Get
        Return Me("ImpuestosEspeciales")
      End Get
      Set
        Me("ImpuestosEspeciales") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Neto As Decimal
      Get
        Return Me("Neto")
      End Get
      Set
        Me("Neto") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Impuestos As Decimal
      Get
        Return Me("Impuestos")
      End Get
      Set
        Me("Impuestos") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TotalIRPF As Decimal
      Get
        Return Me("TotalIRPF")
      End Get
      Set
        Me("TotalIRPF") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Liquido As Decimal
      Get
        Return Me("Liquido")
      End Get
      Set
        Me("liquido") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Coste As Decimal
      Get
        Return Me("Coste")
      End Get
      Set
        Me("Coste") = Value
      End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Centimo As Decimal
      Get
        Return Me("Centimo")
      End Get
      Set
        Me("Centimo") = Value
      End Set
    End Property
    ''' <summary>
    ''' Amount after the three discounts. For example, Bruto 1000 minus TotalDtoGen 50, TotalDtoPp
    ''' 20 and TotalRappel 10 gives 920. Financing costs, taxes and postage are not included.
    ''' </summary>
    Public ReadOnly Property TotalSinDtos As Decimal
      Get
        Return Bruto - TotalDtoGen - TotalDtoPp - TotalRappel
      End Get
    End Property
    ''' <summary>
    ''' Gross margin as discounted amount minus cost. With TotalSinDtos 920 and Coste 600, the
    ''' result is 320.
    ''' </summary>
    Public ReadOnly Property BeneficioBruto As Decimal
      Get
        Return TotalSinDtos - Coste
      End Get
    End Property
    ''' <summary>
    ''' Configures the advanced search dialog for quotes: the joins, the filters and the result
    ''' columns. The base call comes last so it sees the fully configured arguments.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
      e.Title = "Buscar Presupuestos"
      ' These table instances are not queried here. They are attached as RelatedTable on the
      ' matching filters.
      Dim DCli As New Clientes
      Dim DAlm As New Almacenes
      Dim DArt As New Articulos

      ' Delegations are joined on a two-part key, so the quote's Cliente and Delegacion must both
      ' match the delegation's Cliente and ID. The alias D is used by the delegation name filter.
      Dim RelDelegacion As SearchRelation = e.AddRelation(Me.Schema, "Delegaciones", RelationType.OneToOne, "D")
      RelDelegacion.LeftFields.Add(New SearchRelationField("Cliente"))
      RelDelegacion.LeftFields.Add(New SearchRelationField("Delegacion"))
      RelDelegacion.RightFields.Add(New SearchRelationField("Cliente"))
      RelDelegacion.RightFields.Add(New SearchRelationField("ID"))
      ' Joins quote lines by quote ID (alias L), then each line's article (A), and from the
      ' article its variants (V) and barcodes (CB). The filters below depend on these exact
      ' aliases.
      e.AddRelation(Me.Schema, "LineasPresupuestos", "ID", "Presupuesto", RelationType.OneToOne, "L",
                    New SearchRelation(Me.Schema, "Articulos", "Articulo", "ID", RelationType.OneToOne, "A",
                                       New SearchRelation(Me.Schema, "Variantes", "ID", "Articulo", RelationType.OneToOne, "V"),
                                       New SearchRelation(Me.Schema, "CodBarras", "ID", "Articulo", RelationType.OneToOne, "CB")))
      ' The client name filter matches either the fiscal or the commercial name stored on the
      ' quote itself, not the client master.
      e.AddTextFilter("Nombre del Cliente", SearchCondition.Contains, Me.TableName & ".ClNombreFiscal", Me.TableName & ".ClNombreComercial")
      e.AddTextFilter("Nombre de la Delegación", SearchCondition.Contains, "D.Nombre")
      e.AddTextFilter("Descripción del Artículo", SearchCondition.Contains, "L.Descripcion")
      e.AddTextFilter("Código del artículo", SearchCondition.BeginsWith, "L.Articulo")
      ' A single text box searches barcodes, variant references and article references at once
      ' through the nested joins.
      e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Contains, "CB.CodBarras", "V.Referencia", "A.Referencia")
      e.AddTextFilter("Referencia Presupuesto", SearchCondition.Contains, Me.TableName & ".Referencia")
      e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, Me.TableName & ".Fecha")
      e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqualThan, Me.TableName & ".Fecha")
      ' The range filters on the quote number use the same 10-character ID length as MaxIdLenght.
      e.AddTextFilter("Desde Nº Presupuesto", SearchCondition.GreaterOrEqualThan, True, 10, Me.TableName & ".ID")
      e.AddTextFilter("Hasta Nº Presupuesto", SearchCondition.LessOrEqualThan, True, 10, Me.TableName & ".ID")
      ' The client and warehouse filters require an exact code and are linked to their master
      ' tables through RelatedTable.
      e.AddTextFilter("Código de Cliente", SearchCondition.EqualTo, True, 6, Me.TableName & ".Cliente").RelatedTable = DCli
      e.AddTextFilter("Código de Almacén", SearchCondition.EqualTo, True, 2, Me.TableName & ".Almacen").RelatedTable = DAlm
      ' The article code filter takes its fixed-length flag and its length from the company
      ' settings instead of constants, so it follows the configured article code format.
      e.AddTextFilter("Contiene el Artículo", SearchCondition.EqualTo, GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "L.Articulo").RelatedTable = DArt
      e.AddColumn("Fecha", Me.TableName & ".Fecha")
      e.AddColumn("Código Cliente", Me.TableName & ".Cliente")
      e.AddColumn("Nombre Fiscal", Me.TableName & ".ClNombreFiscal")
      e.AddColumn("Importe Líquido", Me.TableName & ".Liquido", HorizontalAlignment.Right)
      e.AddColumn("Referencia", Me.TableName & ".Referencia")
      ' Translates the numeric Estado column into a label in SQL. Any value other than 0 or 1
      ' shows as Rechazado.
      e.AddColumn("Estado", $"CASE {Me.TableName}.Estado WHEN 0 THEN 'Creado' WHEN 1 THEN 'Aceptado' ELSE 'Rechazado' END")
      MyBase.OnSearchBegin(e)
    End Sub
    ''' <summary>
    ''' Runs before a quote is duplicated. It clears the order link, puts the copy back to Creado,
    ''' dates it on the work date and removes its validity date. All of this happens before the base
    ''' copy proceeds.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As DbCancelEventArgs)
      Pedido = String.Empty
      Estado = EstadoPresupuestos.Creado
      Fecha = GlobalCompoments.Preferences.WorkDate
      ValidoHasta = Nothing
      MyBase.OnCopyRow(e)
    End Sub
    ''' <summary>
    ''' After the header row is copied, duplicates the source quote's tax base rows and special tax
    ''' rows under the new ID. Both inserts run inside the copy's transaction.
    ''' </summary>
    Protected Overrides Sub OnAfterCopyRow(e As AfterCopyEventArgs)
      Dim DestID As New System.Data.SqlClient.SqlParameter("@DestID", e.DestinationID)
      Dim SourceID As New System.Data.SqlClient.SqlParameter("@SourceID", e.SourceID)
      ' BasesPresupuestos keys its rows by a column named Albaran holding the quote ID. The new
      ' rows take the destination ID and copy every other column from the source rows.
      Dim Sql As String = $"INSERT INTO {GlobalCompoments.Preferences.CurrentSchema}.BasesPresupuestos
                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp,
                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel,
		                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF
		                FROM {GlobalCompoments.Preferences.CurrentSchema}.BasesPresupuestos WHERE Albaran = @SourceID"
      ' If inserting the tax bases fails, the copy is cancelled and the special taxes are never
      ' attempted.
      If Not ICONN.ExecuteNonQuery(Sql, e.Transaction, DestID, SourceID) Then
        e.Cancel = True
        Exit Sub
      End If
      ' Special taxes are copied the same way, keyed by Albaran. The same two parameter objects
      ' from the first insert are passed again.
      Sql = $"INSERT INTO {GlobalCompoments.Preferences.CurrentSchema}.ImpuestosEspPresup (Albaran, Impuesto, Importe)
	                    SELECT @DestID, Impuesto, Importe FROM {GlobalCompoments.Preferences.CurrentSchema}.ImpuestosEspPresup WHERE Albaran = @SourceID"
      If Not ICONN.ExecuteNonQuery(Sql, e.Transaction, DestID, SourceID) Then
        e.Cancel = True
        Exit Sub
      End If
      ' The base handler is only reached when both inserts succeed.
      MyBase.OnAfterCopyRow(e)
    End Sub
    ''' <summary>
    ''' Assigns an ID to a new quote when none was given. The base handler runs first, so any ID it
    ''' sets is respected.
    ''' </summary>
    Protected Overrides Sub OnBeforeInsertNew(e As BeforeInsertNewEventArgs)
      MyBase.OnBeforeInsertNew(e)
      ' An ID of "." or an empty string means the number should be generated from a series.
      If e.ID = "." OrElse e.ID = "" Then
        Dim Serie As String = String.Empty
        ' The warehouse is read inside the insert's transaction, and its quote series is tried
        ' first.
        Using DAlm As New Almacenes
          DAlm.Read(Me.Almacen, e.Transaction)
          Serie = DAlm.SeriePresupVenta
        End Using
        ' Fallback order for the series: warehouse, then user preferences, then company. Each step
        ' is taken only if the previous one yields an empty string.
        If Serie = "" Then Serie = GlobalCompoments.Preferences.UserPreferences.SeriePresupVenta
        If Serie = "" Then Serie = GlobalCompoments.Preferences.CurrentEmpresa.SeriePresupVenta
        ' The series is resolved against the quote's own date and warehouse to produce the final
        ' ID.
        e.ID = Validations.Validations.ResolveSerie(Serie, Me.Fecha, Me.Almacen, True)
      End If
    End Sub
    ''' <summary>
    ''' Converts this quote into a sales order. IdPedido is ByRef: when passed empty, it is filled
    ''' with an ID resolved from the series chain, and the caller sees that value. Returns False if
    ''' the stored procedure fails.
    ''' </summary>
    Function CreatePedido(ByRef IdPedido As String, Fecha As Date, FechaEntrega As Date?) As Boolean
      ' Uses the same warehouse, user and company series chain as OnBeforeInsertNew, but for order
      ' series. Here the warehouse is read outside any transaction.
      If String.IsNullOrEmpty(IdPedido) Then
        Using DAlm As New Almacenes
          DAlm.Read(Almacen)
          IdPedido = DAlm.SeriePedidoVenta
        End Using
        If String.IsNullOrEmpty(IdPedido) Then IdPedido = GlobalCompoments.Preferences.UserPreferences.SeriePedidoVenta
        If String.IsNullOrEmpty(IdPedido) Then IdPedido = GlobalCompoments.Preferences.CurrentEmpresa.SeriePedidoVenta
        ' The order ID is resolved with the date passed in, not the quote's Fecha.
        IdPedido = Validations.Validations.ResolveSerie(IdPedido, Fecha, Almacen, True)
      End If

      ' The schema-qualified name of the stored procedure that performs the conversion.
      Dim Sql As String = Me.Schema & ".PresupuestoToPedido"
      Dim Params As New List(Of System.Data.SqlClient.SqlParameter)
      Params.Add(New System.Data.SqlClient.SqlParameter("@IdPresupuesto", ID))
      Params.Add(New System.Data.SqlClient.SqlParameter("@IdPedido", IdPedido))
      Params.Add(New System.Data.SqlClient.SqlParameter("@Fecha", Fecha))
      ' @Entrega is typed as Date up front, so that a DBNull value still reaches the procedure
      ' with a known type.
      Params.Add(New System.Data.SqlClient.SqlParameter("@Entrega", SqlDbType.Date))
      ' Parameters are referenced by position: index 1 is @IdPedido and index 3 is @Entrega.
      ' Reordering the Add calls above would change which parameter these lines touch.
      Params(1).Direction = ParameterDirection.InputOutput
      ' A missing delivery date is sent as DBNull.
      If FechaEntrega.HasValue Then
        Params(3).Value = FechaEntrega.Value
      Else
        Params(3).Value = DBNull.Value
      End If

      ' The conversion runs in its own transaction on the current connection, separate from any
      ' transaction the quote itself may be using.
      Using Tr As System.Data.IDbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
        ' On failure the method returns before Commit, and the Using block disposes the
        ' uncommitted transaction.
        If Not Me.ICONN.ExecuteNonQuery(Sql, Tr, CommandType.StoredProcedure, Params.ToArray) Then Return False
        Tr.Commit()
      End Using
      ' Reached only after a successful commit.
      Return True
    End Function
  End Class
End Namespace
